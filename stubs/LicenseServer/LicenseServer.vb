' Stand-in for the licence web service GsLicenseWs/LicenseRequest.asmx, a licence server that cannot be
' had here. It reads each SOAP RequestLicense call and always refuses it with a SOAP 1.1 Fault (HTTP 500)
' naming the feature and version it read. It never issues a licence.
Imports System.Net
Imports System.Security
Imports System.Text
Imports System.Xml

Module LicenseServer

    Sub Main()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:8731/GsLicenseWs/")
        listener.Start()
        Console.WriteLine("Licence server stand-in on http://localhost:8731/GsLicenseWs/: it refuses every request.")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim request As New XmlDocument()
            request.Load(context.Request.InputStream)
            Dim names As New XmlNamespaceManager(request.NameTable)
            names.AddNamespace("t", "http://tempuri.org/")
            Dim feature As String = request.SelectSingleNode("//t:RequestLicense/t:feature", names)?.InnerText
            Dim version As String = request.SelectSingleNode("//t:RequestLicense/t:version", names)?.InnerText
            Dim reason As String = SecurityElement.Escape($"Licence refused: feature {feature} version {version}")
            Dim body As Byte() = Encoding.UTF8.GetBytes(
                "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"">" &
                $"<soap:Body><soap:Fault><faultcode>soap:Server</faultcode><faultstring>{reason}</faultstring></soap:Fault></soap:Body></soap:Envelope>")
            context.Response.StatusCode = 500
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
