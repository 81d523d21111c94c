' Stand-in for the activation web service, the maker's licence server, which can't be had here.
' It listens on this machine at http://localhost:8080/, the address that the setting
' Activation_net_calmezo_activation_AcenService names (or at the prefix given as its argument),
' and answers the SOAP 1.1 operations of AcenService. Being a licence server's stand-in, it always
' refuses: Status 1, no ActivationCode, and a Description made from the operation, the values sent
' and the user of the ServiceAuthHeader, if one came.
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Acen As XNamespace = "http://www.yoursite.com/acen"
    ReadOnly Operations As String() = {"AddWebLicense", "RemoveWebLicense", "ReactivateWebLicense", "TransferWebLicense",
        "GetWebLicense", "WebLicenseAlive", "RemoveLicense", "UpdateLicense", "AddLicense", "AddClient", "UpdateClient",
        "DeleteClient", "AddOrder", "UpdateOrder", "DeleteOrder"}

    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://localhost:8080/"))
        listener.Start()
        Console.WriteLine("Listening on " & listener.Prefixes.First())
        Do
            Dim context = listener.GetContext()
            Dim answer As XElement
            Try
                answer = Refusal(XDocument.Load(context.Request.InputStream))
            Catch ex As Exception
                context.Response.StatusCode = 500
                answer = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"), New XElement("faultstring", ex.Message))
            End Try
            Dim body = Encoding.UTF8.GetBytes(New XDocument(New XElement(Soap + "Envelope",
                New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", answer))).ToString())
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>The answer to one request: its operation's Result, refused.</summary>
    Function Refusal(request As XDocument) As XElement
        Dim invocation = request.Root.Element(Soap + "Body").Elements().First()
        Dim operation = invocation.Name.LocalName
        If invocation.Name.Namespace <> Acen OrElse Not Operations.Contains(operation) Then
            Throw New InvalidDataException("Unknown operation " & invocation.Name.ToString())
        End If
        Dim description = operation & " refused: " & String.Join(", ", invocation.Elements().Select(Function(e) e.Name.LocalName & "=" & e.Value))
        Dim header = request.Root.Element(Soap + "Header")?.Element(Acen + "ServiceAuthHeader")
        If header IsNot Nothing Then description &= " (user " & header.Element(Acen + "Username")?.Value & ")"
        description &= "."
        Return New XElement(Acen + (operation & "Response"),
            New XElement(Acen + (operation & "Result"),
                New XElement(Acen + "WebLicenseID", 0),
                New XElement(Acen + "OrderID", 0),
                New XElement(Acen + "Status", 1),
                New XElement(Acen + "Description", description)))
    End Function
End Module
