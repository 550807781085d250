''' <summary>
''' Opens device windows the way a user does, by double-clicking the device's node in the main
''' window tree. doppelklick rebuilds the tree and finds the node whose Tag is the device, under the
''' first project's first group node. It then invokes the protected TreeView.OnNodeMouseDoubleClick
''' through reflection while mit_fenstern collects any message boxes. A model-15 station must open
''' as an MDI child of form_main, titled with its type and serial. Its memory text must hold 80
''' non-empty "page:cell  value" lines, including the byte set at page 6 cell 3. A station or TC50
''' whose first byte is &amp;H5A is refused with a message and gets no window, while &amp;H4A opens
''' one.
''' </summary>
Public Class FensterTests
    ''' <summary>Double-clicks the device's node in the main window's tree.</summary>
    Private Function doppelklick(ByVal geraet As obdavio_device) As List(Of String)
        form_main.UpdateTree(True)
        form_main.Show()
        Dim knoten As TreeNode = form_main.TreeView1.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(k) k.Tag Is geraet)
        Dim klick As MethodInfo = GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return mit_fenstern(Sub() klick.Invoke(form_main.TreeView1, {New TreeNodeMouseClickEventArgs(knoten, MouseButtons.Left, 2, 0, 0)}))
    End Function

    <Fact>
    Public Sub DoubleClickShowsTheWindowWithTheMemory()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        Dim station As New IndoorStation5x10(New obdavio_device With {.serialnumber = "5001"}, 15)
        station.standard()
        station.o_stoarage.set_byte(6, 3, &H12)
        projekt.geraeteliste.Add(station, "5001")
        Assert.Empty(doppelklick(station))
        Dim fenster As dialog_isw5x10 = Assert.IsType(Of dialog_isw5x10)(station.myfenster)
        Assert.True(fenster.Visible)
        Assert.Same(form_main, fenster.MdiParent)
        Assert.Equal("IVW7520: 5001", fenster.Text)
        Dim zeilen() As String = fenster.tb_speicher.Lines.Where(Function(z) z <> "").ToArray()
        Assert.Equal(48 + 16 + 16, zeilen.Length)
        Assert.Contains("06:03  12", zeilen)
        Assert.Equal("0D:0F  FF", zeilen.Last())
        fenster.Close()
    End Sub

    <Fact>
    Public Sub StationsWhoseFirstByteStartsWithFiveAreRefused()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        Dim station As New IndoorStation5x10(New obdavio_device With {.serialnumber = "5002"}, 1)
        Dim tc50 As New Ish3030Configurator(New obdavio_device With {.serialnumber = "5003"}, 1)
        For Each geraet As obdavio_device In {station, tc50}
            geraet.standard()
            geraet.o_stoarage.set_byte(0, 0, &H5A)
            projekt.geraeteliste.Add(geraet, geraet.serialnumber)
            Assert.Equal({"dieser Typ Innenstation kann nicht modifiziert werden"}, doppelklick(geraet))
            Assert.Null(geraet.myfenster)
            geraet.o_stoarage.set_byte(0, 0, &H4A)
            Assert.Empty(doppelklick(geraet))
            Assert.True(geraet.is_visible)
            geraet.myfenster.Close()
        Next
    End Sub
End Class
