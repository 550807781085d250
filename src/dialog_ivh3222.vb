''' <summary>
''' Settings window of a Vtch50Device, showing its memory as read-only hex lines.
''' </summary>
Public Class dialog_ivh3222
    Inherits dialog_speicher(Of Vtch50Device)
End Class
