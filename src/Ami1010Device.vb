''' <summary>Outdoor station model: 0 AMI50, 1 ADIT 100, 2 ADIT 200, 3 ADIT 1000.</summary>
<Serializable()>
Public Class Ami1010Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        ' Copying runs first so that the s_name chosen below replaces whatever came from
        ' olddevice.
        olddevice.copyfields(Me)
        ' l_typ 1, 2 and 3 pick Ami10100Code, Ami10102Code and Ami10105Code; 0 and any other
        ' value, e.g. 7, fall to Ami50Code.
        Select Case l_typ
            Case 1
                s_name = Ami10100Code & ":"
            Case 2
                s_name = Ami10102Code & ":"
            Case 3
                s_name = Ami10105Code & ":"
            Case Else
                s_name = Ami50Code & ":"
        End Select
        i_treenode = 1
    End Sub
End Class
