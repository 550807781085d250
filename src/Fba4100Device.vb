''' <summary>Function extension model FBA4100.</summary>
<Serializable()>
Public Class Fba4100Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields runs before naming, so the name and i_treenode below are the ones kept.
        olddevice.copyfields(Me)
        s_name = Fba4100Code & ":"
        i_treenode = 2
    End Sub
End Class
