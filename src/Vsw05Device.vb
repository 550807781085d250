''' <summary>Function extension model VSW05.</summary>
<Serializable()>
Public Class Vsw05Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields runs first, so the name and i_treenode below are the ones kept.
        olddevice.copyfields(Me)
        s_name = Vsw05Code & ":"
        i_treenode = 2
    End Sub
End Class
