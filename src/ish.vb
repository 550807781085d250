''' <summary>Indoor station model: typ 0 TTS25, 1 TTN/TTF.</summary>
<Serializable()>
Public Class ish
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        olddevice.copyfields(Me)
        ' Typ 1 gives the TTN/TTF name. Every other value, not only 0, gives Ish1030Code. Group 0
        ' then files it under Innenstation.
        Select Case l_typ
            Case 1
                s_name = TtnTtfCode & ":"
            Case Else
                s_name = Ish1030Code & ":"
        End Select
        i_treenode = 0
    End Sub
End Class
