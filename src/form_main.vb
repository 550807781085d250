''' <summary>
''' The main window: an MDI container with the project tree. Double-clicking a device opens its
''' settings window.
''' </summary>
Public Class form_main
    Inherits Form

    ''' <summary>Bus port given on the command line (COMn); COM1 when empty.</summary>
    Public fixcomport As String = ""
    ''' <summary>
    ''' Holds the open projects. UpdateTree and Datenschutz_Click read each entry as an
    ''' obdavio_project.
    ''' </summary>
    Public o_projektliste As New Collection

    Friend WithEvents MenuStrip1 As New MenuStrip
    Friend WithEvents GeraetToolStripMenuItem As New ToolStripMenuItem("Gerät")
    Friend WithEvents HinzufügenToolStripMenuItem As New ToolStripMenuItem("Hinzufügen")
    Friend WithEvents DatenschutzToolStripMenuItem As New ToolStripMenuItem("Datenschutz")
    Friend WithEvents DatenschutzEinToolStripMenuItem As New ToolStripMenuItem("Datenschutzmodus ein")
    Friend WithEvents DatenschutzAusToolStripMenuItem As New ToolStripMenuItem("Datenschutzmodus aus")
    Friend WithEvents TreeView1 As New TreeView
    Friend WithEvents ContextMenuStrip1 As New ContextMenuStrip
    Friend WithEvents MenuGeraetHinzufuegen As New ToolStripMenuItem("Gerät hinzufügen")

    ''' <summary>
    ''' Builds the menus: Gerät with Hinzufügen, and Datenschutz with on and off. The tree also gets
    ''' a context menu with the same add command.
    ''' </summary>
    Public Sub New()
        IsMdiContainer = True
        Text = My.Application.Info.Title
        Size = New Size(900, 600)
        GeraetToolStripMenuItem.DropDownItems.Add(HinzufügenToolStripMenuItem)
        DatenschutzToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {DatenschutzEinToolStripMenuItem, DatenschutzAusToolStripMenuItem})
        MenuStrip1.Items.AddRange(New ToolStripItem() {GeraetToolStripMenuItem, DatenschutzToolStripMenuItem})
        ContextMenuStrip1.Items.Add(MenuGeraetHinzufuegen)
        TreeView1.Dock = DockStyle.Left
        TreeView1.Width = 250
        TreeView1.ContextMenuStrip = ContextMenuStrip1
        Controls.Add(TreeView1)
        ' The menu strip is added after the tree, so it docks first and takes the top edge. The
        ' tree then fills the left side below it.
        Controls.Add(MenuStrip1)
        MainMenuStrip = MenuStrip1
    End Sub

    Public Function bus_port() As String
        ' An empty or Nothing fixcomport gives "COM1". A value such as "COM3" is returned as it
        ' is.
        Return If(String.IsNullOrEmpty(fixcomport), "COM1", fixcomport)
    End Function

    ''' <summary>
    ''' Rebuilds the tree: each project, its device groups and its devices.
    ''' </summary>
    Public Sub UpdateTree(ByVal expand As Boolean)
        ' Entry i is the label of the group whose i_treenode is i, from 0 to 4.
        Dim gruppen() As String = {set_string(10, "Innenstation"), set_string(11, "Außenstation"), set_string(12, "Funktionserweiterungen"), set_string(643, "Netzgeräte"), set_string(728, "Zutrittskontrolle")}
        ' Redrawing is held back while the tree is cleared and rebuilt. EndUpdate below releases
        ' it.
        TreeView1.BeginUpdate()
        ' Each call rebuilds the tree from scratch, so expanded nodes close again unless expand is
        ' True.
        TreeView1.Nodes.Clear()
        For Each projekt As obdavio_project In o_projektliste
            Dim projektknoten As TreeNode = TreeView1.Nodes.Add(projekt.s_name)
            projektknoten.Tag = projekt
            ' A device whose i_treenode is outside 0 to 4, for example 5, lands in no group and is
            ' not shown.
            For gruppe As Integer = 0 To gruppen.Length - 1
                Dim gruppenknoten As New TreeNode(gruppen(gruppe))
                For Each geraet As obdavio_device In projekt.geraeteliste
                    ' The device goes into the node's Tag, which the double-click handler reads
                    ' back.
                    If geraet.i_treenode = gruppe Then gruppenknoten.Nodes.Add(geraet.s_name & " " & geraet.serialnumber).Tag = geraet
                Next
                ' Groups with no devices are left out of the project node.
                If gruppenknoten.Nodes.Count > 0 Then projektknoten.Nodes.Add(gruppenknoten)
            Next
        Next
        If expand Then TreeView1.ExpandAll()
        TreeView1.EndUpdate()
    End Sub

    Private Sub TreeView1_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        ' Only device nodes open a window. Project nodes carry the project and group nodes carry
        ' no Tag. The result of show_me is ignored.
        If TypeOf e.Node.Tag Is obdavio_device Then DirectCast(e.Node.Tag, obdavio_device).show_me()
    End Sub

    Private Sub Hinzufuegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HinzufügenToolStripMenuItem.Click, MenuGeraetHinzufuegen.Click
        Dim dialog As New dialog_add_device
        ' The add dialog opens without blocking, owned by the main window.
        dialog.Show(Me)
    End Sub

    ''' <summary>
    ''' Both Datenschutz items share this handler, and the sender decides between on and off.
    ''' </summary>
    Private Sub Datenschutz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DatenschutzEinToolStripMenuItem.Click, DatenschutzAusToolStripMenuItem.Click
        For Each projekt As obdavio_project In o_projektliste
            For Each geraet As Object In projekt.geraeteliste
                ' Devices that do not implement Itcs_dsgvo are skipped. The collection is untyped,
                ' so each entry is tested before the cast.
                If TypeOf geraet Is Itcs_dsgvo Then
                    If sender Is DatenschutzEinToolStripMenuItem Then
                        DirectCast(geraet, Itcs_dsgvo).dsgvoOn()
                    Else
                        DirectCast(geraet, Itcs_dsgvo).dsgvoOff()
                    End If
                End If
            Next
        Next
    End Sub
End Class
