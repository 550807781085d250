''' <summary>Indoor station model of the carus family: 0 CAI1000, 1 CAI1100, 12 CAI1200, 4 CAI2100, 14 CAI2200, else carus.</summary>
<Serializable()>
Public Class caixxxx
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_nummer As Integer)
        ' Fields are copied first, so the s_name picked below overrides the copied one.
        olddevice.copyfields(Me)
        ' The numbers are not consecutive: 0, 1, 12, 4 and 14 pick Cai1000, Cai1100, Cai1200,
        ' Cai2100 and Cai2200; any other, such as 2 or 13, gives Cai2000Code.
        Select Case l_nummer
            Case 0
                s_name = Cai1000Code & ":"
            Case 1
                s_name = Cai1100Code & ":"
            Case 12
                s_name = Cai1200Code & ":"
            Case 4
                s_name = Cai2100Code & ":"
            Case 14
                s_name = Cai2200Code & ":"
            Case Else
                s_name = Cai2000Code & ":"
        End Select
        i_treenode = 0
    End Sub
End Class
