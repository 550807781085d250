''' <summary>
''' Checks obdavio_speicher on a fresh device's memory. set_bits writes a bit string, left-padded
''' with zeros to the field width, from a given bit of a cell down through the following cells. For
''' example, "101" in 20 bits from bit 3 of cell 45 keeps bits 7..4 of cell 45 (&amp;HF0), zeros
''' cell 46 and puts 5 in cell 47, marking all three changed; an unchangeable cell keeps its value.
''' alles_geaendert(False) marks the cells within the lengths of the listed pages 0 and 13, skipping
''' unchangeable cells. alles_geaendert(True) marks those too. load_standard fills pages from files
''' in order and &amp;HFF-fills cells that no file covers, clearing changed marks.
''' load_standard_database copies one file into each page of the given range.
''' </summary>
Public Class SpeicherTests
    <Fact>
    Public Sub SetBitsPadsAndGoesOnAtBit7OfTheNextCellButKeepsUnchangeableCells()
        Dim speicher As obdavio_speicher = New obdavio_device().o_stoarage
        speicher.set_bits(0, "45", 3, "101", 20)
        Assert.Equal({&HF0, 0, 5}, {CInt(speicher.get_byte(0, 45)), speicher.get_byte(0, 46), speicher.get_byte(0, 47)})
        Assert.Equal({True, True, True, False}, {speicher.is_changed(0, 45), speicher.is_changed(0, 46), speicher.is_changed(0, 47), speicher.is_changed(0, 48)})
        speicher.set_cell_unchangeable(0, 46)
        speicher.set_bits(0, 45, 3, Dec2Bin(&HFFFFF), 20)
        Assert.Equal({&HFF, 0, &HFF}, {CInt(speicher.get_byte(0, 45)), speicher.get_byte(0, 46), speicher.get_byte(0, 47)})
        Assert.Equal({"FF", "00"}, {speicher.get_byte_hex(0, 45), speicher.get_byte_hex(0, "46")})
        Assert.Equal({True, False}, {speicher.get_bit(0, 45, 7), speicher.get_bit(0, 46, 7)})
    End Sub

    <Fact>
    Public Sub ChangedMarksCoverThePagesInUse()
        Dim speicher As obdavio_speicher = New obdavio_device().o_stoarage
        speicher.lenght1 = 4
        speicher.lenght2 = 2
        speicher.sides_are_continual = False
        speicher.ssides = "00#0D#"
        speicher.set_cell_unchangeable(0, 1)
        speicher.alles_geaendert(False)
        Assert.Equal({True, False, True, False, True, True, False}, {speicher.is_changed(0, 0), speicher.is_changed(0, 1), speicher.is_changed(0, 3), speicher.is_changed(0, 4), speicher.is_changed(13, 0), speicher.is_changed(13, 1), speicher.is_changed(1, 0)})
        speicher.alles_geaendert(True)
        Assert.True(speicher.is_changed(0, 1))
        speicher.alles_unveraendert()
        Assert.False(speicher.is_changed(13, 0))
    End Sub

    <Fact>
    Public Sub LoadStandardFillsPagesFromFilesAndBlanksTheRest()
        Dim datei1 As String = Path.GetTempFileName()
        Dim datei2 As String = Path.GetTempFileName()
        File.WriteAllBytes(datei1, {1, 2, 3})
        File.WriteAllBytes(datei2, {9})
        Dim speicher As obdavio_speicher = New obdavio_device().o_stoarage
        speicher.set_byte(1, 5, 0)
        speicher.set_byte(2, 0, 0)
        speicher.load_standard(datei1, "leer", datei2)
        Assert.Equal({1, 2, 3, &HFF, &HFF, &HFF, 9}, {CInt(speicher.get_byte(0, 0)), speicher.get_byte(0, 1), speicher.get_byte(0, 2), speicher.get_byte(0, 3), speicher.get_byte(1, 5), speicher.get_byte(2, 1), speicher.get_byte(2, 0)})
        Assert.False(speicher.is_changed(1, 5))
        Assert.True(speicher.selected)

        Dim zweiter As obdavio_speicher = New obdavio_device().o_stoarage
        zweiter.load_standard_database(datei2, 6, 7)
        Assert.Equal({&HFF, 9, 9, &HFF}, {CInt(zweiter.get_byte(5, 0)), zweiter.get_byte(6, 0), zweiter.get_byte(7, 0), zweiter.get_byte(8, 0)})
        Assert.True(zweiter.selected)
    End Sub
End Class
