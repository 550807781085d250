''' <summary>Function extension TKI12 (typ 0 to 3: Typ 4/16/32/64) or TKID12 (typ 4).</summary>
<Serializable()>
Public Class Fbo1100Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer, ByVal l_modell As Integer)
        ' olddevice's fields are copied before naming, so the s_name chosen below is the one kept.
        olddevice.copyfields(Me)
        ' Typ 0 to 3 pick the Typ4, Typ16, Typ32 and Typ64 codes in that order; 4 and any other
        ' value, negatives included, give Fbo1200Code.
        Select Case l_typ
            Case 0
                s_name = Fbo1100Typ4Code & ":"
            Case 1
                s_name = Fbo1100Typ16Code & ":"
            Case 2
                s_name = Fbo1100Typ32Code & ":"
            Case 3
                s_name = Fbo1100Typ64Code & ":"
            Case Else
                s_name = Fbo1200Code & ":"
        End Select
        i_treenode = 2
    End Sub
End Class
