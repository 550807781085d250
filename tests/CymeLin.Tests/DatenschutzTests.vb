''' <summary>
''' Checks the two privacy menu items on stations of models 0, 1 and 2, each with cell 23 of page 0
''' set to 10. Turning privacy on sets bit 7 only on models 1 and 2 (10 becomes &amp;H8A) and closes
''' the open model-1 window. Turning it off clears the bit on both again.
''' </summary>
Public Class DatenschutzTests
    <Fact>
    Public Sub PrivacyModeSetsAndClearsBit7OfCell23OnModels1And2AndClosesTheirWindow()
        Dim projekt As obdavio_project = neues_projekt("Haus")
        Dim stationen As New List(Of IndoorStation5x10)
        For Each modell As Integer In {0, 1, 2}
            Dim station As New IndoorStation5x10(New obdavio_device With {.serialnumber = CStr(100 + modell)}, modell)
            station.standard()
            station.o_stoarage.set_byte(0, 23, 10)
            projekt.geraeteliste.Add(station, station.serialnumber)
            stationen.Add(station)
        Next
        form_main.Show()
        stationen(1).show_me()
        Assert.True(stationen(1).is_visible)

        form_main.DatenschutzEinToolStripMenuItem.PerformClick()
        Assert.Equal({10, &H8A, &H8A}, stationen.Select(Function(s) CInt(s.o_stoarage.get_byte(0, 23))))
        Assert.False(stationen(1).is_visible)

        form_main.DatenschutzAusToolStripMenuItem.PerformClick()
        Assert.Equal({10, 10, 10}, stationen.Select(Function(s) CInt(s.o_stoarage.get_byte(0, 23))))
    End Sub
End Class
