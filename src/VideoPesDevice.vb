''' <summary>
''' Video variant of a PES device: both constructors copy an existing device, then mark it as video
''' and set its name prefix and icon. standard() loads the vpes.eep defaults, then overwrites bytes
''' according to tasten.
''' </summary>
<Serializable()> _
Public Class VideoPesDevice

    Inherits PesDevice

    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New(olddevice)
        Me.video = True
        Me.s_name = "VPEC:"
        Me.icon = 3
    End Sub

    Sub New(ByVal oldpds As PdsDevice)
        MyBase.New(oldpds)
        Me.video = True
        Me.s_name = "VPEC:"
        Me.icon = 3
    End Sub

    Public Overrides Sub standard()
        'std lesen
        Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\vpes.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' Parameter setzen
        If Me.tasten <> 8 Then
            If Me.tasten > 0 Then
                ' For example, tasten = 3 gives (3+2)*2 = 10; zero or negative tasten falls back
                ' to 4.
                Me.o_stoarage.set_byte(0, "124", (Me.tasten + 2) * 2, False)
            Else
                Me.o_stoarage.set_byte(0, "124", 4, False)
            End If
            Me.o_stoarage.set_byte(0, "126", &HAA, False)
            Me.o_stoarage.set_byte(0, "127", &H55, False)
        End If
    End Sub


End Class
