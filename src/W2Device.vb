''' <summary>Outdoor station model W2.</summary>
<Serializable()>
Public Class W2Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_port As Integer)
        ' Copies fields first so that the name and i_treenode set below win.
        olddevice.copyfields(Me)
        s_name = W2Code & ":"
        i_treenode = 1
    End Sub
End Class
