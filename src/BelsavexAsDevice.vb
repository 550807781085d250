''' <summary>Outdoor station model of the AS (typ 1) and ASV (typ 2) family, named by the caller.</summary>
<Serializable()>
Public Class BelsavexAsDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String, ByVal l_typ As Integer)
        olddevice.copyfields(Me)
        s_name = l_name & ":"
        i_treenode = 1
    End Sub
End Class
