''' <summary>Outdoor station model: typ 0 PAK, 2 and 3 AVC11/VPAK.</summary>
<Serializable()>
Public Class PakDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        ' Fields are copied first, so the s_name chosen below replaces the copied one.
        olddevice.copyfields(Me)
        ' Only typ 0 gives PakTag; 2, 3 and any other value, e.g. 1, give Avc11Code.
        Select Case l_typ
            Case 0
                s_name = PakTag & ":"
            Case Else
                s_name = Avc11Code & ":"
        End Select
        i_treenode = 1
    End Sub
End Class
