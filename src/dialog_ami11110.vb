''' <summary>
''' Window of an AMI11110: its modules and its memory; modules are added through
''' dialog_add_amiModul.
''' </summary>
Public Class dialog_ami11110
    Inherits dialog_speicher(Of Ami11110Device)

    Friend WithEvents ListBox1 As New ListBox
    Friend WithEvents bt_hinzufuegen As New Button

    ''' <summary>
    ''' A module in the list: its serial number and its name.
    ''' </summary>
    Public Class modulitem
        Public serial As String
        Public fenster As dialog_ami11110
        Public modul As ASI31000

        Public Sub New(ByVal l_serial As String, ByVal l_anzahl As Integer, ByVal l_fenster As dialog_ami11110, ByVal l_registriert As Boolean, ByVal l_modul As ASI31000)
            serial = l_serial
            fenster = l_fenster
            modul = l_modul
        End Sub

        Public Overrides Function ToString() As String
            If modul IsNot Nothing Then Return serial & " " & modul.s_name
            Return serial & " " & CType(fenster.myowner.myprojekt.geraeteliste(serial), obdavio_device).s_name
        End Function
    End Class

    Public Sub New()
        ListBox1.Dock = DockStyle.Top
        bt_hinzufuegen.Dock = DockStyle.Top
        bt_hinzufuegen.Text = set_string(6, "Gerät hinzufügen")
        Controls.Add(ListBox1)
        Controls.Add(bt_hinzufuegen)
    End Sub

    Private Sub dialog_ami11110_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each serial As String In myowner.modulliste
            ListBox1.Items.Add(New modulitem(serial, 1, Me, True, Nothing))
        Next
        For Each kind As ASI31000 In myowner.childs
            ListBox1.Items.Add(New modulitem(kind.serialnumber, 1, Me, False, kind))
        Next
    End Sub

    Private Sub bt_hinzufuegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_hinzufuegen.Click
        Dim dialog As New dialog_add_amiModul
        dialog.mywindow = Me
        dialog.ShowDialog(Me)
        speicher_zeigen()
        form_main.UpdateTree(False)
    End Sub

    ''' <summary>
    ''' Reserves count consecutive free (&amp;HFF) cells of the page for the module with this serial
    ''' number and writes the key numbers 1 to count into them; a module keeps its first place.
    ''' </summary>
    Public Sub findPlaceInDB(ByVal page As Integer, ByVal count As Integer, ByVal serial As String)
        If myowner.plaetze.ContainsKey(serial) Then Exit Sub
        Dim speicher As obdavio_speicher = myowner.o_stoarage
        For erste As Integer = 0 To speicher.laenge(page) - count
            Dim frei As Boolean = True
            For zelle As Integer = erste To erste + count - 1
                If speicher.get_byte(page, zelle) <> &HFF Then frei = False
            Next
            If frei Then
                For taste As Integer = 1 To count
                    speicher.set_byte(page, erste + taste - 1, CByte(taste))
                Next
                myowner.plaetze.Add(serial, erste)
                Exit Sub
            End If
        Next
    End Sub
End Class
