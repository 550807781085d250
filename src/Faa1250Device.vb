''' <summary>Function extension model FAA1250.</summary>
<Serializable()>
Public Class Faa1250Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Fields are copied from olddevice first, so the assignments that follow take precedence.
        olddevice.copyfields(Me)
        s_name = Faa1250Code & ":"
        i_treenode = 2
    End Sub
End Class
