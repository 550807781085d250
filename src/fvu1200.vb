''' <summary>Function extension model FVU1200.</summary>
<Serializable()>
Public Class fvu1200
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Fvu1200Code & ":"
        ' Group 2 files it under Funktionserweiterungen, replacing the copied group.
        i_treenode = 2
    End Sub
End Class
