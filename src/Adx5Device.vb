''' <summary>Outdoor station model ADX5.</summary>
<Serializable()>
Public Class Adx5Device
    Inherits obdavio_device

    ''' <summary>
    ''' copyfields fills this object from olddevice first, so the name and i_treenode set below
    ''' override copied values.
    ''' </summary>
    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Adx5Code & ":"
        i_treenode = 1
    End Sub
End Class
