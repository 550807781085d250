''' <summary>
''' Settings window of the TC50 family; its button teaches a radio sensor through
''' dialog_FunksensorPruefmode and shows the sensor's code.
''' </summary>
Public Class dialog_ish3030
    Inherits dialog_speicher(Of Ish3030Configurator)

    ''' <summary>
    ''' Opens test mode on the bus port. The label below it shows the code that was returned.
    ''' </summary>
    Friend WithEvents bt_funksensor As New Button
    Friend WithEvents lbl_funksensor As New Label

    Public Sub New()
        bt_funksensor.Text = "Funksensor anlernen"
        bt_funksensor.Dock = DockStyle.Top
        lbl_funksensor.Dock = DockStyle.Top
        Controls.Add(lbl_funksensor)
        Controls.Add(bt_funksensor)
    End Sub

    Private Sub bt_funksensor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_funksensor.Click
        Dim pruefmode As New dialog_FunksensorPruefmode
        ' Gives the test-mode dialog this window as its owner.
        pruefmode.myowner = Me
        ' Uses the port from the command line, or COM1 when none was given.
        pruefmode.SP_Testing.PortName = form_main.bus_port()
        Try
            pruefmode.SP_Testing.Open()
            ' Drops bytes that arrived before the dialog, so they are not read as its answer.
            pruefmode.SP_Testing.DiscardInBuffer()
        Catch ex As Exception
            MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
            ' If the port cannot be opened, the user gets a message and no dialog opens.
            Exit Sub
        End Try
        Dim poller As New SerialPortPoller(pruefmode.SP_Testing)
        ' The label changes only when the dialog closes with OK. The poller is ended first, then
        ' the port is closed.
        If pruefmode.ShowDialog(Me) = DialogResult.OK Then lbl_funksensor.Text = pruefmode.funkfingerprotokoll
        poller.beenden()
        pruefmode.SP_Testing.Close()
    End Sub
End Class
