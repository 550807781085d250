''' <summary>A device without its own model class, named by the caller; its tree group stays as given.</summary>
<Serializable()>
Public Class dummy
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        olddevice.copyfields(Me)
        If l_name.EndsWith(":") Then
            s_name = l_name
        Else
            s_name = l_name & ":"
        End If
    End Sub
End Class
