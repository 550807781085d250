''' <summary>
''' The ecoos family of indoor stations: version and model code (2210, 2211, 2212) as the bus reports them.
''' </summary>
<Serializable()>
Public Class ecoos
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_version As String, ByVal l_modell As String)
        olddevice.copyfields(Me)
        s_version = l_version
        Select Case l_modell
            Case "2211"
                s_name = Ivw2211Code & ":"
            Case "2212"
                s_name = Ivw2212Code & ":"
            Case Else
                s_name = Ivw2210Code & ":"
        End Select
        i_treenode = 0
    End Sub
End Class
