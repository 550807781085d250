''' <summary>
''' Input box for a device's serial number.
''' </summary>
Public Class seriennummer
    Inherits TextBox
End Class
