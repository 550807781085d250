''' <summary>Indoor station model: typ 1 IS, typ 2 ISV; fw is its firmware version.</summary>
<Serializable()>
Public Class BelsavexIsDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer, ByVal fw As Integer)
        olddevice.copyfields(Me)
        Select Case l_typ
            Case 2
                s_name = "BELSAVEX ISV:"
            Case Else
                s_name = "BELSAVEX IS:"
        End Select
        fw_version = fw
        i_treenode = 0
    End Sub
End Class
