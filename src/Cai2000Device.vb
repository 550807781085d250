''' <summary>
''' Wraps a device object as a three-side storage of 255 by 255 and opens its dialog. show_me reads
''' storage from the device only when nothing is selected yet, and can then load a side file;
''' standard loads default files.
''' </summary>
<Serializable()> Public Class Cai2000Device
    Inherits ecoos

    Public loadSidesFromDatabase As Boolean = False

    Public Overrides Function show_me() As Boolean
        Dim DIALOG As New dialog_cai2000
        DIALOG.myowner = Me
        set_mdi_client(DIALOG)
        ' A failed device read returns False, so the dialog is never shown.
        If Me.o_stoarage.selected = False Then
            If Me.o_stoarage.load_from_device() = False Then
                Return False
            End If
            ' This load runs only after a successful device read.
            If Me.loadSidesFromDatabase = True Then
                Me.o_stoarage.load_standard_database(Application.StartupPath & "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", 1, 3)
            End If
        End If
        DIALOG.Show()
        myfenster = DIALOG
        Return True
    End Function
    Public Sub New(ByVal olddevice As CymeLin.obdavio_device)
        MyBase.New(olddevice, "0", "2210")
        Me.s_name = "carus:"
        Me.o_stoarage.lenght1 = 255
        Me.o_stoarage.lenght2 = 255
        Me.o_stoarage.sides = 3
    End Sub
    Public Overrides Sub standard()
        ' The cai2000_2.eep path is passed three times.
        o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\Carus\CAI2000\cai2000.eep", Application.StartupPath + "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", Application.StartupPath & "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", Application.StartupPath & "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub

End Class
