''' <summary>Indoor station model: model 2220 sky, 2221 sky R1.00.</summary>
<Serializable()>
Public Class SkyDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_modell As Integer)
        ' olddevice's fields are copied first, so the s_name chosen below takes precedence.
        olddevice.copyfields(Me)
        ' Only model 2221 gives Ivw2221Code; 2220 and any other number give Ivw2220Code.
        Select Case l_modell
            Case 2221
                s_name = Ivw2221Code & ":"
            Case Else
                s_name = Ivw2220Code & ":"
        End Select
        i_treenode = 0
    End Sub
End Class
