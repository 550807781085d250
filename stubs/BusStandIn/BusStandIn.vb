' Stand-in for the real bus device: NOT the device's firmware, a test tool only. It answers the
' configurator's serial frames on one end of a socat pseudo-terminal pair (see ../start-bus.sh).
'
' Usage:  mono BusStandIn.exe <pty path> [--code <32 hex digits>] <serial>[=<file.eep>[,<file.eep>...]] ...
'   <pty path>   the device end of the socat pair, opened as files (one to read, one to write).
'   --code       the radio sensor code sent in test mode (default 00112233445566778899AABBCCDDEEFF).
'   <serial>     a device's serial number in decimal, as the configurator holds it (e.g. 12345,
'                on the bus "03039"). Each one gets 16 pages x 256 cells, blank = &HFF. The Nth
'                .eep file (raw bytes, cell 0 first) fills page N-1; a short file fills only its
'                first cells. Only these serial numbers are answered.
' Example: mono BusStandIn.exe /tmp/bus-device --code 0123456789ABCDEF0123456789ABCDEF 12345=p0.eep,p1.eep 300
'
' Frames: the configurator sends Chr(1), " ", payload, Chr(4); the stand-in answers Chr(1),
' payload, Chr(4).
'   "R" & serial5 & page2 & count2  ->  count cells of that page (cell 0 on), two hex digits each.
'   "6" & serial5 & "CC"            ->  "%1"; about 1 s later four pairs of frames:
'                                       " 69000nCC" then " " & part n of the code (8 hex digits).
'   "6FFFFFCC"                      ->  ends test mode, no answer.
' Unknown serial numbers and other frames get no answer. One line per frame goes to stdout.
Module BusStandIn
    ' Two streams on the one pty: Mono's FileStream opened ReadWrite writes the bytes still in its
    ' read buffer again before each write on a pty (seen with strace), so reading and writing
    ' are kept apart.
    Private portIn As FileStream
    Private portOut As FileStream
    Private ReadOnly writeLock As New Object
    Private ReadOnly memory As New Dictionary(Of String, Byte()())
    Private sensorCode As String = "00112233445566778899AABBCCDDEEFF"
    ' Serial5 of the device in test mode, "" when none; a new mode or the end cancels a pending send.
    Private testSerial As String = ""
    Private testGeneration As Integer = 0

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono BusStandIn.exe <pty path> [--code <32 hex digits>] <serial>[=<file.eep>[,...]] ...")
            Return 2
        End If
        Dim i = 1
        While i < args.Length
            If args(i) = "--code" AndAlso i + 1 < args.Length Then
                sensorCode = args(i + 1).ToUpperInvariant()
                If Not IsHex(sensorCode) OrElse sensorCode.Length <> 32 Then
                    Console.Error.WriteLine("--code needs 32 hex digits")
                    Return 2
                End If
                i += 2
                Continue While
            End If
            AddDevice(args(i))
            i += 1
        End While

        portIn = New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        portOut = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Console.WriteLine("bus stand-in on " & args(0) & ", serials: " & String.Join(" ", memory.Keys) & ", code " & sensorCode)

        Dim payload As New StringBuilder
        Dim inFrame = False
        Dim buf(0) As Byte
        While True
            If portIn.Read(buf, 0, 1) <= 0 Then
                Thread.Sleep(20) ' other end not (yet) open
                Continue While
            End If
            Select Case buf(0)
                Case 1
                    payload.Clear()
                    inFrame = True
                Case 4
                    If inFrame Then Handle(payload.ToString())
                    inFrame = False
                Case Else
                    If inFrame Then payload.Append(Chr(buf(0)))
            End Select
        End While
        Return 0
    End Function

    Private Sub AddDevice(arg As String)
        Dim parts = arg.Split("="c)
        Dim key = Right("00000" & Hex(CInt(parts(0))), 5)
        Dim pages(15)() As Byte
        For p = 0 To 15
            pages(p) = New Byte(255) {}
            For c = 0 To 255
                pages(p)(c) = &HFF
            Next
        Next
        If parts.Length > 1 Then
            Dim files = parts(1).Split(","c)
            For n = 0 To Math.Min(files.Length, 16) - 1
                Dim data = File.ReadAllBytes(files(n))
                Array.Copy(data, pages(n), Math.Min(data.Length, 256))
            Next
        End If
        memory(key) = pages
    End Sub

    Private Sub Handle(raw As String)
        ' The configurator puts one space before the payload.
        Dim payload = If(raw.StartsWith(" "), raw.Substring(1), raw)
        If payload = "6FFFFFCC" Then
            SyncLock writeLock
                testSerial = ""
                testGeneration += 1
            End SyncLock
            Console.WriteLine("<- " & payload & "  test mode ends")
            Return
        End If
        If payload.Length = 10 AndAlso payload.StartsWith("R") AndAlso IsHex(payload.Substring(1)) Then
            Dim serial5 = payload.Substring(1, 5)
            Dim page = Convert.ToInt32(payload.Substring(6, 2), 16)
            Dim count = Convert.ToInt32(payload.Substring(8, 2), 16)
            If Not memory.ContainsKey(serial5) OrElse page > 15 Then
                Console.WriteLine("<- " & payload & "  no answer (unknown serial or page)")
                Return
            End If
            Dim answer As New StringBuilder
            For c = 0 To count - 1
                answer.Append(memory(serial5)(page)(c).ToString("X2"))
            Next
            Send(answer.ToString())
            Console.WriteLine("<- " & payload & "  -> " & answer.ToString())
            Return
        End If
        If payload.Length = 8 AndAlso payload.StartsWith("6") AndAlso payload.EndsWith("CC") Then
            Dim serial5 = payload.Substring(1, 5)
            If Not memory.ContainsKey(serial5) Then
                Console.WriteLine("<- " & payload & "  no answer (unknown serial)")
                Return
            End If
            Dim generation As Integer
            SyncLock writeLock
                testSerial = serial5
                testGeneration += 1
                generation = testGeneration
            End SyncLock
            Send("%1")
            Console.WriteLine("<- " & payload & "  -> %1, sensor code in 1 s")
            Dim t As New Thread(Sub() SendSensorCode(generation))
            t.IsBackground = True
            t.Start()
            Return
        End If
        Console.WriteLine("<- " & payload & "  ignored")
    End Sub

    ' As if a sensor was triggered about 1 s after test mode started.
    Private Sub SendSensorCode(generation As Integer)
        Thread.Sleep(1000)
        SyncLock writeLock
            If generation <> testGeneration OrElse testSerial = "" Then Return
            For n = 0 To 3
                Send(" 69000" & n & "CC")
                Send(" " & sensorCode.Substring(n * 8, 8))
            Next
        End SyncLock
        Console.WriteLine("-> sensor code " & sensorCode)
    End Sub

    Private Sub Send(payload As String)
        Dim bytes = Encoding.ASCII.GetBytes(Chr(1) & payload & Chr(4))
        SyncLock writeLock
            portOut.Write(bytes, 0, bytes.Length)
            portOut.Flush()
        End SyncLock
    End Sub

    Private Function IsHex(s As String) As Boolean
        For Each ch In s
            If Not Uri.IsHexDigit(ch) Then Return False
        Next
        Return True
    End Function
End Module
