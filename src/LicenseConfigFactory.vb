' Reads the program's "licenses" configuration section into typed objects. GetLicenseConfg asks
' the configuration system for that section by name, and the system passes the section's XML node
' to LicensesConfigHandler.Create. Create turns that node into a Requests with XmlSerializer,
' giving one LicensesConfig for each feature element. The cast in GetLicenseConfg relies on the
' handler returning a Requests.
Imports System.Xml.Serialization

Public Class LicensesConfigFactory

    Public Shared Function GetLicenseConfg() As Requests

        ' CType throws InvalidCastException if the section yields another type, while a Nothing
        ' result comes back as Nothing.
        Return CType(System.Configuration.ConfigurationSettings.GetConfig("licenses"), Requests)

    End Function

End Class

''' <summary>
''' Builds the "licenses" section of the program's config into a Requests.
''' </summary>
Public Class LicensesConfigHandler
    Implements System.Configuration.IConfigurationSectionHandler

    Public Function Create(ByVal parent As Object, ByVal configContext As Object, ByVal section As System.Xml.XmlNode) As Object Implements System.Configuration.IConfigurationSectionHandler.Create
        ' The serializer takes its expected root name from Requests' XmlRoot, so the section
        ' element must be named licenses or Deserialize throws.
        Dim serializer As New XmlSerializer(GetType(Requests))
        Return serializer.Deserialize(New System.Xml.XmlNodeReader(section))
    End Function

End Class

''' <summary>
''' Binds the &lt;licenses&gt; section: one LicensesConfig for each &lt;feature&gt; element.
''' </summary>
<XmlRoot("licenses")> Public Class Requests
    Private _features As LicensesConfig()

    <XmlElement("feature")> Public Property Features() As LicensesConfig()
        Get
            Return _features
        End Get
        Set(ByVal Value As LicensesConfig())
            _features = Value
        End Set
    End Property

End Class

''' <summary>
''' This XmlRoot matters only when the class is serialized alone; inside Requests the element name
''' comes from the Features XmlElement.
''' </summary>
<XmlRoot("feature")> Public Class LicensesConfig
    Private _name As String
    Private _request As String
    Private _version As String
    Private _description As String
    ''' <summary>
    ''' Every attribute is kept as a raw string, so "visible" is never parsed as a Boolean, and an
    ''' absent attribute leaves its property Nothing.
    ''' </summary>
    Private _visible As String

    <XmlAttribute(AttributeName:="name", DataType:="string")> Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = Value
        End Set
    End Property

    <XmlAttribute(AttributeName:="version", DataType:="string")> Public Property Version() As String
        Get
            Return _version
        End Get
        Set(ByVal Value As String)
            _version = Value
        End Set
    End Property

    <XmlAttribute(AttributeName:="req", DataType:="string")> Public Property Request() As String
        Get
            Return _request
        End Get
        Set(ByVal Value As String)
            _request = Value
        End Set
    End Property

    <XmlAttribute(AttributeName:="visible", DataType:="string")> Public Property Visible() As String
        Get
            Return _visible
        End Get
        Set(ByVal Value As String)
            _visible = Value
        End Set
    End Property

    <XmlAttribute(AttributeName:="description", DataType:="string")> Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property

End Class
