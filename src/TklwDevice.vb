''' <summary>Function extension model TKLW.</summary>
<Serializable()>
Public Class TklwDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields first; the name and i_treenode set after it replace copied values.
        olddevice.copyfields(Me)
        s_name = "TKLW" & ":"
        i_treenode = 2
    End Sub
End Class
