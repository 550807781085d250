''' <summary>Access control model A-Codelock.</summary>
<Serializable()>
Public Class CsPesDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' olddevice's fields are copied first, so the assignments below override whatever they
        ' held.
        olddevice.copyfields(Me)
        s_name = _ACodelock & ":"
        i_treenode = 4
    End Sub
End Class
