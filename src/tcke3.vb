''' <summary>Expander module TCKE3 of a TCU3/TCU4, kept in the parent's childs.</summary>
<Serializable()>
Public Class tcke3
    Inherits obdavio_device

    Public Sub New(ByVal parent As obdavio_device, ByVal l_nummer As Short)
        s_name = ExpanderTcke3Code & " " & l_nummer & ":"
        i_treenode = 1
    End Sub
End Class
