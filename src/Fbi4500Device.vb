''' <summary>Function extension model FBI4500.</summary>
<Serializable()>
Public Class Fbi4500Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Copies fields first so that the name and i_treenode set below win.
        olddevice.copyfields(Me)
        s_name = Fbi4500Code & ":"
        i_treenode = 2
    End Sub
End Class
