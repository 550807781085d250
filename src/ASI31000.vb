''' <summary>
''' A module of an AMI11110, kept in its owner's childs rather than in the project.
''' </summary>
<Serializable()>
Public Class ASI31000
    Inherits obdavio_device

    Public Sub New(ByVal owner As Ami11110Device, ByVal l_serialnumber As String)
        serialnumber = l_serialnumber
        s_name = Asi31000Code & ":"
        i_treenode = 1
    End Sub
End Class
