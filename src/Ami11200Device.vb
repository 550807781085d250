''' <summary>Access control model ACL12.</summary>
<Serializable()>
Public Class Ami11200Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Copies olddevice's fields before naming, so the assignments below win over copied
        ' values.
        olddevice.copyfields(Me)
        s_name = Ami11200Code & ":"
        i_treenode = 4
    End Sub
End Class
