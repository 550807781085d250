''' <summary>Indoor station model TC2000.</summary>
<Serializable()>
Public Class tc20x
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Tc2000Code & ":"
        ' Group 0 files it under Innenstation, whatever group the raw device had.
        i_treenode = 0
    End Sub
End Class
