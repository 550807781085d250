''' <summary>Outdoor station model TCU4; its expander modules are kept in childs.</summary>
<Serializable()>
Public Class Tcu4Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_bus As Boolean)
        olddevice.copyfields(Me)
        s_name = Tcu4Code & ":"
        i_treenode = 1
    End Sub
End Class
