' Models a device module whose settings live in a byte storage object, with the address, size and
' position properties each mapped to a fixed byte (32 to 36) of row 0. The constructor takes label
' and fields from an existing device, then picks a display name and image by button count. show_me
' opens an editing dialog only once storage is selected or loaded from the device. standard
' reloads defaults from a file, then writes the button count and, for Kind 1, pins byte 5.
Imports System.Math
<Serializable()> Public Class KeyButtonModule1090x
    Inherits ami_modul
    Public tasten As Short = 0
    Public Kind As Short = 0
    Public myklingeltastenbezeichnungen As New Collection
    Public Overrides Property as_address() As Byte
        Get
            Return o_stoarage.get_byte(0, 32)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 32, value, True)

            ' With a dialog open, the address is routed through the dialog's combo box selection;
            ' without one, the binary form from Dec2Bin is also written with set_bits.
            If Not myfenster Is Nothing Then DirectCast(myfenster, dialog_ami1090x).cbox_as.SelectedIndex = value Else _
                o_stoarage.set_bits(0, 0, 6, Modul_OBDAVIO.Dec2Bin(value), 7)
        End Set
    End Property
    Public Overrides Property as_x_size() As Byte
        Get
            Return o_stoarage.get_byte(0, 33)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 33, value, True)
        End Set
    End Property
    Public Overrides Property as_y_size() As Byte
        Get
            Return o_stoarage.get_byte(0, 34)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 34, value, True)
        End Set
    End Property
    Public Overrides Property x_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 35)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 35, value, True)
        End Set
    End Property
    Public Overrides Property y_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 36)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 36, value, True)
        End Set
    End Property

    ''' <summary>
    ''' Types 0 and 1 choose identical names and images; a button count outside 1 to 4 leaves s_name
    ''' and mybild as copied from the old device.
    ''' </summary>
    Sub New(ByVal olddevice As obdavio_device, ByVal l_tasten As Short, Optional ByVal l_typ As Short = 0)
        s_class = "2"
        hersteller = 1
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        Select Case l_typ
            Case 0
                Select Case l_tasten
                    Case 1
                        s_name = "1 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10901
                    Case 2
                        s_name = "2 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10902
                    Case 3
                        s_name = "3 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10903
                    Case 4
                        s_name = "4 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10904
                End Select
            Case 1
                Select Case l_tasten
                    Case 1
                        s_name = "1 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10901
                    Case 2
                        s_name = "2 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10902
                    Case 3
                        s_name = "3 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10903
                    Case 4
                        s_name = "4 Taster Tastenmodul:"
                        mybild = My.Resources.AMI10904
                End Select
        End Select

        tasten = l_tasten
        i_treenode = 1
        icon = 2
        o_stoarage.lenght1 = 40
        Kind = l_typ
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim Dialog_1090x_1 As New dialog_ami1090x
        Dialog_1090x_1.myowner = Me
        Me.set_mdi_client(Dialog_1090x_1)
        ' OrElse means load_from_device runs only when storage is not already selected; if loading
        ' fails, False is returned and the dialog is never shown or stored in myfenster.
        If Not (o_stoarage.selected OrElse o_stoarage.load_from_device()) Then
            Return False
        Else
            Dialog_1090x_1.Show()
            myfenster = Dialog_1090x_1
            Return True
        End If

    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\AMI\AMI1090x\ami1090x.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' Byte 7 holds the button count minus one, so 4 buttons store 3; a count of 0 gives -1,
        ' which CByte rejects with an OverflowException.
        o_stoarage.set_byte(0, 7, CByte(tasten - 1), False)
        ' Only Kind 1 alters the defaults; Kind 0 keeps byte 5 as loaded from the file.
        Select Case Kind
            Case 1
                ' Byte 5 is forced to 255 and then locked, so the value cannot be changed
                ' afterwards.
                o_stoarage.set_byte(0, 5, 255, False)

                o_stoarage.set_cell_unchangeable(0, 5)
        End Select

    End Sub
End Class
