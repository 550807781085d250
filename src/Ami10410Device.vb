''' <summary>Function extension model AMI10410.</summary>
<Serializable()>
Public Class Ami10410Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' olddevice's fields are copied in first, so the name and i_treenode below overwrite them.
        olddevice.copyfields(Me)
        s_name = Ami10410Code & ":"
        i_treenode = 2
    End Sub
End Class
