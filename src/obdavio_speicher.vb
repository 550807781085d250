''' <summary>
''' The memory (EEPROM cells) of a device: 16 pages of 256 cells. A cell holds a Byte, a "changed"
''' mark and an "unchangeable" mark; blank memory is &amp;HFF. lenght1 is the number of cells of page
''' 0 that the device holds, lenght2 that of every other page. Pages 0 to sides are in use, or,
''' when sides_are_continual is False, the pages listed in ssides ("00#06#0D#").
''' </summary>
<Serializable()>
Public Class obdavio_speicher
    Public lenght1 As Integer = 0
    Public lenght2 As Integer = 0
    Public sides As Integer = 0
    Public sides_are_continual As Boolean = True
    Public ssides As String = ""
    ''' <summary>The memory holds the device's data, so a window opens without reading the device.</summary>
    Public selected As Boolean = False
    Public Status As String = ""

    Private ReadOnly geraet As obdavio_device
    Private zellen(15, 255) As Byte
    Private geaendert(15, 255) As Boolean
    Private unveraenderbar(15, 255) As Boolean

    Public Sub New(ByVal l_geraet As obdavio_device)
        geraet = l_geraet
        initsides(15)
    End Sub

    ''' <summary>Blanks pages 0 to n.</summary>
    Public Sub initsides(ByVal n As Integer)
        For seite As Integer = 0 To n
            seite_fuellen(seite, Nothing)
        Next
    End Sub

    ''' <summary>The pages in use, in order.</summary>
    Public Function seiten() As List(Of Integer)
        Dim liste As New List(Of Integer)
        If sides_are_continual Then
            For seite As Integer = 0 To sides
                liste.Add(seite)
            Next
        Else
            For Each teil As String In ssides.Split("#"c)
                If teil <> "" Then liste.Add(Convert.ToInt32(teil, 16))
            Next
        End If
        Return liste
    End Function

    ''' <summary>Cells of a page that the device holds.</summary>
    Public Function laenge(ByVal seite As Integer) As Integer
        Return If(seite = 0, lenght1, lenght2)
    End Function

    Public Sub set_byte(ByVal page As Integer, ByVal cell As Integer, ByVal value As Byte, Optional ByVal changed As Boolean = True)
        If unveraenderbar(page, cell) Then Exit Sub
        zellen(page, cell) = value
        If changed Then geaendert(page, cell) = True
    End Sub

    Public Function get_byte(ByVal page As Integer, ByVal cell As Integer) As Byte
        Return zellen(page, cell)
    End Function

    Public Function get_byte_hex(ByVal page As Integer, ByVal cell As Integer) As String
        Return zellen(page, cell).ToString("X2")
    End Function

    Public Function get_bit(ByVal page As Integer, ByVal cell As Integer, ByVal bit As Integer) As Boolean
        Return (zellen(page, cell) >> bit And 1) = 1
    End Function

    Public Function is_changed(ByVal page As Integer, ByVal cell As Integer) As Boolean
        Return geaendert(page, cell)
    End Function

    ''' <summary>
    ''' Writes the binary text bits, padded on the left to count digits, from bit topbit of cell
    ''' downwards, going on at bit 7 of the next cell.
    ''' </summary>
    Public Sub set_bits(ByVal page As Integer, ByVal cell As Integer, ByVal topbit As Integer, ByVal bits As String, ByVal count As Integer)
        bits = Modul_OBDAVIO.Right(bits.PadLeft(count, "0"c), count)
        Dim wert As Integer = zellen(page, cell)
        For i As Integer = 0 To count - 1
            If bits(i) = "1"c Then
                wert = wert Or (1 << topbit)
            Else
                wert = wert And Not (1 << topbit)
            End If
            topbit -= 1
            If topbit < 0 Or i = count - 1 Then
                set_byte(page, cell, CByte(wert))
                If i < count - 1 Then
                    cell += 1
                    topbit = 7
                    wert = zellen(page, cell)
                End If
            End If
        Next
    End Sub

    Public Sub set_cell_unchangeable(ByVal page As Integer, ByVal cell As Integer)
        unveraenderbar(page, cell) = True
    End Sub

    ''' <summary>Marks every cell of the pages in use changed, the unchangeable ones only when asked.</summary>
    Public Sub alles_geaendert(ByVal withUnchangeable As Boolean)
        For Each seite As Integer In seiten()
            For zelle As Integer = 0 To laenge(seite) - 1
                If withUnchangeable Or Not unveraenderbar(seite, zelle) Then geaendert(seite, zelle) = True
            Next
        Next
    End Sub

    Public Sub alles_unveraendert()
        Array.Clear(geaendert, 0, geaendert.Length)
    End Sub

    ''' <summary>
    ''' File N fills page N-1 from cell 0; "leer" blanks that page.
    ''' </summary>
    Public Sub load_standard(ByVal file1 As String, Optional ByVal file2 As String = "leer", Optional ByVal file3 As String = "leer", Optional ByVal file4 As String = "leer", Optional ByVal file5 As String = "leer", Optional ByVal file6 As String = "leer", Optional ByVal file7 As String = "leer", Optional ByVal file8 As String = "leer", Optional ByVal file9 As String = "leer", Optional ByVal file10 As String = "leer")
        Dim dateien() As String = {file1, file2, file3, file4, file5, file6, file7, file8, file9, file10}
        For seite As Integer = 0 To 9
            seite_fuellen(seite, If(dateien(seite) = "leer", Nothing, IO.File.ReadAllBytes(dateien(seite))))
        Next
        alles_unveraendert()
        selected = True
    End Sub

    ''' <summary>Loads one file into each page from first to last.</summary>
    Public Sub load_standard_database(ByVal file As String, ByVal first As Integer, ByVal last As Integer)
        Dim daten() As Byte = IO.File.ReadAllBytes(file)
        For seite As Integer = first To last
            seite_fuellen(seite, daten)
        Next
        alles_unveraendert()
        selected = True
    End Sub

    Private Sub seite_fuellen(ByVal seite As Integer, ByVal daten() As Byte)
        For zelle As Integer = 0 To 255
            zellen(seite, zelle) = If(daten IsNot Nothing AndAlso zelle < daten.Length, daten(zelle), CByte(&HFF))
        Next
    End Sub

    ''' <summary>
    ''' Reads every page in use from the device over the bus port: "R", the serial number (5 hex
    ''' digits), the page and the number of cells (2 hex digits each); the device answers with the
    ''' cells as two hex digits each. Without an answer within a second the memory stays as it was.
    ''' </summary>
    Public Function load_from_device() As Boolean
        Dim port As New SerialPort(form_main.bus_port(), 9600, Parity.None, 8, StopBits.One)
        port.DtrEnable = True
        port.ReadTimeout = 1000
        Dim gelesen As New Dictionary(Of Integer, String)
        Try
            port.Open()
            port.DiscardInBuffer()
            Dim hexserial As String = Modul_OBDAVIO.Right("00000" & Hex(CInt(geraet.serialnumber)), 5)
            For Each seite As Integer In seiten()
                port.Write(Chr(1) & " " & "R" & hexserial & seite.ToString("X2") & laenge(seite).ToString("X2") & Chr(4))
                Dim antwort As String = antwort_lesen(port)
                If antwort.Length < 2 * laenge(seite) Then Throw New TimeoutException
                gelesen(seite) = antwort
            Next
        Catch ex As Exception
            MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
            Return False
        Finally
            port.Close()
        End Try
        For Each seite As Integer In gelesen.Keys
            For zelle As Integer = 0 To laenge(seite) - 1
                zellen(seite, zelle) = Convert.ToByte(gelesen(seite).Substring(2 * zelle, 2), 16)
            Next
        Next
        alles_unveraendert()
        selected = True
        Return True
    End Function

    ''' <summary>Reads one frame, Chr(1), payload, Chr(4), and returns its payload.</summary>
    Private Function antwort_lesen(ByVal port As SerialPort) As String
        Dim text As New System.Text.StringBuilder
        Dim zeichen As Integer
        Do
            zeichen = port.ReadByte()
        Loop Until zeichen = 1
        Do
            zeichen = port.ReadByte()
            If zeichen <> 4 Then text.Append(Chr(zeichen))
        Loop Until zeichen = 4
        Return text.ToString
    End Function
End Class
