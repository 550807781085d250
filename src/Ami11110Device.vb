''' <summary>
''' Bus module AMI11110: its window lists the modules registered to it (serial numbers of devices
''' in its project) and its ASI31000 modules (kept in childs), and reserves cells of its memory for
''' each module.
''' </summary>
<Serializable()>
Public Class Ami11110Device
    Inherits obdavio_device

    Public modulliste As New List(Of String)
    Public plaetze As New Dictionary(Of String, Integer)
    Public mydisplaymodul As Ami11603Device

    Public Sub New(ByVal olddevice As obdavio_device)
        olddevice.copyfields(Me)
        s_name = Ami11110Code & ":"
        i_treenode = 1
        o_stoarage.lenght1 = 255
    End Sub

    ''' <summary>The project whose device list holds this AMI11110.</summary>
    Public ReadOnly Property myprojekt() As obdavio_project
        Get
            For Each projekt As obdavio_project In form_main.o_projektliste
                For Each geraet As obdavio_device In projekt.geraeteliste
                    If geraet Is Me Then Return projekt
                Next
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>Registers a module of the project; an AMI11603 becomes the display module.</summary>
    Public Sub registerModul(ByVal serial As String)
        If Not modulliste.Contains(serial) Then modulliste.Add(serial)
        Dim modul As Object = myprojekt.geraeteliste(serial)
        If TypeOf modul Is Ami11603Device Then mydisplaymodul = DirectCast(modul, Ami11603Device)
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim fenster As New dialog_ami11110
        fenster.myowner = Me
        set_mdi_client(fenster)
        If Not o_stoarage.selected AndAlso Not o_stoarage.load_from_device() Then Return False
        fenster.Show()
        myfenster = fenster
        Return True
    End Function
End Class
