Option Strict Off
Option Explicit On

Namespace LicenseWS

    '''<summary>Proxy of the licence web service GsLicenseWs/LicenseRequest.asmx.</summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="LicenseRequestSoap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class LicenseRequest
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            ' The address is taken from application settings when the proxy is built, so a setting
            ' changed afterwards does not move an existing proxy.
            Me.Url = My.Settings.ElteLor_LicenseWS_LicenseRequest
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RequestLicense", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RequestLicense(ByVal feature As String, ByVal version As String, ByVal lockCode As String) As String
            ' Sends the three strings as one wrapped document-style SOAP call; a SOAP fault
            ' returned by the server is raised as an exception instead of a result.
            Dim results() As Object = Me.Invoke("RequestLicense", New Object() {feature, version, lockCode})
            ' The first response part holds the service's string answer.
            Return CType(results(0), String)
        End Function

    End Class

End Namespace
