''' <summary>
''' Builds a device from olddevice's fields, named PdsCode with i_treenode 1.
''' </summary>
<Serializable()>
Public Class PdsDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        olddevice.copyfields(Me)
        s_name = PdsCode & ":"
        i_treenode = 1
    End Sub
End Class
