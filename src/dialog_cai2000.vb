''' <summary>
''' Settings window of a Cai2000Device, showing its memory as read-only hex lines.
''' </summary>
Public Class dialog_cai2000
    Inherits dialog_speicher(Of Cai2000Device)
End Class
