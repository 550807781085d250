''' <summary>Access control model: version 0 and 2 tLeser-M, 1 tPAKL-M, 3 tLeser-M (DC90.0300).</summary>
<Serializable()>
Public Class tLeser_M
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_version As Integer)
        olddevice.copyfields(Me)
        ' Version 1 names a tPAKL-M and version 3 uses Ami12300Code. Versions 0 and 2, and any
        ' other value, give tLeser-M. Group 4 is Zutrittskontrolle.
        Select Case l_version
            Case 1
                s_name = _tPAKL_M & ":"
            Case 3
                s_name = Ami12300Code & ":"
            Case Else
                s_name = _tLeser_M & ":"
        End Select
        i_treenode = 4
    End Sub
End Class
