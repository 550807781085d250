''' <summary>
''' Settings window of a cpakl device, showing its memory as read-only hex lines.
''' </summary>
Public Class dialog_cpak
    Inherits dialog_speicher(Of cpakl)
End Class
