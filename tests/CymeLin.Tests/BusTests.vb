''' <summary>
''' The bus jobs against the stand-in bus device (stubs/start-bus.sh), which links ./COM3 in the
''' test folder to it. The test process runs with the pty shim preloaded (tests/run.sh).
''' </summary>
Public Class BusTests
    Implements IDisposable

    Private ReadOnly bus As Process

    Public Sub New()
        ' A 64-byte page file whose byte i holds i, so the device answers 0 at cell 0 and &H3F at
        ' cell 63; cell 127, past the 64 bytes, is expected to read &HFF.
        Dim seite0 As String = Path.Combine(Path.GetTempPath(), "bus12345.eep")
        File.WriteAllBytes(seite0, Enumerable.Range(0, 64).Select(Function(i) CByte(i)).ToArray())
        bus = New Process()
        ' The script gets the code to send when a radio sensor is taught, and a page file for
        ' serial 12345 only, so serial 54321 never gets an answer.
        bus.StartInfo = New ProcessStartInfo("bash", """" & repo_pfad("stubs", "start-bus.sh") & """ --code 0123456789ABCDEF0123456789ABCDEF 12345=" & seite0) With {
            .WorkingDirectory = Application.StartupPath, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        bus.Start()
        ' Standard error is drained in the background while standard output is read line by line,
        ' so neither pipe can fill and stall the bus process.
        bus.BeginErrorReadLine()
        Do
            Dim zeile As String = bus.StandardOutput.ReadLine()
            ' A closed standard output (Nothing) means the script ended before printing its ready
            ' line.
            If zeile Is Nothing Then Throw New Exception("the bus stand-in did not start")
            If zeile.StartsWith("bus stand-in on") Then Exit Do
        Loop
        ' Points the program at the COM3 link made by the script; Dispose resets it to an empty
        ' string.
        form_main.fixcomport = "COM3"
    End Sub

    Private Sub bus_anhalten()
        ' Guards the call from Dispose after a test has already stopped the bus.
        If bus.HasExited Then Exit Sub
        ' SIGTERM goes through the kill command; the process itself is then awaited, so the port
        ' is gone before the next step runs.
        Process.Start("kill", "-TERM " & bus.Id).WaitForExit()
        bus.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        bus_anhalten()
        form_main.fixcomport = ""
    End Sub

    <Fact>
    Public Sub AWindowOfADeviceWithoutMemoryShowsTheMemoryReadFromTheDevice()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        Dim roh As New obdavio_device With {.serialnumber = "12345"}
        projekt.geraeteliste.Add(roh, "12345")
        ' Code "017" in group 1 replaces the raw entry under the same key with an
        ' Ish3030Configurator.
        Geraet_identifizieren("017", "1"c, roh, projekt, "10")
        Dim isw3340 As Ish3030Configurator = projekt.geraeteliste("12345")
        form_main.Show()
        ' show_me reads the memory over the bus; it must succeed without any message box.
        Assert.Empty(mit_fenstern(Sub() Assert.True(isw3340.show_me())))
        Assert.True(isw3340.o_stoarage.selected)
        Assert.Equal({0, 63, &HFF}, {CInt(isw3340.o_stoarage.get_byte(0, 0)), isw3340.o_stoarage.get_byte(0, 63), isw3340.o_stoarage.get_byte(0, 127)})
        Dim fenster As dialog_ish3030 = isw3340.myfenster
        Assert.Contains("00:3F  3F", fenster.tb_speicher.Lines)
        ' Memory just read from the device is not marked as changed.
        Assert.False(isw3340.o_stoarage.is_changed(0, 0))
        fenster.Close()
    End Sub

    <Fact>
    Public Sub WithoutAnAnswerTheWindowStaysClosedWithAMessage()
        Dim stille As New Vtch50Device(New obdavio_device With {.serialnumber = "54321"})
        stille.o_stoarage.set_byte(0, 0, 7)
        Dim zeit As Stopwatch = Stopwatch.StartNew()
        ' No device answers serial 54321, so show_me reports only after waiting; the 900–5000 ms
        ' range checks that wait.
        Assert.Equal({"Gerät nicht gefunden"}, mit_fenstern(Sub() Assert.False(stille.show_me())))
        Assert.InRange(zeit.ElapsedMilliseconds, 900, 5000)
        ' Once the bus is stopped, even the serial it knew gets the same message.
        bus_anhalten()
        Dim ohne_bus As New Vtch50Device(New obdavio_device With {.serialnumber = "12345"})
        Assert.Equal({"Gerät nicht gefunden"}, mit_fenstern(Sub() Assert.False(ohne_bus.show_me())))
        Assert.Null(ohne_bus.myfenster)
        Assert.Null(stille.myfenster)
        ' A failed read leaves the byte set before the attempt in place.
        Assert.Equal(CByte(7), stille.o_stoarage.get_byte(0, 0))
    End Sub

    ''' <summary>Teaches a radio sensor in the window of a TC50 of the given model.</summary>
    Private Function anlernen(ByVal modell As Integer, ByVal serial As String) As String
        Dim tc50 As New Ish3030Configurator(New obdavio_device With {.serialnumber = serial}, modell)
        tc50.standard()
        form_main.Show()
        tc50.show_me()
        Dim fenster As dialog_ish3030 = tc50.myfenster
        ' Any message boxes from the click are joined with "|" and put in front of the label text,
        ' so a failure returns the message with an empty code.
        Dim meldungen As List(Of String) = mit_fenstern(AddressOf fenster.bt_funksensor.PerformClick)
        Dim code As String = fenster.lbl_funksensor.Text
        fenster.Close()
        Return String.Join("|", meldungen) & code
    End Function

    <Fact>
    Public Sub TeachingARadioSensorShowsTheCodeTheDeviceSent()
        Assert.Equal("0123456789ABCDEF0123456789ABCDEF", anlernen(1, "12345"))
        ' Model 6 shows only the first eight characters of the code that model 1 shows in full.
        Assert.Equal("01234567", anlernen(6, "12345"))
        Assert.Equal("Gerät nicht gefunden", anlernen(1, "54321"))
    End Sub
End Class
