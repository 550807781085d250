''' <summary>Function extension: typ 0 HBA30, 1 BLM30.</summary>
<Serializable()>
Public Class Hba30Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        ' Copying first lets the name chosen below override the copied one.
        olddevice.copyfields(Me)
        ' Only typ 1 gives Blm30Code; 0 and every other value give Hba30Code.
        Select Case l_typ
            Case 1
                s_name = Blm30Code & ":"
            Case Else
                s_name = Hba30Code & ":"
        End Select
        i_treenode = 2
    End Sub
End Class
