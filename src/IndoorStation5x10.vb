''' <summary>
''' Models an indoor station whose behaviour is chosen by the model code modell (0 to 15). The
''' constructor takes fields from an existing device and sets the name, the storage length and, for
''' models with the function button, the extra pages. standard then loads the default .eep file for
''' that model and attaches the parameter files for the pages the constructor created. show_me loads
''' the data from the device if needed and opens the edit dialog. sn_aendern writes the serial
''' number, and dsgvoOn/dsgvoOff switch bit 7 of cell 23, but only for models 1 and 2.
''' </summary>
<Serializable()> _
Public Class IndoorStation5x10
    Inherits obdavio_device
    Implements Itcs_dsgvo

    ''' <summary>
    ''' Selects the branch taken in the constructor, standard and sn_aendern; a code above 15
    ''' matches no branch, so the constructor leaves the name and lenght1 unset and standard loads
    ''' no file.
    ''' </summary>
    Public modell As Short = 0
    Public schublade As String = ""
    ''' <summary>
    ''' True for models 7, 8, 9, 10, 13, 14 and 15, and set only in the constructor; it controls
    ''' both the page setup below and the page parameter files loaded in standard.
    ''' </summary>
    Public s70_led_function_button As Boolean = False

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_modell As Integer)
        hersteller = 1

        modell = CShort(l_modell)
        olddevice.copyfields(Me)
        s_version = olddevice.s_version

        ' lenght1 is 48 for models 1, 2, 8, 10, 12 and 15 and 32 for all others; models 7 and 13
        ' both get the name "TC70:".
        If modell = 0 Then
            s_name = "TC60:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 1 Then
            s_name = "VTC60:"
            s_class = "1"
            o_stoarage.lenght1 = 48
        ElseIf modell = 2 Then
            s_name = "VTC60/2D:"
            s_class = "1"
            o_stoarage.lenght1 = 48
        ElseIf modell = 3 Then
            s_name = "ISW5020:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 4 Then
            s_name = "ISW5030:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 5 Then
            s_name = "ISW5033:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 6 Then
            s_name = "ISW6031:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 7 Then
            s_name = "TC70:"
            s_class = "1"
            o_stoarage.lenght1 = 32
            s70_led_function_button = True
        ElseIf modell = 8 Then
            s_name = "VTC70:"
            s_class = "1"
            o_stoarage.lenght1 = 48
            s70_led_function_button = True
        ElseIf modell = 9 Then
            s_name = "TCH70:"
            s_class = "1"
            o_stoarage.lenght1 = 32
            s70_led_function_button = True
        ElseIf modell = 10 Then
            s_name = "VTCH70:"
            s_class = "1"
            o_stoarage.lenght1 = 48
            s70_led_function_button = True
        ElseIf modell = 11 Then
            s_name = "ISW6010:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 12 Then
            s_name = "IVW6511:"
            s_class = "1"
            o_stoarage.lenght1 = 48
        ElseIf modell = 13 Then
            s_name = "TC70:"
            s_class = "1"
            o_stoarage.lenght1 = 32
            s70_led_function_button = True
        ElseIf modell = 14 Then
            s_name = "ISW7020:"
            s_class = "1"
            o_stoarage.lenght1 = 32
            s70_led_function_button = True
        ElseIf modell = 15 Then
            s_name = "IVW7520:"
            s_class = "1"
            o_stoarage.lenght1 = 48
            s70_led_function_button = True
        End If

        i_treenode = 0
        o_stoarage.sides = 0
        icon = 8

        If s70_led_function_button Then
            ' ssides lists the page numbers in hex, each followed by '#': model 15 has pages 00,
            ' 06 and 0D (13), and the other button models have 00 and 06.
            If modell = 15 Then
                o_stoarage.sides = 13
                o_stoarage.initsides(13)
                o_stoarage.sides_are_continual = False

                o_stoarage.ssides = "00#06#0D#"
            Else
                o_stoarage.sides = 6
                o_stoarage.initsides(6)
                o_stoarage.sides_are_continual = False

                o_stoarage.ssides = "00#06#"
            End If
            o_stoarage.lenght2 = 16

        End If
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim dialog_me As New dialog_isw5x10
        dialog_me.myowner = Me
        set_mdi_client(dialog_me)
        ' Data is read from the device only if nothing is selected yet; if that read fails, the
        ' dialog that was already created is never shown.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                show_me = False
                Exit Function
            End If
        End If
        ' If the hex text of cell 0 starts with "5", editing is refused, even though the data has
        ' been loaded.
        If o_stoarage.get_byte_hex(0, 0).StartsWith("5") Then
            MessageBox.Show("dieser Typ Innenstation kann nicht modifiziert werden")
            show_me = False
            Exit Function
        End If
        dialog_me.Show()
        myfenster = dialog_me

        show_me = True
    End Function
    Public Overrides Sub standard()
        Select Case modell
            Case 0
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\isw5010.eep")
                o_stoarage.set_byte(0, 24, 0)
            Case 1
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\ivw5110.eep")
                ' The serial number takes 20 bits from cell 45, bit 3; alles_unveraendert is
                ' called only after this write.
                o_stoarage.set_bits(0, 45, 3, Modul_OBDAVIO.Dec2Bin(serialnumber), 20)
                o_stoarage.alles_unveraendert()
                o_stoarage.set_byte(0, 24, 0)
                ' Writes 10 (0x0A), so bit 7 of cell 23, which dsgvoOn/dsgvoOff test, starts out
                ' clear.
                o_stoarage.set_byte(0, 23, 10)  ' Hörtonlautstärke
            Case 2
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\ivw5210.eep")
                o_stoarage.set_cell_unchangeable(0, 28)
                o_stoarage.set_bits(0, 45, 3, Modul_OBDAVIO.Dec2Bin(serialnumber), 20)
                o_stoarage.alles_unveraendert()
            Case 3
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\isw5020.eep")
            Case 4, 5
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\isw5030.eep")
            Case 6, 7, 9, 11, 13, 14
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\isw6031.eep")
            Case 12
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\ivw6511.eep")
                o_stoarage.set_cell_unchangeable(0, 46)
                o_stoarage.set_cell_unchangeable(0, 47)
            Case 8, 10, 15
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\ivw7510.eep")
                o_stoarage.set_cell_unchangeable(0, 46)
                o_stoarage.set_cell_unchangeable(0, 47)
        End Select
        ' Page 6 gets its own parameter file for every button model, and model 15 also gets one
        ' for page 13, matching the sides set up in the constructor.
        If s70_led_function_button Then
            o_stoarage.load_standard_database(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\ivw7510_6.eep", 6, 6) 'parameterdatei für die zweite seite anbinden
        End If
        If modell = 15 Then
            o_stoarage.load_standard_database(Application.StartupPath & "\OBDAVIO Geraete\ISW5x10\ivw7520_D.eep", 13, 13)
        End If
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' Model 3 is written here too, although standard writes a serial only for models 1 and 2;
        ' alles_geaendert(False) runs for every model whenever data is selected.
        If o_stoarage.selected = True Then
            Select Case modell
                Case 1, 2, 3
                    o_stoarage.set_bits(0, 45, 3, Modul_OBDAVIO.Dec2Bin(sn_neu), 20)
            End Select
            o_stoarage.alles_geaendert(False)
        End If
    End Sub
    Public Sub dsgvoOff() Implements Itcs_dsgvo.dsgvoOff
        ' Clears only bit 7 by masking with &H7F, so 0x8A becomes 0x0A; an open window is closed
        ' after the change.
        If (modell = 1 Or modell = 2) AndAlso o_stoarage.get_bit(0, "23", 7) Then
            o_stoarage.set_byte(0, "23", CByte(o_stoarage.get_byte(0, "23") And &H7F))
            If is_visible Then
                myfenster.Close()
            End If
        End If
    End Sub
    Public Sub dsgvoOn() Implements Itcs_dsgvo.dsgvoOn
        ' Sets bit 7 with Or &H80, so 0x0A becomes 0x8A; nothing happens if the bit is already set
        ' or the model is not 1 or 2.
        If (modell = 1 Or modell = 2) AndAlso o_stoarage.get_bit(0, "23", 7) = False Then
            o_stoarage.set_byte(0, "23", CByte(o_stoarage.get_byte(0, "23") Or &H80))
            If is_visible Then
                myfenster.Close()
            End If
        End If
    End Sub

End Class
