''' <summary>Function extension of the TRE2 family, named by the caller.</summary>
<Serializable()>
Public Class Tre2Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        olddevice.copyfields(Me)
        s_name = l_name & ":"
        i_treenode = 2
    End Sub
End Class
