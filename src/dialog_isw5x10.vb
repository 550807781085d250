''' <summary>
''' Settings window of an IndoorStation5x10, showing its memory as read-only hex lines.
''' </summary>
Public Class dialog_isw5x10
    Inherits dialog_speicher(Of IndoorStation5x10)
End Class
