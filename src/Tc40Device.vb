''' <summary>Indoor station model: TC40 / TC40V2, or with video VTC40 / VTC42V2 (version 2 is the V2 model).</summary>
<Serializable()>
Public Class Tc40Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_video As Boolean, ByVal l_version As Integer)
        olddevice.copyfields(Me)
        If l_video Then
            If l_version = 2 Then
                s_name = Vtc42Code & ":"
            Else
                s_name = Vtc40Code & ":"
            End If
        Else
            If l_version = 2 Then
                s_name = Tc40V2Code & ":"
            Else
                s_name = Tc40Code & ":"
            End If
        End If
        i_treenode = 0
    End Sub
End Class
