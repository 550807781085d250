''' <summary>
''' A device on the bus as the project keeps it: its identity, its tree group and its memory. A raw
''' device found on the bus or typed in is handed to a model class, which takes its identity through
''' copyfields. i_treenode: 0 Innenstation, 1 Außenstation, 2 Funktionserweiterungen, 3 Netzgeräte,
''' 4 Zutrittskontrolle.
''' </summary>
<Serializable()>
Public Class obdavio_device
    Public s_class As String = ""
    Public s_label As String = ""
    Public s_name As String = ""
    Public s_version As String = ""
    Public i_treenode As Integer = 0
    Public icon As Integer = 0
    Public hersteller As Integer = 0
    Public fw_version As Integer = 0
    Public erkannt As Boolean = False
    Public mybild As Image
    Public childs As New Collection
    Public o_stoarage As New obdavio_speicher(Me)
    <NonSerialized()> Public myfenster As Form
    Private m_serialnumber As String = ""

    ''' <summary>
    ''' Setting the serial number tells the model through sn_aendern.
    ''' </summary>
    Public Property serialnumber() As String
        Get
            Return m_serialnumber
        End Get
        Set(ByVal value As String)
            m_serialnumber = value
            sn_aendern(value)
        End Set
    End Property

    Protected Overridable Sub sn_aendern(ByVal sn_neu As String)
    End Sub

    ''' <summary>
    ''' Hands the identity of this device to the model object built from it.
    ''' </summary>
    Public Sub copyfields(ByVal target As obdavio_device)
        target.m_serialnumber = m_serialnumber
        target.s_label = s_label
        target.s_version = s_version
        target.fw_version = fw_version
        target.i_treenode = i_treenode
    End Sub

    ''' <summary>
    ''' Opens the model's settings window; a model without one returns False.
    ''' </summary>
    Public Overridable Function show_me() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Loads the factory defaults; without a defaults file the memory is blank.
    ''' </summary>
    Public Overridable Sub standard()
        o_stoarage.load_standard("leer")
    End Sub

    Public Sub set_mdi_client(ByVal fenster As Form)
        fenster.MdiParent = form_main
    End Sub

    Public ReadOnly Property is_visible() As Boolean
        Get
            Return myfenster IsNot Nothing AndAlso myfenster.Visible
        End Get
    End Property
End Class
