''' <summary>Function extension of the AVS/FBI61xx family, picked by typ 1 to 8.</summary>
<Serializable()>
Public Class Fbi6119Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        ' Fields are copied first, so the s_name chosen below replaces the copied one.
        olddevice.copyfields(Me)
        ' Typ 2 gives Fbi6122Code and 3 gives Fbi6121Code, then 4 to 8 give Fbi6123Code to
        ' Fbi6127Code in order; 1 and any other value, such as 0 or 9, give Fbi6119Code.
        Select Case l_typ
            Case 2
                s_name = Fbi6122Code & ":"
            Case 3
                s_name = Fbi6121Code & ":"
            Case 4
                s_name = Fbi6123Code & ":"
            Case 5
                s_name = Fbi6124Code & ":"
            Case 6
                s_name = Fbi6125Code & ":"
            Case 7
                s_name = Fbi6126Code & ":"
            Case 8
                s_name = Fbi6127Code & ":"
            Case Else
                s_name = Fbi6119Code & ":"
        End Select
        i_treenode = 2
    End Sub
End Class
