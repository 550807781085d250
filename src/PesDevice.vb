''' <summary>
''' Outdoor station with keys; the video model (VideoPesDevice) is built from it or from a PdsDevice.
''' </summary>
<Serializable()>
Public Class PesDevice
    Inherits obdavio_device
    Public tasten As Integer = 0
    Public video As Boolean = False

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = PesCode & ":"
        i_treenode = 1
    End Sub
End Class
