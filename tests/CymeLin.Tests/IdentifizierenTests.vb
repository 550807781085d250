''' <summary>
''' Checks Geraet_identifizieren, which replaces a raw device stored under serial 4711 with a model
''' chosen by its type code and group character. identifizieren asserts the list still holds exactly
''' one device and returns whatever now sits under that key. The same code can give different types
''' by group: "800" gives a Vtch50Device in group 0 and an ecoos in group 1. The firmware text can
''' also set fw_version ("1A" gives 26). An unknown code or group leaves the raw obdavio_device, and
''' so does code 420 in group 2 with firmware below 2624.
''' </summary>
Public Class IdentifizierenTests
    ''' <summary>Puts a raw device under its serial number into the project and identifies it.</summary>
    Private Function identifizieren(ByVal kennung As String, ByVal art As Char, Optional ByVal fw As Integer = 0, Optional ByVal fw_text As String = "0A1") As Object
        Dim projekt As New obdavio_project With {.s_name = "Haus"}
        Dim roh As New obdavio_device With {.serialnumber = "4711", .fw_version = fw}
        projekt.geraeteliste.Add(roh, "4711")
        Geraet_identifizieren(kennung, art, roh, projekt, fw_text)
        Assert.Equal(1, projekt.geraeteliste.Count)
        Return projekt.geraeteliste("4711")
    End Function

    <Fact>
    Public Sub TheCodeAndTheGroupPickTheModel()
        Dim tc50 As Ish3030Configurator = identifizieren("010", "1"c)
        Assert.Equal({"TC50:", "4711"}, {tc50.s_name, tc50.serialnumber})
        Assert.Equal(1, tc50.modell)
        Assert.True(tc50.erkannt)
        Assert.IsType(Of Vtch50Device)(identifizieren("800", "0"c))
        Dim eco As ecoos = identifizieren("800", "1"c)
        Assert.Equal({"ecoos:", "0A"}, {eco.s_name, eco.s_version})
        Assert.Equal("ISW6031+SmartStick:", identifizieren("076", "1"c).s_name)
        Dim tcu3 As Tcu3Device = identifizieren("c03", "2"c)
        Assert.Equal(3, tcu3.childs.Count)
        Assert.Equal(3, tcu3.o_stoarage.sides)
        Dim tkm As BelsavexAsDevice = identifizieren("480", "2"c)
        Assert.Equal("TKM AS:", tkm.s_name)
        Dim tkmis As BelsavexIsDevice = identifizieren("420", "1"c, fw_text:="1A")
        Assert.Equal(26, tkmis.fw_version)
        Dim ohne As dummy = identifizieren("1B4", "1"c)
        Assert.Equal({"IVE70:", "3"}, {ohne.s_name, CStr(ohne.i_treenode)})
    End Sub

    <Fact>
    Public Sub AnUnknownCodeOrOldFirmwareLeavesTheRawDevice()
        Assert.Equal(GetType(obdavio_device), identifizieren("ZZZ", "1"c).GetType())
        Assert.Equal(GetType(obdavio_device), identifizieren("010", "8"c).GetType())
        Assert.Equal(GetType(obdavio_device), identifizieren("420", "2"c, 2623).GetType())
        Assert.IsType(Of PdsDevice)(identifizieren("420", "2"c, 2624))
    End Sub
End Class
