''' <summary>
''' Settings window of a key module: its picture and its bus address (bits 6..0 of cell 0).
''' </summary>
Public Class dialog_ami1090x
    Inherits dialog_speicher(Of KeyButtonModule1090x)

    Friend WithEvents cbox_as As New ComboBox
    Friend WithEvents PictureBox1 As New PictureBox

    Public Sub New()
        cbox_as.DropDownStyle = ComboBoxStyle.DropDownList
        cbox_as.Dock = DockStyle.Top
        ' There are 128 items, 0 to 127, so an item's index equals the address it shows.
        For adresse As Integer = 0 To 127
            cbox_as.Items.Add(adresse)
        Next
        PictureBox1.Dock = DockStyle.Top
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Controls.Add(cbox_as)
        Controls.Add(PictureBox1)
    End Sub

    Private Sub dialog_ami1090x_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PictureBox1.Image = myowner.mybild
        ' Masks off bit 7 of cell 0 on page 0, e.g. &HC5 shows address 69; setting the index also
        ' raises SelectedIndexChanged.
        cbox_as.SelectedIndex = myowner.o_stoarage.get_byte(0, 0) And &H7F
    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbox_as.SelectedIndexChanged
        ' Returns when the cell already holds this address, which is the case right after Load
        ' sets the index, so loading alone writes nothing.
        If (myowner.o_stoarage.get_byte(0, 0) And &H7F) = cbox_as.SelectedIndex Then Exit Sub
        ' Writes the selected address, converted by Dec2Bin, as 7 bits at bit position 6 of cell
        ' 0; speicher_zeigen follows each change.
        myowner.o_stoarage.set_bits(0, 0, 6, Modul_OBDAVIO.Dec2Bin(cbox_as.SelectedIndex), 7)
        speicher_zeigen()
    End Sub
End Class
