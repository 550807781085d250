''' <summary>
''' Models a device whose storage image is taken from another device's fields, then loaded from a
''' default file or from the hardware before its dialog opens, and scanned to claim free 8-byte
''' slots.
''' </summary>
<Serializable()>
Public Class cpakl
    Inherits CymeLin.obdavio_device
    Public tasten As Int16 = 0
    Public video As Boolean = False

    Public Sub New(olddevice As obdavio_device)
        s_class = "B"
        s_label = olddevice.s_label
        ' The fields are copied first so that the name, tree node and storage settings below
        ' override the copied values.
        olddevice.copyfields(Me)
        s_name = "CL12:"
        i_treenode = 4
        o_stoarage.lenght1 = 128
        o_stoarage.sides = 0
        icon = 0
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim frm1 As New dialog_cpak()
        frm1.myowner = Me
        set_mdi_client(frm1)
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                show_me = False
                Exit Function
            End If
        End If
        frm1.Show()
        myfenster = frm1

        show_me = True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\cPAKL\cpakl.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        o_stoarage.set_byte(0, 6, 0, False)
    End Sub
    Public Function freierplatz() As Integer
        Dim platz As Integer = 1
        Dim seite As Integer
        Dim position As Integer
        For seite = 0 To 7
            For position = 0 To 248 Step 8
                If seite = 0 And position = 0 Then
                    ' Page 0 starts at offset 32, so its first 32 bytes are never claimed;
                    ' numbering still starts at 1 there, which makes page 1 offset 0 slot 29.
                    position = 32
                End If
                ' The first slot with bit 7 set gets 64 written and its number returned; if no
                ' slot qualifies, the function returns 0.
                If o_stoarage.get_bit(seite, position, 7) = True Then
                    o_stoarage.set_byte(seite, position, 64, True)
                    freierplatz = platz
                    Exit Function
                End If
                platz = platz + 1
            Next
        Next

    End Function

End Class
