''' <summary>Outdoor station model VPDC.</summary>
<Serializable()>
Public Class VpdsDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Fields come from olddevice first, so the following assignments take precedence.
        olddevice.copyfields(Me)
        s_name = VpdcCode & ":"
        i_treenode = 1
    End Sub
End Class
