''' <summary>Access control model iPAKL.</summary>
<Serializable()>
Public Class ipakl
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = _iPAKL & ":"
        ' Group 4 files it under Zutrittskontrolle, replacing the group copyfields copied.
        i_treenode = 4
    End Sub
End Class
