' Wraps an existing device as a device with class "6", adopting its label and fields. Settings
' live in o_stoarage: show_me fills it from the device the first time before showing its dialog,
' and standard fills it from a template file.
Option Strict Off


<System.Serializable()>
Public Class BreDevice
    Inherits obdavio_device

    Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        ' The colon is added after the prefix check's input, so a name like "TK1" becomes "TK1:"
        ' and still matches "TK".
        s_name = l_name & ":"
        i_treenode = 2
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 64
        If s_name.StartsWith("TK") Then
            icon = 16
            hersteller = 3
        Else
            icon = 4
            hersteller = 3
        End If
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim neu As New dialog_bre
        Dim ok As Boolean
        neu.myowner = Me
        set_mdi_client(neu)
        If o_stoarage.selected = False Then   'don't reload the settings when returning from other tabs
            ok = o_stoarage.load_from_device
            If ok = False Then
                ' Returning here yields False, so no dialog is shown and myfenster is left
                ' unchanged.
                Exit Function
            End If
        End If
        neu.Show()
        myfenster = neu
        Return True
    End Function

    Overrides Sub standard()
        o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath + "\OBDAVIO Geraete\BRE\BRE2.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer") 'WICHTIG die datei ist immer die aktuellste, weil bei erstinbetriebname kopiert wird.
        ' These byte writes come after the template load, so they override the template's values.
        o_stoarage.set_byte(0, 17, 17, False)
        o_stoarage.set_byte(0, 18, 128, False)
        o_stoarage.set_byte(0, 16, 4, False)
        o_stoarage.set_byte(0, 13, 2, False)

    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' The sn_neu argument is not used; storage is marked changed only while it is selected.
        If o_stoarage.selected Then
            o_stoarage.alles_geaendert(False)
        End If
    End Sub
End Class
