''' <summary>
''' Checks what standard() writes into page 0 for several models, using zellen_pruefen with
''' cell/value pairs. A key module's cell 5 stays 255 even after 7 is written to it. skyline and
''' Cai2000Device reset page 3 to &amp;HFF and use pages 0 to 3. VideoPesDevice turns its key count
''' into cells 124, 126 and 127: 3 gives 10, &amp;HAA, &amp;H55; 0 gives 4, &amp;HAA, &amp;H55; 8
''' gives &amp;HFF in all three. Every IndoorStation5x10 model loads page 0, adds page 6 when
''' s70_led_function_button is set, and model 15 loads pages 0, 6 and 13. The model-2 station keeps
''' cell 28 at &amp;HFF. Changing the serial after standard() rewrites the cells and marks the
''' memory changed (1048575 fills all 20 bits). On a station whose memory was never loaded, it marks
''' nothing.
''' </summary>
Public Class StandardTests
    Private Function roh(Optional ByVal serial As String = "12345") As obdavio_device
        Return New obdavio_device With {.serialnumber = serial}
    End Function

    Private Sub zellen_pruefen(ByVal geraet As obdavio_device, ByVal ParamArray zelle_wert() As Integer)
        For i As Integer = 0 To zelle_wert.Length - 1 Step 2
            Assert.Equal(CByte(zelle_wert(i + 1)), geraet.o_stoarage.get_byte(0, zelle_wert(i)))
        Next
    End Sub

    <Fact>
    Public Sub DefaultsOfTheGivenModelsLandInTheirCells()
        Dim bre As New BreDevice(roh, "BRE2-SG")
        bre.standard()
        zellen_pruefen(bre, 17, 17, 18, 128, 16, 4, 13, 2, 12, &HFF)
        Dim cpak As New cpakl(roh)
        cpak.standard()
        zellen_pruefen(cpak, 6, 0, 7, &HFF)
        Dim vtch As New Vtch50Device(roh, 1)
        vtch.standard()
        zellen_pruefen(vtch, 19, &H40)
        Dim tc50p As New Ish3030Configurator(roh, 4)
        tc50p.standard()
        zellen_pruefen(tc50p, 0, &H90)
        Dim modul As New KeyButtonModule1090x(roh, 3, 1)
        modul.standard()
        zellen_pruefen(modul, 7, 2, 5, 255)
        modul.o_stoarage.set_byte(0, 5, 7)
        zellen_pruefen(modul, 5, 255)
        Assert.NotNull(modul.mybild)
        For Each geraet As obdavio_device In {New skyline(roh, 3012), New Cai2000Device(roh)}
            geraet.o_stoarage.set_byte(3, 9, 1)
            geraet.standard()
            Assert.True(geraet.o_stoarage.selected)
            Assert.Equal(CByte(&HFF), geraet.o_stoarage.get_byte(3, 9))
            Assert.Equal({0, 1, 2, 3}, geraet.o_stoarage.seiten())
        Next
    End Sub

    <Fact>
    Public Sub VideoOutdoorStationsStoreTheirKeyCount()
        For Each fall As Integer() In {New Integer() {3, 10, &HAA, &H55}, New Integer() {0, 4, &HAA, &H55}, New Integer() {8, &HFF, &HFF, &HFF}}
            Dim vpes As New VideoPesDevice(roh)
            vpes.tasten = fall(0)
            vpes.standard()
            zellen_pruefen(vpes, 124, fall(1), 126, fall(2), 127, fall(3))
        Next
    End Sub

    <Fact>
    Public Sub IndoorStationsOfAllSixteenModelsLoadTheirPages()
        For modell As Integer = 0 To 15
            Dim station As New IndoorStation5x10(roh, modell)
            station.standard()
            Assert.True(station.o_stoarage.selected)
            Dim seiten As List(Of Integer) = station.o_stoarage.seiten()
            If modell = 15 Then
                Assert.Equal({0, 6, 13}, seiten)
            ElseIf station.s70_led_function_button Then
                Assert.Equal({0, 6}, seiten)
            Else
                Assert.Equal({0}, seiten)
            End If
        Next
        Dim vtc60 As New IndoorStation5x10(roh, 1)
        vtc60.standard()
        ' 12345 = 0000 0011 0000 0011 1001 in 20 bits from bit 3 of cell 45 (bits 7..4 stay set)
        zellen_pruefen(vtc60, 45, &HF0, 46, &H30, 47, &H39, 24, 0, 23, 10)
        Dim vtc60_2d As New IndoorStation5x10(roh, 2)
        vtc60_2d.standard()
        vtc60_2d.o_stoarage.set_byte(0, 28, 1)
        zellen_pruefen(vtc60_2d, 28, &HFF, 47, &H39)
    End Sub

    <Fact>
    Public Sub AChangedSerialNumberReachesTheModel()
        Dim vtc60 As New IndoorStation5x10(roh, 1)
        vtc60.standard()
        Assert.False(vtc60.o_stoarage.is_changed(0, 0))
        vtc60.serialnumber = "1048575"
        zellen_pruefen(vtc60, 45, &HFF, 46, &HFF, 47, &HFF)
        Assert.True(vtc60.o_stoarage.is_changed(0, 0))
        Dim tc60 As New IndoorStation5x10(roh, 0)
        tc60.standard()
        tc60.serialnumber = "1"
        zellen_pruefen(tc60, 47, &HFF)
        Assert.True(tc60.o_stoarage.is_changed(0, 31))
        Dim neu As New IndoorStation5x10(roh, 1)
        neu.serialnumber = "1"
        Assert.False(neu.o_stoarage.is_changed(0, 0))
    End Sub
End Class
