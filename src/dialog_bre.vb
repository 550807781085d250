''' <summary>
''' Settings window of a BreDevice, showing its memory as read-only hex lines.
''' </summary>
Public Class dialog_bre
    Inherits dialog_speicher(Of BreDevice)
End Class
