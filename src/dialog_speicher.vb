''' <summary>
''' Base of the device settings windows: the title names the device, and the device's memory is
''' shown as read-only hex lines ("page:cell  value") for every page in use.
''' </summary>
Public Class dialog_speicher(Of T As obdavio_device)
    Inherits Form

    Public myowner As T
    Friend WithEvents tb_speicher As New TextBox

    Public Sub New()
        ClientSize = New Size(420, 360)
        tb_speicher.Multiline = True
        tb_speicher.ReadOnly = True
        tb_speicher.ScrollBars = ScrollBars.Vertical
        tb_speicher.Font = New Font(FontFamily.GenericMonospace, 9)
        tb_speicher.Dock = DockStyle.Fill
        Controls.Add(tb_speicher)
    End Sub

    Private Sub dialog_speicher_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = myowner.s_name & " " & myowner.serialnumber
        speicher_zeigen()
    End Sub

    Public Sub speicher_zeigen()
        Dim zeilen As New System.Text.StringBuilder
        For Each seite As Integer In myowner.o_stoarage.seiten()
            For zelle As Integer = 0 To myowner.o_stoarage.laenge(seite) - 1
                zeilen.AppendLine(seite.ToString("X2") & ":" & zelle.ToString("X2") & "  " & myowner.o_stoarage.get_byte_hex(seite, zelle))
            Next
        Next
        tb_speicher.Text = zeilen.ToString
        tb_speicher.Select(0, 0)
    End Sub
End Class
