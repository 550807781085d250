''' <summary>Outdoor station model PUK.</summary>
<Serializable()>
Public Class PukDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields first; the name and i_treenode below override copied values.
        olddevice.copyfields(Me)
        s_name = PukCode & ":"
        i_treenode = 1
    End Sub
End Class
