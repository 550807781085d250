''' <summary>
''' A project: its name, the file it was read from and its devices keyed by serial number text.
''' </summary>
<Serializable()>
Public Class obdavio_project
    Public s_name As String = ""
    Public datei As String = ""
    Public geraeteliste As New Collection
End Class
