' Talks to a device over the serial port SP_Testing to read a protocol string built from up to
' four 8-character parts. Load sends a request frame carrying the owner's serial number and checks
' for a "%1" reply. The DataReceived handler runs on the port's thread and splits incoming bytes
' into frames that start with byte 1 and end with byte 4. A marker frame arms a flag, and the next
' data frame fills the matching part. Timer1 polls the shared flags on the UI thread and closes
' the dialog with OK, Cancel or Abort, and closing sends one more frame.
Option Compare Text

Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread

Public Class dialog_FunksensorPruefmode
    Public myowner As dialog_ish3030
    Private getAll As Boolean = False
    ''' <summary>
    ''' Each flag is set by its marker frame and cleared when the next data frame has been stored
    ''' into the matching protokoll field.
    ''' </summary>
    Private getfunkfingerprotokoll1 As Boolean = False : Private getfunkfingerprotokoll2 As Boolean = False : Private getfunkfingerprotokoll3 As Boolean = False : Private getfunkfingerprotokoll4 As Boolean = False
    Public funkfingerprotokoll As String = ""
    Private protokoll1 As String : Private protokoll2 As String : Private protokoll3 As String : Private protokoll4 As String
    ''' <summary>
    ''' Set by the receiver when a "%1" frame arrives; Load checks it after its 500 ms wait.
    ''' </summary>
    Private asiambus As Boolean = False
    Private fehler As String = ""
    ''' <summary>
    ''' Runs on the serial port's worker thread; the flags and strings it sets are read by Timer1 on
    ''' the UI thread. Any exception ends reading, and Timer1 then shows its message.
    ''' </summary>
    Private Sub SP_Testing_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SP_Testing.DataReceived

        Dim zeichen As Byte
        Dim Data As String = ""

        Try
            While (SP_Testing.BytesToRead > 0)
                zeichen = SP_Testing.ReadByte
                Select Case zeichen
                    Case 1
                        Data = ""
                        Thread.Sleep(100)
                    ' Bytes from space through "F" are kept, which covers the hex digits and "%";
                    ' all other bytes are dropped.
                    Case 32 To 70
                        Data &= Chr(zeichen)
                    Case 4
                        If Data = "%1" Then
                            asiambus = True
                        End If
                        ' Only 9-character frames count: the first character is skipped and the
                        ' remaining eight are compared or stored, for example "x690001CC" arms
                        ' part 2.
                        If Len(Data) = 9 Then
                            If Data.Substring(1).StartsWith("690000CC") Then
                                getfunkfingerprotokoll1 = True
                            ElseIf Data.Substring(1).StartsWith("690001CC") Then
                                getfunkfingerprotokoll2 = True
                            ElseIf Data.Substring(1).StartsWith("690002CC") Then
                                getfunkfingerprotokoll3 = True
                            ElseIf Data.Substring(1).StartsWith("690003CC") Then
                                getfunkfingerprotokoll4 = True
                            Else
                                ' A data frame goes to the first armed flag in the order 1 to 4,
                                ' so flags left armed by lost frames can take frames meant for
                                ' later parts.
                                If getfunkfingerprotokoll1 Then
                                    getfunkfingerprotokoll1 = False
                                    protokoll1 = Data.Substring(1, 8)
                                    ' Model 6 needs only the first part; Exit While leaves any
                                    ' bytes still in the buffer unread.
                                    If myowner.myowner.modell = 6 Then
                                        funkfingerprotokoll = protokoll1
                                        getAll = True
                                        Exit While
                                    End If
                                ElseIf getfunkfingerprotokoll2 Then
                                    getfunkfingerprotokoll2 = False
                                    protokoll2 = Data.Substring(1, 8)
                                ElseIf getfunkfingerprotokoll3 Then
                                    getfunkfingerprotokoll3 = False
                                    protokoll3 = Data.Substring(1, 8)
                                ElseIf getfunkfingerprotokoll4 Then
                                    getfunkfingerprotokoll4 = False
                                    protokoll4 = Data.Substring(1, 8)
                                    ' Four 8-character parts give a 32-character result.
                                    funkfingerprotokoll = protokoll1 & protokoll2 & protokoll3 & protokoll4
                                    getAll = True
                                End If
                            End If
                        End If
                End Select
            End While
        Catch ex As Exception
            fehler = ex.Message
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_FunksensorPruefmode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cancel_button.Text = set_string(8, "Abbrechen")
        ProgressBar1.Value = 0
        ' With serialnumber 1000, Hex gives "3E8", the padded string is "000003E8" and the last
        ' five are "003E8", so the frame is " 6003E8CC" between bytes 1 and 4.
        Dim hexserialnumber = Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.myowner.serialnumber)), 5)
        SP_Testing.Write(Chr(1) & " " & "6" & hexserialnumber & "CC" & Chr(4))
        ' Blocks the UI thread for half a second so the receiver can set asiambus before it is
        ' tested.
        Sleep(500)

        If Not asiambus Then
            MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' A fault while reading ends the wait with its message instead of a cancel after ten ticks.
        If fehler <> "" Then
            Timer1.Stop()
            MessageBox.Show(fehler)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
            Exit Sub
        End If
        ' The bar steps on each tick until its value reaches 10; a result that arrives first
        ' closes with OK, otherwise the wait ends with Cancel.
        If ProgressBar1.Value < 10 And getAll = False Then
            ProgressBar1.PerformStep()
        ElseIf getAll = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub dialog_FunksensorPruefmode_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If SP_Testing.IsOpen Then
            ' Sends the request frame form with "FFFFF" in place of the serial number.
            SP_Testing.Write(Chr(1) & " " & "6" & "FFFFF" & "CC" & Chr(4))
        End If
    End Sub
End Class
