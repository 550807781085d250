''' <summary>Function extension model FBI6131.</summary>
<Serializable()>
Public Class Fbi6131Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields first; the name and i_treenode assigned after it override copied values.
        olddevice.copyfields(Me)
        s_name = Fbi6131Code & ":"
        i_treenode = 2
    End Sub
End Class
