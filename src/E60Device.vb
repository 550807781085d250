''' <summary>Indoor station model ISW42x0.</summary>
<Serializable()>
Public Class E60Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' copyfields first; the name and i_treenode set after it replace copied values.
        olddevice.copyfields(Me)
        s_name = Isw42x0Code & ":"
        i_treenode = 0
    End Sub
End Class
