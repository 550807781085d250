''' <summary>Function extension model Beleuchtungsmodul.</summary>
<Serializable()>
Public Class Ami11400Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields runs first, letting the name and i_treenode set afterwards replace copied
        ' values.
        olddevice.copyfields(Me)
        s_name = Ami11400Code & ":"
        i_treenode = 2
    End Sub
End Class
