''' <summary>
''' Models a device type built on ecoos. The constructor labels it by type code and sets the storage
''' layout. show_me opens a dialog_skyline, first loading storage from the device when nothing is
''' selected, and only shows it on success. standard loads default .eep files chosen by the stored
''' type.
''' </summary>
<Serializable()> Public Class skyline
    Inherits ecoos
    Public mytyp As Short
    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal typ As Integer = 3011)
        MyBase.New(olddevice, "0", "2210")
        ' Any typ other than 3011 or 3012 leaves s_name unchanged here, although mytyp still
        ' stores it.
        Select Case typ
            Case 3011
                s_name = "skyline plus:"
            Case 3012

                s_name = "skyline/Aldup:"
        End Select
        o_stoarage.lenght1 = 255
        o_stoarage.lenght2 = 255
        o_stoarage.sides = 3
        Me.mytyp = typ
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim newdia As New dialog_skyline
        newdia.myowner = Me
        set_mdi_client(newdia)
        ' If the device load fails, False is returned before Show, so myfenster keeps its earlier
        ' value.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                Return False
            End If
        End If
        newdia.Show()
        myfenster = newdia
        Return True
    End Function
    Public Overrides Sub standard()


        ' Only the first file differs between the two types; any other mytyp loads nothing.
        Select Case Me.mytyp


            Case 3011
                Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline.eep", Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline2.eep", Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline2.eep", Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline2.eep", "leer", "leer", "leer", "leer", "leer", "leer")

            Case 3012
                Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline3012.eep", Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline2.eep", Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline2.eep", Application.StartupPath + "\OBDAVIO Geraete\SKYLINE\skyline2.eep", "leer", "leer", "leer", "leer", "leer", "leer")


        End Select
    End Sub

End Class
