
''' <summary>
''' Runs the program's Main in a domain of its own (Main reads the language file once per process):
''' clicks the start window's button, reads the main window and closes it.
''' </summary>
Public Class Programmlauf
    Inherits MarshalByRefObject

    ''' <summary>
    ''' Runs inside the separate domain, so Einstellungen and form_main here are that domain's own
    ''' default instances.
    ''' </summary>
    Public Function starten(ByVal languser As Boolean, ByVal args() As String) As String
        Einstellungen.languser = languser
        ' A first start's Upgrade reloads the saved settings, so the run with the user's texts is a later start.
        Einstellungen.firstBoot = Not languser
        Dim bericht As New Text.StringBuilder
        ' Main blocks while its windows run. On each tick the callback is posted to every open
        ' window: it clicks the start window's button once that window is visible. It then reports
        ' the main window's tree and bus port and closes the main window, which lets Main return.
        mit_fenstern(Sub() Start_Up_Modul.Main(args),
                     Sub(fenster)
                         If TypeOf fenster Is StartInfo AndAlso fenster.Visible Then
                             bericht.AppendLine("StartInfo: " & DirectCast(fenster, StartInfo).Label1.Text)
                             DirectCast(fenster, StartInfo).Start_Button.PerformClick()
                         ElseIf TypeOf fenster Is form_main AndAlso fenster.Visible Then
                             Dim haupt As form_main = DirectCast(fenster, form_main)
                             haupt.TreeView1.ExpandAll()
                             ' alle_knoten lists parents before their children, so two spaces per
                             ' level reproduce the tree in the report.
                             For Each knoten As TreeNode In alle_knoten(haupt.TreeView1.Nodes)
                                 bericht.AppendLine(New String(" "c, 2 * knoten.Level) & knoten.Text)
                             Next
                             bericht.AppendLine("port: " & haupt.bus_port())
                             haupt.Close()
                         End If
                     End Sub)
        ' Read after Main returns, to show what the start left in firstBoot and lang.
        bericht.AppendLine("firstBoot: " & Einstellungen.firstBoot & ", lang: " & Einstellungen.lang)
        ' Asks for text 1085 with a default, showing whether a user text file replaced it.
        bericht.AppendLine("1085: " & set_string(1085, "Configo ist bereits aktiv!"))
        Return bericht.ToString
    End Function

    Private Function alle_knoten(ByVal knoten As TreeNodeCollection) As List(Of TreeNode)
        Dim liste As New List(Of TreeNode)
        For Each k As TreeNode In knoten
            liste.Add(k)
            liste.AddRange(alle_knoten(k.Nodes))
        Next
        Return liste
    End Function
End Class

Public Class StartTests
    Private Function starten(ByVal languser As Boolean, ByVal ParamArray args() As String) As String
        ' Each run gets a new domain with the same setup, so Main sees fresh statics, including
        ' the language file it reads once. Programmlauf is a MarshalByRefObject, so the call goes
        ' through a proxy and only the report string crosses back.
        Dim bereich As AppDomain = AppDomain.CreateDomain("Programm", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dim lauf As Programmlauf = DirectCast(bereich.CreateInstanceAndUnwrap(GetType(Programmlauf).Assembly.FullName, GetType(Programmlauf).FullName), Programmlauf)
            Return lauf.starten(languser, args)
        Finally
            ' Unloading in Finally discards the domain even when the run throws.
            AppDomain.Unload(bereich)
        End Try
    End Function

    <Fact>
    Public Sub StartOpensTheProjectFileWithItsDevicesUnderTheirGroups()
        Dim bericht As String = starten(False, repo_pfad("tests", "Beispielprojekt.dat"))

        Assert.Contains("StartInfo: ", bericht)
        ' Carriage returns are dropped, so the expected tree matches whatever line end AppendLine
        ' wrote.
        Assert.Contains(String.Join(vbLf, "Beispiel", "  Innenstation", "    TC50: 12345", "    VTC60: 5001", "  Außenstation", "    3 Taster Tastenmodul: 77", "    AMI11110: 900", "  Funktionserweiterungen", "    BRE2-SG: 777"), bericht.Replace(vbCr, ""))
        Assert.Contains("port: COM1", bericht)
        Assert.Contains("firstBoot: False, lang: de", bericht)
    End Sub

    <Fact>
    Public Sub StartWithComPortSetsTheBusPortAndUsersTextsReplaceDevicePlaceholders()
        ' With languser set, text 1085 comes from this file, with its {#_OBDAVIO#} placeholder
        ' replaced by OBDAVIO. The Finally block deletes the file so later runs use the default
        ' texts.
        File.WriteAllText(startpfad("\Sprachen\strings.xml"), "<Textdata Culture=""1031""><Text id=""1085"">{#_OBDAVIO#} läuft schon</Text></Textdata>")
        Try
            ' The "COM3" argument makes bus_port report it instead of COM1.
            Dim bericht As String = starten(True, "COM3")
            Assert.Contains("port: COM3", bericht)
            Assert.Contains("1085: OBDAVIO läuft schon", bericht)
        Finally
            File.Delete(startpfad("\Sprachen\strings.xml"))
        End Try
    End Sub
End Class
