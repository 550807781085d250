''' <summary>
''' A module on an AMI bus station, with its bus address, its size and its place on the front.
''' </summary>
<Serializable()>
Public Class ami_modul
    Inherits obdavio_device

    Public Overridable Property as_address() As Byte
    Public Overridable Property as_x_size() As Byte
    Public Overridable Property as_y_size() As Byte
    Public Overridable Property x_position() As Byte
    Public Overridable Property y_position() As Byte
End Class
