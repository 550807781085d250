''' <summary>Function extension model SK60.</summary>
<Serializable()>
Public Class Fbc2000Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' olddevice's fields come first; the two following assignments then overwrite the copied
        ' ones.
        olddevice.copyfields(Me)
        s_name = Fbc2000Code & ":"
        i_treenode = 2
    End Sub
End Class
