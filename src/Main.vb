Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Threading

Class Product
    Public Name As String
    Public id As Integer
End Class

Module Start_Up_Modul

    ''' <summary>
    ''' Sets up settings and localized strings, handles an optional first argument, then blocks in
    ''' the StartInfo dialog; every path returns 0, since errors from the argument are caught.
    ''' </summary>
    Public Function Main(ByVal CmdArgs() As String) As Integer

        My.Settings.version = 3
        If My.Settings.firstBoot Then
            ' On the first run, Upgrade pulls settings over from the previous application version;
            ' firstBoot is cleared and saved so this block runs only once.
            My.Settings.Upgrade()
            My.Settings.firstBoot = False
            My.Settings.Save()

            ' The language is set after Upgrade, so it replaces any upgraded value.
            My.Settings.lang = "de"
            My.Settings.Save()
        End If
        Application.EnableVisualStyles()
        load_strings()

        ' Command Line Arguments
        If (CmdArgs.Length > 0) Then
            Dim sDataFile As String = CmdArgs(0)
            Try
                ' Accepts e.g. "com3" in any case; And evaluates both sides, so an argument
                ' shorter than three characters makes Substring throw, and the Catch reports it.
                If (sDataFile.ToUpper().StartsWith("COM") And IsNumeric(sDataFile.Substring(3))) Then

                    form_main.fixcomport = sDataFile

                Else
                    Dim objectFormatter As New BinaryFormatter
                    objectFormatter.Binder = New ProjektBinder
                    Dim LS_project As obdavio_project
                    Using io As New FileStream(sDataFile, FileMode.Open)
                        LS_project = objectFormatter.Deserialize(io)
                        io.Close()
                    End Using
                    form_main.o_projektliste.Add(LS_project, LS_project.s_name)
                    form_main.UpdateTree(False)
                    LS_project.datei = sDataFile

                End If

            Catch ex As Exception
                ' A missing or unreadable file is only reported, and startup still goes on to the
                ' dialog.
                MessageBox.Show(ex.Message)
            End Try

        End If

        StartInfo.ShowDialog()


        Return 0

    End Function

    Public Sub anwendung_laeuft()

        Thread.Sleep(200)

        ' More than one process with this name means another copy is already running, so this one
        ' shows the message and exits.
        If (Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1) Then

            Dim str As String = ""

            Select Case My.Settings.version
                Case 1, 3, 4, 5
                    str = set_string(1085, "Configo ist bereits aktiv!")
                Case 2
                    str = set_string(1086, "TKM-IBS ist bereits aktiv!")
            End Select

            MessageBox.Show(str, "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Application.Exit()
        End If

    End Sub

End Module
