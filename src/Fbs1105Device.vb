''' <summary>Function extension model FBS1105.</summary>
<Serializable()>
Public Class Fbs1105Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Fields come from olddevice first, so the following assignments take precedence over
        ' them.
        olddevice.copyfields(Me)
        s_name = Fbs1105Code & ":"
        i_treenode = 2
    End Sub
End Class
