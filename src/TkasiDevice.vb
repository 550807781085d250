''' <summary>Outdoor station model (floor station), named by the caller.</summary>
<Serializable()>
Public Class TkasiDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        olddevice.copyfields(Me)
        s_name = l_name & ":"
        i_treenode = 1
    End Sub
End Class
