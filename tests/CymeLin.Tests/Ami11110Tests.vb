''' <summary>
''' Checks the settings window of an Ami11110Device. Modules are added through dialog_add_amiModul,
''' duplicates are refused with a message, and the accepted modules go to the project or to the
''' device's childs. The memory cells and the hex lines then reflect them. A second test reopens a
''' window for modules already registered and fills places in the database.
''' </summary>
Public Class Ami11110Tests
    <Fact>
    Public Sub ModulesAreAddedOnceListedAndGivenCellsAndRefusalsAreShown()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        ' The raw device carries only a serial number. The model takes it over from there.
        Dim ami As New Ami11110Device(New obdavio_device With {.serialnumber = "900"})
        projekt.geraeteliste.Add(ami, "900")
        ami.standard()
        ' The main window is shown first, because set_mdi_client makes settings windows children
        ' of the form_main default instance.
        form_main.Show()
        Assert.True(ami.show_me())
        Dim fenster As dialog_ami11110 = ami.myfenster

        ' Seven additions are made. The assertions expect 301, 302 and 303 to be accepted and
        ' three of the others to be refused with a message.
        Dim schritte()() As String = {
            New String() {"3 Taster Tastenmodul", "301"}, New String() {"ASI31000", "302"}, New String() {"AMI11603", "303"},
            New String() {"ASI31000", "302"}, New String() {"AMI11603", "304"}, New String() {"ACL12", "301"}, New String() {"3 Taster Tastenmodul", "301"}}
        Dim erledigt As Boolean = False
        Dim meldungen As List(Of String) = mit_fenstern(AddressOf fenster.bt_hinzufuegen.PerformClick,
            Sub(offen)
                ' The flag makes the steps run only once, for the first add-module dialog that
                ' opens.
                If erledigt OrElse Not TypeOf offen Is dialog_add_amiModul Then Exit Sub
                erledigt = True
                Dim dialog As dialog_add_amiModul = offen
                For Each schritt As String() In schritte
                    dialog.ListBox2.SelectedItem = schritt(0)
                    dialog.Seriennummer1.Text = schritt(1)
                    dialog.Add_Button.PerformClick()
                Next
                dialog.Close_Button.PerformClick()
            End Sub)

        Assert.Equal({"Seriennummer bereits vorhanden", "AMI11603 bereits vorhanden", "Seriennummer bereits vorhanden"}, meldungen)
        Assert.Equal({"301 3 Taster Tastenmodul:", "302 ASI31000:", "303 AMI11603:"}, fenster.ListBox1.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
        ' The ASI31000 (302) is not in the project list. It is kept in the device's childs, as the
        ' next assertion checks.
        Assert.Equal({"900", "301", "303"}, projekt.geraeteliste.Cast(Of obdavio_device)().Select(Function(g) g.serialnumber))
        Assert.Equal("302", DirectCast(ami.childs("302"), ASI31000).serialnumber)
        ' The one AMI11603 accepted becomes the display module, and it is the same object the
        ' project holds.
        Assert.Same(projekt.geraeteliste("303"), ami.mydisplaymodul)
        Dim zellen As IEnumerable(Of Integer) = Enumerable.Range(0, 36).Select(Function(z) CInt(ami.o_stoarage.get_byte(0, z)))
        ' Cells 0 to 2 hold 1, 2 and 3. Cells 3 to 34 hold 1 to 32, and cell 35 stays blank at
        ' &HFF.
        Assert.Equal({1, 2, 3}.Concat(Enumerable.Range(1, 32)).Concat({&HFF}), zellen)
        ' Cell &H22 is cell 34, and it holds 32, which is &H20. Its line is printed as "page:cell
        ' value".
        Assert.Contains("00:22  20", fenster.tb_speicher.Lines)
        fenster.Close()
    End Sub

    <Fact>
    Public Sub TheWindowListsRegisteredModulesAndChildrenAgain()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        Dim ami As New Ami11110Device(New obdavio_device With {.serialnumber = "910"})
        ami.standard()
        projekt.geraeteliste.Add(ami, "910")
        Dim taster As New KeyButtonModule1090x(New obdavio_device With {.serialnumber = "311"}, 1, 1)
        projekt.geraeteliste.Add(taster, "311")
        ami.registerModul("311")
        ' The ASI31000 is a child only, not a project device, yet it is still listed below.
        ami.childs.Add(New ASI31000(ami, "312"), "312")
        form_main.Show()
        ami.show_me()
        Dim fenster As dialog_ami11110 = ami.myfenster
        Assert.Equal({"311 1 Taster Tastenmodul:", "312 ASI31000:"}, fenster.ListBox1.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
        fenster.findPlaceInDB(0, 2, "311")
        fenster.findPlaceInDB(0, 2, "311")
        ' After the two calls, cells 0 and 1 hold 1 and 2, and cell 2 stays blank.
        Assert.Equal({1, 2, &HFF}, Enumerable.Range(0, 3).Select(Function(z) CInt(ami.o_stoarage.get_byte(0, z))))
        fenster.Close()
    End Sub
End Class
