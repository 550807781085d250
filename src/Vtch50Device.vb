''' <summary>
''' Wraps an existing obdavio_device as a VTCH50 variant, where myType 0 or 1 picks the name prefix.
''' It copies fields from the old device and then fixes the storage size at 32. show_me loads
''' storage before it opens the dialog. standard loads a standard image from a file, and type 1 then
''' adjusts one byte of it.
''' </summary>
<Serializable()> Public Class Vtch50Device
Inherits obdavio_device
Public myType As Short = 0
    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal type As Short = 0)
        myType = type
        Hersteller = 1
        olddevice.copyfields(Me)
        s_version = olddevice.s_version
        ' Only types 0 and 1 set a name here, so any other value leaves s_name untouched by this
        ' constructor.
        Select Case myType
            Case 0
                s_name = "VTCH50:"
            Case 1
                s_name = "VTCH50/2D:"
        End Select

        s_class = "0"

        o_stoarage.lenght1 = 32
        i_treenode = 0
        o_stoarage.sides = 0
        Icon = 8
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dlg As New dialog_ivh3222
        dlg.myowner = Me
        set_mdi_client(dlg)
        ' Storage that is already selected skips loading. A failed load returns False before the
        ' dialog is shown or stored in myfenster.
        If Not o_stoarage.selected AndAlso Not o_stoarage.load_from_device() Then
            Return False
        End If
        dlg.Show()
        myfenster = dlg
        Return True
    End Function

    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\IVH3222\ivh3222.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' This runs after load_standard, so the type 1 change is applied on top of the loaded
        ' standard data.
        If myType = 1 Then
            o_stoarage.set_byte(0, 19, &H40, False)
        End If
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.selected Then
            o_stoarage.alles_geaendert(False)
        End If
    End Sub
End Class
