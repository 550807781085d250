''' <summary>Function extension model TCR50.</summary>
<Serializable()>
Public Class Fil1101Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields runs first, so the name and i_treenode below replace the copied ones.
        olddevice.copyfields(Me)
        s_name = Fil1101Code & ":"
        i_treenode = 2
    End Sub
End Class
