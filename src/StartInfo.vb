''' <summary>
''' The start window: the program's name and version and a button that opens the main window.
''' </summary>
Public Class StartInfo
    Inherits Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents Start_Button As New Button

    Public Sub New()
        Text = My.Application.Info.Title
        ClientSize = New Size(320, 120)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Label1.SetBounds(10, 20, 300, 40)
        Label1.TextAlign = ContentAlignment.MiddleCenter
        Label1.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString
        Start_Button.SetBounds(120, 75, 80, 25)
        Start_Button.Text = "Start"
        Controls.Add(Label1)
        Controls.Add(Start_Button)
        ' Pressing Enter clicks Start.
        AcceptButton = Start_Button
    End Sub

    ''' <summary>
    ''' anwendung_laeuft is called when the form first loads, before it is shown.
    ''' </summary>
    Private Sub StartInfo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        anwendung_laeuft()
    End Sub

    Private Sub Start_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Start_Button.Click
        ' The start window is hidden, and ShowDialog blocks until the main window closes; only
        ' then does Close end the start window.
        Hide()
        form_main.ShowDialog()
        Close()
    End Sub
End Class
