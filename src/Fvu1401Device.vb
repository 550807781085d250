''' <summary>Function extension model TVDUM4 Master.</summary>
<Serializable()>
Public Class Fvu1401Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields comes first, so the name and i_treenode that follow replace copied values.
        olddevice.copyfields(Me)
        s_name = _FVU1401_Master & ":"
        i_treenode = 2
    End Sub
End Class
