''' <summary>Outdoor station model AMI11603.</summary>
<Serializable()>
Public Class Ami11603Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Fields are taken from olddevice first, so the following two assignments override them.
        olddevice.copyfields(Me)
        s_name = Ami11603Code & ":"
        i_treenode = 1
    End Sub
End Class
