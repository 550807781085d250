
''' <summary>
''' Test helpers: run an action while a timer answers every window that opens meanwhile (through
''' BeginInvoke, as a Mono timer does not tick again before its handler returns); message boxes are
''' closed and their texts kept.
''' </summary>
Friend Module Oberflaeche
    Public Function mit_fenstern(ByVal aktion As Action, Optional ByVal bei_fenster As Action(Of Form) = Nothing) As List(Of String)
        Dim meldungen As New List(Of String)
        Dim uhr As New Timer With {.Interval = 50}
        AddHandler uhr.Tick, Sub()
                                 For Each fenster As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If fenster.GetType().Name = "MessageBoxForm" Then
                                         meldungen.Add(CStr(fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster)))
                                         fenster.Close()
                                     ElseIf bei_fenster IsNot Nothing Then
                                         Dim f As Form = fenster
                                         fenster.BeginInvoke(Sub() bei_fenster(f))
                                     End If
                                 Next
                             End Sub
        uhr.Start()
        Try
            aktion()
        Finally
            uhr.Dispose()
        End Try
        Return meldungen
    End Function

    ''' <summary>Lets the windows of this thread work for a while.</summary>
    Public Sub warten(ByVal ms As Integer)
        Dim ende As Date = Now.AddMilliseconds(ms)
        While Now < ende
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>A fresh project with the given name in the main window's project list.</summary>
    Public Function neues_projekt(ByVal name As String) As obdavio_project
        form_main.o_projektliste.Clear()
        Dim projekt As New obdavio_project With {.s_name = name}
        form_main.o_projektliste.Add(projekt, name)
        Return projekt
    End Function

    ''' <summary>A file of the repository, found above the test folder.</summary>
    Public Function repo_pfad(ByVal ParamArray teile() As String) As String
        Dim ordner As String = Application.StartupPath
        While Not File.Exists(Path.Combine(ordner, "tests", "run.sh"))
            ordner = Path.GetDirectoryName(ordner)
        End While
        Return Path.Combine({ordner}.Concat(teile).ToArray())
    End Function

    Public Function startpfad(ByVal datei As String) As String
        Return Application.StartupPath & datei
    End Function
End Module

''' <summary>The program's own default instances and settings, as its code reaches them.</summary>
Friend Module Programm
    Public ReadOnly Property form_main() As form_main
        Get
            Return Global.CymeLin.My.MyProject.Forms.form_main
        End Get
    End Property

    Public ReadOnly Property Einstellungen() As Global.CymeLin.My.MySettings
        Get
            Return Global.CymeLin.My.MySettings.Default
        End Get
    End Property
End Module
