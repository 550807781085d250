''' <summary>Outdoor station model ASX13001 to ASX13006, picked by nummer 1 to 6.</summary>
<Serializable()>
Public Class Asx1300Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_nummer As Integer)
        olddevice.copyfields(Me)
        s_name = "ASX1300" & l_nummer & ":"
        i_treenode = 1
    End Sub
End Class
