''' <summary>Function extension model FIS1100.</summary>
<Serializable()>
Public Class Fis1100Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Copies olddevice's fields before naming, so the two assignments below win.
        olddevice.copyfields(Me)
        s_name = Fis1100Code & ":"
        i_treenode = 2
    End Sub
End Class
