''' <summary>
''' Drives dialog_add_device, opened from the main menu. The first test walks every entry of the
''' five radio-button groups, opening a fresh dialog for each. It selects entry 0 first to fill the
''' list and learn the group's entry count; anzahl starts at 1 so the loop runs at least once. It
''' then picks the entry with a new serial (1001, 1002 and on) and presses OK. Each entry must add a
''' device under that serial, with a name ending in a colon and memory loaded unless it is a dummy.
''' The device must also appear in the tree as name plus serial. Entries that add nothing are
''' collected and must be none, and more than 250 devices must result. The second test checks the
''' refusal messages for no project, an empty serial, an existing serial and, in the outdoor group,
''' no entry chosen; nothing may be added.
''' </summary>
Public Class GeraetHinzufuegenTests
    ''' <summary>Opens dialog_add_device from the main menu.</summary>
    Private Function dialog_oeffnen() As dialog_add_device
        form_main.HinzufügenToolStripMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of dialog_add_device)().Single()
    End Function

    Private Sub auswaehlen(ByVal dialog As dialog_add_device, ByVal gruppe As RadioButton, ByVal eintrag As Integer, ByVal serial As String)
        dialog.lb_projekt.SelectedIndex = 0
        gruppe.Checked = True
        dialog.ListBox2.SelectedIndex = eintrag
        dialog.Seriennummer1.Text = serial
    End Sub

    <Fact>
    Public Sub EveryEntryOfEveryGroupCreatesItsModelWithDefaults()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        form_main.Show()
        Dim serial As Integer = 1000
        Dim ohne_modell As New List(Of String)
        For gruppe As Integer = 0 To 4
            Dim anzahl As Integer = 1
            Dim eintrag As Integer = -1
            While eintrag + 1 < anzahl
                eintrag += 1
                Dim dialog As dialog_add_device = dialog_oeffnen()
                Dim knopf As RadioButton = {dialog.rb_Innenstation, dialog.rb_aussenstation, dialog.rb_senakt, dialog.rb_bus, dialog.rb_zutritt}(gruppe)
                auswaehlen(dialog, knopf, 0, "1")
                anzahl = dialog.ListBox2.Items.Count
                Dim text As String = CStr(dialog.ListBox2.Items(eintrag))
                serial += 1
                auswaehlen(dialog, knopf, eintrag, CStr(serial))
                dialog.OK_Button.PerformClick()
                Assert.False(dialog.Visible)
                If Not projekt.geraeteliste.Contains(CStr(serial)) Then
                    ohne_modell.Add(text)
                    Continue While
                End If
                Dim geraet As obdavio_device = projekt.geraeteliste(CStr(serial))
                Assert.Equal(CStr(serial), geraet.serialnumber)
                Assert.EndsWith(":", geraet.s_name)
                Assert.True(geraet.o_stoarage.selected Or TypeOf geraet Is dummy, "not loaded: " & text)
                Assert.Contains(form_main.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().SelectMany(Function(k) k.Nodes.Cast(Of TreeNode)()), Function(k) k.Tag Is geraet AndAlso k.Text = geraet.s_name & " " & serial)
            End While
        Next
        Assert.Empty(ohne_modell)
        Assert.True(projekt.geraeteliste.Count > 250, CStr(projekt.geraeteliste.Count))
        Assert.True(form_main.HinzufügenToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub TheDialogRefusesNoProjectAnEmptySerialAPresentSerialAndNoModel()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        projekt.geraeteliste.Add(New obdavio_device With {.serialnumber = "42"}, "42")
        Dim dialog As dialog_add_device = dialog_oeffnen()
        auswaehlen(dialog, dialog.rb_Innenstation, 0, "43")
        dialog.lb_projekt.ClearSelected()
        Assert.Equal({"Bitte ein Projekt auswählen"}, mit_fenstern(AddressOf dialog.OK_Button.PerformClick))
        dialog.lb_projekt.SelectedIndex = 0
        dialog.Seriennummer1.Text = ""
        Assert.Equal({"Bitte eine Seriennummer eintragen"}, mit_fenstern(AddressOf dialog.OK_Button.PerformClick))
        dialog.Seriennummer1.Text = "42"
        Assert.Equal({"Seriennummer bereits vorhanden"}, mit_fenstern(AddressOf dialog.OK_Button.PerformClick))
        dialog.rb_aussenstation.Checked = True
        dialog.Seriennummer1.Text = "43"
        Assert.Equal({"Gerät wählen:"}, mit_fenstern(AddressOf dialog.OK_Button.PerformClick))
        Assert.Equal(1, projekt.geraeteliste.Count)
        dialog.Close()
    End Sub
End Class
