''' <summary>Outdoor station model PET/04; the first argument is not used.</summary>
<Serializable()>
Public Class Pet04Device
    Inherits obdavio_device

    Public Sub New(ByVal oldpet As obdavio_device, ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Pet04Code & ":"
        i_treenode = 1
    End Sub
End Class
