''' <summary>Outdoor station model TCU3, or AMI11100 when l_ami is set; its expander modules are kept in childs.</summary>
<Serializable()>
Public Class Tcu3Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_bus As Boolean, ByVal l_ami As Boolean)
        olddevice.copyfields(Me)
        s_name = If(l_ami, Ami11100Code, Tcu3Code) & ":"
        i_treenode = 1
    End Sub
End Class
