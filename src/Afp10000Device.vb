''' <summary>Outdoor station model AFP10000.</summary>
<Serializable()>
Public Class Afp10000Device
    Inherits obdavio_device

    ''' <summary>
    ''' Fields come over from olddevice first, so the two assignments below take precedence.
    ''' </summary>
    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Afp10000Code & ":"
        i_treenode = 1
    End Sub
End Class
