''' <summary>Outdoor station model ASI11010.</summary>
<Serializable()>
Public Class Tcp3Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Fields are copied first, so the name and i_treenode below override them.
        olddevice.copyfields(Me)
        s_name = Asi11010Code & ":"
        i_treenode = 1
    End Sub
End Class
