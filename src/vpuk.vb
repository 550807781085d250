''' <summary>Outdoor station model VPUC,VPUK.</summary>
<Serializable()>
Public Class vpuk
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = VpucVpukCode & ":"
        ' Group 1 files it under Außenstation, replacing the group that was copied.
        i_treenode = 1
    End Sub
End Class
