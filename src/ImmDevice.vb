''' <summary>Indoor station model of the 30/31 series: typ 1 TCH30 family, typ 2 TC31 family.</summary>
<Serializable()>
Public Class ImmDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer, ByVal l_nummer As Integer)
        olddevice.copyfields(Me)
        Select Case l_typ
            Case 2
                s_name = Isw4100Code & ":"
            Case Else
                s_name = Imm1000Code & ":"
        End Select
        i_treenode = 0
    End Sub
End Class
