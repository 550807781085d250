''' <summary>Function extension model FVM1000.</summary>
<Serializable()>
Public Class Fvm1000Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Fields are copied first; the name and i_treenode set afterwards override them.
        olddevice.copyfields(Me)
        s_name = Fvm1000Code & ":"
        i_treenode = 2
    End Sub
End Class
