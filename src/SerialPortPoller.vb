''' <summary>
''' Mono never raises SerialPort.DataReceived: under Mono this poller raises it whenever new bytes
''' have arrived, as .NET does. On .NET it does nothing.
''' </summary>
Public Class SerialPortPoller
    ''' <summary>
    ''' The port being watched; it is set once, in the constructor.
    ''' </summary>
    Private ReadOnly port As SerialPort
    ''' <summary>
    ''' Cleared by beenden; the loop checks it on every pass, so polling stops within about one 20
    ''' ms sleep.
    ''' </summary>
    Private laeuft As Boolean = True

    Public Sub New(ByVal l_port As SerialPort)
        port = l_port
        ' Type Mono.Runtime exists only under Mono, so on .NET no thread is started.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim faden As New Threading.Thread(AddressOf pollen)
            ' As a background thread, it does not keep the process alive at exit.
            faden.IsBackground = True
            faden.Start()
        End If
    End Sub

    Private Sub pollen()
        ' Reflection finds SerialPort's non-public OnDataReceived, so invoking it runs every
        ' DataReceived handler.
        Dim ausloesen As Reflection.MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
        ' One event argument object, made once through the non-public constructor with
        ' SerialData.Chars, is reused for every raise.
        Dim argumente As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Object() {SerialData.Chars}, Nothing)
        Dim gelesen As Integer = 0
        While laeuft
            Try
                ' Fires only when more bytes are waiting than after the last pass: 0 then 5 fires,
                ' 5 then 5 does not, and after a handler empties the buffer any new byte fires
                ' again.
                If port.IsOpen AndAlso port.BytesToRead > gelesen Then ausloesen.Invoke(port, New Object() {argumente})
                gelesen = If(port.IsOpen, port.BytesToRead, 0)
            Catch ex As Exception
            End Try
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Sub beenden()
        laeuft = False
    End Sub
End Class
