''' <summary>Power supply model BVS30.</summary>
<Serializable()>
Public Class Bvs30Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal fw As Integer)
        ' copyfields comes first so the name and i_treenode written afterwards are the ones kept.
        olddevice.copyfields(Me)
        s_name = Bvs30Code & ":"
        i_treenode = 3
    End Sub
End Class
