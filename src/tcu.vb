''' <summary>Outdoor station model TCU2.</summary>
<Serializable()>
Public Class tcu
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Tcu2Code & ":"
        ' Group 1 files it under Außenstation, replacing the group that was copied.
        i_treenode = 1
    End Sub
End Class
