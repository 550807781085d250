''' <summary>
''' Turns an existing device into one of nine model variants (modell 0 to 8), giving each its own
''' name, class code and storage length. The constructor copies the old device's fields first, then
''' applies the model-specific values. show_me reads the storage from the device unless it is
''' already selected, rejects some units by the first byte, and only then shows the dialog. standard
''' loads the default .eep image for the chosen model. sn_aendern marks the whole storage as changed
''' when storage is selected.
''' </summary>
<Serializable()> Public Class Ish3030Configurator
    Inherits obdavio_device

    Public modell As Short = 0


    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_modell As Integer)
        hersteller = 1
        modell = CShort(l_modell)
        ' The per-model values below are assigned after the copy, so they replace whatever
        ' copyfields brought over.
        olddevice.copyfields(Me)
        s_version = olddevice.s_version    '    aktuelle version einschreiben
        ' Example: modell 6 gives "TC50 BW:", class "1" and length 64. The GFA variants (2, 3) use
        ' 40 and modell 8 uses 128. Any value outside 0 to 8 keeps the copied name, class and
        ' length.
        If modell = 0 Then
            s_name = "TCH50:"
            s_class = "0"
            o_stoarage.lenght1 = 32
        ElseIf modell = 1 Then
            s_name = "TC50:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 2 Then
            s_name = "TCH50 GFA:"
            s_class = "0"
            o_stoarage.lenght1 = 40
        ElseIf modell = 3 Then
            s_name = "TC50 GFA:"
            s_class = "1"
            o_stoarage.lenght1 = 40
        ElseIf modell = 4 Then
            s_name = "TCH50P:"
            s_class = "0"
            o_stoarage.lenght1 = 32
        ElseIf modell = 5 Then
            s_name = "TC50P:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 6 Then
            s_name = "TC50 BW:"
            s_class = "1"
            o_stoarage.lenght1 = 64
        ElseIf modell = 7 Then
            s_name = "ISH3022:"
            s_class = "0"
            o_stoarage.lenght1 = 32
        ElseIf modell = 8 Then
            s_name = "ISW3340:"
            s_class = "1"
            o_stoarage.lenght1 = 128

        End If

        i_treenode = 0

        o_stoarage.sides = 0

        icon = 8
    End Sub


    Public Overrides Function show_me() As Boolean
        Dim d_ish3030 As New dialog_ish3030
        d_ish3030.myowner = Me
        set_mdi_client(d_ish3030)


        ' The device is read only when storage is not yet selected. A failed read returns False,
        ' and the dialog is never shown even though it was already created and passed to
        ' set_mdi_client.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                Return False
            End If
        End If

        ' If the hex text of byte 0 in area "0" begins with 5, for example "5A", the unit is
        ' refused before the dialog opens.
        If o_stoarage.get_byte_hex(0, "0").StartsWith("5") Then
            MessageBox.Show("dieser Typ Innenstation kann nicht modifiziert werden")
            Return False
        End If

        d_ish3030.Show()
        ' myfenster is set only on the success path, after Show.
        myfenster = d_ish3030
        Return True
    End Function


    Public Overrides Sub standard()
        Select Case modell
            ' Models 0 and 7 share ish3030.eep. Model 5 loads the same file as model 1 with no
            ' changes.
            Case 0, 7
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\ish3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 1
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\isw3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 2
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\ish3230.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 3
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\isw3230.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 4
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\ish3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
                ' Model 4 reuses the ish3030.eep image and then overwrites byte 0 with &H90. This
                ' is the only thing that sets it apart from models 0 and 7.
                o_stoarage.set_byte(0, "0", &H90, False)
            Case 5
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\isw3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

            Case 6
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\isw3330.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 8
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH3030\isw3340.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End Select
    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' Unselected storage is left unchanged.
        If o_stoarage.selected Then
            o_stoarage.alles_geaendert(False)
        End If

    End Sub

End Class
