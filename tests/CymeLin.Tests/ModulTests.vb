''' <summary>
''' Checks device helpers. Setting a key module's as_address reads back unchanged and puts the
''' address with bit 7 set into cell 0 (5 gives &amp;H85, 100 gives &amp;HE4). Sizes and positions
''' land in cells 33 to 36. With the window open, an address change also selects that index in
''' cbox_as and updates the memory text. freierplatz on a default cpakl returns 1, then 2, leaving
''' cell 32 at 64. After cell 48 is zeroed the next call returns 4, and 25 more calls reach 29. Once
''' every eighth cell of pages 0 to 7 is zero, it returns 0. melder_init fills 200 entries, the
''' first three named and the rest "Steuerfunktion: n". Each symbol drawn at (10, 10) with factor 5
''' stays within 21 pixels of (50, 50). Left and Right clip to the string, Bin2Dec("") is 0, and
''' Dec2Bin drops the sign and gives "" for 0. hex2bin turns a non-hex character into "1111", and
''' bin2hex gives F for short input.
''' </summary>
Public Class ModulTests
    <Fact>
    Public Sub KeyModuleAddressGoesToCell32AndBits6To0OfCell0OrToTheOpenWindow()
        neues_projekt("Haus")
        form_main.Show()
        Dim modul As New KeyButtonModule1090x(New obdavio_device With {.serialnumber = "77"}, 4)
        modul.standard()
        modul.as_address = 5
        Assert.Equal({5, &H85}, {CInt(modul.as_address), CInt(modul.o_stoarage.get_byte(0, 0))})
        modul.as_x_size = 2
        modul.as_y_size = 3
        modul.x_position = 4
        modul.y_position = 6
        Assert.Equal({2, 3, 4, 6}, {CInt(modul.o_stoarage.get_byte(0, 33)), modul.o_stoarage.get_byte(0, 34), modul.o_stoarage.get_byte(0, 35), modul.o_stoarage.get_byte(0, 36)})

        Assert.True(modul.show_me())
        Dim fenster As dialog_ami1090x = modul.myfenster
        Assert.Equal(5, fenster.cbox_as.SelectedIndex)
        Assert.Same(modul.mybild, fenster.PictureBox1.Image)
        modul.as_address = 100
        Assert.Equal({100, &HE4}, {fenster.cbox_as.SelectedIndex, CInt(modul.o_stoarage.get_byte(0, 0))})
        Assert.Contains("00:00  E4", fenster.tb_speicher.Lines)
        fenster.Close()
    End Sub

    <Fact>
    Public Sub FreierplatzMarksTheNextSlotWithBit7()
        Dim schloss As New cpakl(New obdavio_device)
        schloss.standard()
        Assert.Equal(1, schloss.freierplatz())
        Assert.Equal(CByte(64), schloss.o_stoarage.get_byte(0, 32))
        Assert.Equal(2, schloss.freierplatz())
        schloss.o_stoarage.set_byte(0, 48, 0)
        Assert.Equal(4, schloss.freierplatz())
        Dim platz As Integer
        For i As Integer = 1 To 25
            platz = schloss.freierplatz()
        Next
        Assert.Equal(29, platz)
        For seite As Integer = 0 To 7
            For zelle As Integer = 0 To 255 Step 8
                schloss.o_stoarage.set_byte(seite, zelle, 0)
            Next
        Next
        Assert.Equal(0, schloss.freierplatz())
    End Sub

    <Fact>
    Public Sub MelderInitListsTheDetectorFunctions()
        Dim liste As New ComboBox
        melder_init(liste)
        Assert.Equal(200, liste.Items.Count)
        Assert.Equal({"Türmelder", "Lichtschaltfunktion", "Türöffnerfunktion", "Steuerfunktion: 3"}, liste.Items.Cast(Of String)().Take(4))
        Assert.Equal("Steuerfunktion: 199", liste.Items(199))
    End Sub

    <Fact>
    Public Sub TheSymbolsAreDrawnAroundTheirPoint()
        For Each zeichnen As Action(Of Graphics, Short, Short, Single, Pen) In {New Action(Of Graphics, Short, Short, Single, Pen)(AddressOf Lichtsymbol), AddressOf Schluesselsymbol, AddressOf Lautsprechersymbol}
            Using bild As New Bitmap(100, 100), flaeche As Graphics = Graphics.FromImage(bild), stift As New Pen(Color.Black)
                zeichnen(flaeche, 10, 10, 5, stift)
                Dim gezeichnet As New List(Of Point)
                For x As Integer = 0 To 99
                    For y As Integer = 0 To 99
                        If bild.GetPixel(x, y).A > 0 Then gezeichnet.Add(New Point(x, y))
                    Next
                Next
                Assert.NotEmpty(gezeichnet)
                Assert.All(gezeichnet, Sub(p) Assert.True(Math.Abs(p.X - 50) <= 21 And Math.Abs(p.Y - 50) <= 21, p.ToString()))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub BitAndHexHelpersConvertAsTheirCommentsSay()
        Assert.Equal({"AB", "DE", "AB", "AB"}, {Modul_OBDAVIO.Right("AB", 5), Modul_OBDAVIO.Right("ABCDE", 2), Modul_OBDAVIO.Left("ABCDE", 2), Modul_OBDAVIO.Left("AB", 5)})
        Assert.Equal({11, 0}, {Bin2Dec("1011"), Bin2Dec("")})
        Assert.Throws(Of FormatException)(Function() Bin2Dec("12a"))
        Assert.Equal({"110", "", "110"}, {Dec2Bin(6), Dec2Bin(0), Dec2Bin(-6)})
        Assert.Equal({"1010", "1010", "0000", "1111"}, {hex2bin("A"c), hex2bin("a"c), hex2bin("0"c), hex2bin("x"c)})
        Assert.Equal({"A"c, "0"c, "F"c, "F"c}, {bin2hex("1010"), bin2hex("0000"), bin2hex("1"), bin2hex("")})
    End Sub
End Class
