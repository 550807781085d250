''' <summary>Outdoor station model DCS263111.</summary>
<Serializable()>
Public Class Dcs263111Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        ' Copying comes before naming, so the two assignments below replace the copied values.
        olddevice.copyfields(Me)
        s_name = Dcs263111Code & ":"
        i_treenode = 1
    End Sub
End Class
