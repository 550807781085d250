''' <summary>Indoor station model: typ 0 VMH, 1 VML, 2 VMF.</summary>
<Serializable()>
Public Class VmxDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer)
        ' Copying first lets the s_name chosen below replace the copied one.
        olddevice.copyfields(Me)
        ' Typ 1 gives VmlCode and 2 gives VmfCode; 0 and any other value, e.g. 5, give VmhCode.
        Select Case l_typ
            Case 1
                s_name = VmlCode & ":"
            Case 2
                s_name = VmfCode & ":"
            Case Else
                s_name = VmhCode & ":"
        End Select
        i_treenode = 0
    End Sub
End Class
