''' <summary>
''' Settings window of a skyline device, showing its memory as read-only hex lines.
''' </summary>
Public Class dialog_skyline
    Inherits dialog_speicher(Of skyline)
End Class
