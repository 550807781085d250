''' <summary>Power supply model BVS25.</summary>
<Serializable()>
Public Class Nbv2600Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal fw As Integer)
        ' copyfields runs first, so the name and i_treenode set afterwards are the values kept.
        olddevice.copyfields(Me)
        s_name = Nbv2600Code & ":"
        i_treenode = 3
    End Sub
End Class
