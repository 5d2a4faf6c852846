' Loads a list of services, each with a name, log and source, from the "serviceSettingsSection"
' configuration section and lets the user pick one from a combo box. The section handler turns
' each "serviceSettings" node into a ServiceSettings object and returns them in an ArrayList. The
' chooser form fetches that list in its constructor, binds it to the combo box when the form
' loads, and gives back the chosen entry.
Imports System
Imports System.Configuration
Imports System.Windows.Forms
Imports System.Xml
Imports System.Collections

''' <summary>
''' Read-only holder for one service's settings; its fields are set only by the constructor.
''' </summary>
Public Class ServiceSettings
    Private m_ServiceName As String
    Private m_Log As String
    Private m_Source As String


    Public ReadOnly Property ServiceName() As String
        Get
            ServiceName = m_ServiceName
        End Get
    End Property


    Public ReadOnly Property Log() As String
        Get
            Log = m_Log
        End Get
    End Property


    Public ReadOnly Property Source() As String
        Get
            Source = m_Source
        End Get
    End Property


    Public Sub New(ByVal serviceName As String, ByVal log As String, ByVal source As String)
        m_ServiceName = serviceName
        m_Log = log
        m_Source = source
    End Sub

    Public Overrides Function ToString() As String
        ' Joins the three values with ", ", so an entry with name A, log B and source C shows as
        ' "A, B, C".
        ToString = ServiceName & ", " & Log & ", " & Source
    End Function
End Class


Public Class ServiceSettingsChooser

    Private m_ServiceSettingsCollection As ArrayList

    ''' <summary>
    ''' The list is read from configuration once, when the form is built, and is bound later in
    ''' Init.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_ServiceSettingsCollection = DirectCast(ConfigurationSettings.GetConfig("serviceSettingsSection"), ArrayList)
    End Sub

    Public ReadOnly Property ServiceSettings() As ServiceSettings
        Get
            ' Returns Nothing while no item is selected, because SelectedItem is then Nothing.
            Return DirectCast(Me.cbxServiceSettings.SelectedItem, ServiceSettings)
        End Get
    End Property


    Public ReadOnly Property ServiceSettingsCollection() As ArrayList
        Get
            Return m_ServiceSettingsCollection
        End Get
    End Property


    Private Sub ServiceSettingsChooser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
    End Sub


    Private Sub Init()
        Me.cbxServiceSettings.DataSource = Me.ServiceSettingsCollection
        ' The combo box shows and keys each entry by its ServiceName property.
        Me.cbxServiceSettings.DisplayMember = "ServiceName"
        Me.cbxServiceSettings.ValueMember = "ServiceName"
    End Sub
End Class


Public Class ServiceSettingsConfigurationSectionHandler
    Implements System.Configuration.IConfigurationSectionHandler

    Private m_ServiceSettingsCollection As ArrayList

    Public ReadOnly Property ServiceSettingsCollection() As ArrayList
        Get
            Return m_ServiceSettingsCollection
        End Get
    End Property


    Public Sub New()
        m_ServiceSettingsCollection = New ArrayList()
    End Sub

    Public Function Create(ByVal parent As Object, _
                           ByVal configContext As Object, _
                           ByVal section As XmlNode) As Object _
                           Implements IConfigurationSectionHandler.Create

        Dim node1 As XmlNode
        ' Each "serviceSettings" node must have serviceName, log and source child elements, or
        ' reading InnerText fails.
        For Each node1 In section.SelectNodes("serviceSettings")
            m_ServiceSettingsCollection.Add(New ServiceSettings( _
                node1("serviceName").InnerText, _
                node1("log").InnerText, _
                node1("source").InnerText))
        Next
        ' The chooser's constructor casts this return value to ArrayList.
        Create = m_ServiceSettingsCollection
    End Function
End Class
