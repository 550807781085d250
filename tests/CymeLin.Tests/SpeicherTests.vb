Public Class SpeicherTests
    <Fact>
    Public Sub SetBitsWritesDownwards()
        Dim dev As New obdavio_device
        dev.o_stoarage.set_bits(0, 0, 6, "101", 7)
        Assert.Equal(CByte(&H85), dev.o_stoarage.get_byte(0, 0))
    End Sub
End Class
