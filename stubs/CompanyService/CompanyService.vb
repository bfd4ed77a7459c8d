' Stand-in for the company web service that the installer's ws/prod proxy calls, which can't be
' reached from here. It answers the two SOAP 1.1 calls the installer makes: RequestAuthToken signs
' the caller in with a new token, and GetCompanyByECode, as a licence server's stand-in, refuses
' every product key. Any other call gets a SOAP fault.
Public Module CompanyService

    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Service As XNamespace = "https://careportal.example/"
    Private ReadOnly TokenType As XNamespace = "https://pritetia.de/"

    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "http://localhost:8731/")
        Start(prefix)
        Console.WriteLine($"Company web service stand-in listening on {prefix}")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Listens on prefix and answers each call on a background thread until the listener stops.
    ''' </summary>
    Public Function Start(prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener)) With {.IsBackground = True}
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(listener As HttpListener)
        While listener.IsListening
            Try
                Answer(listener.GetContext())
            Catch ex As Exception When Not listener.IsListening
                Return
            End Try
        End While
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim action = If(context.Request.Headers("SOAPAction"), "").Trim(""""c)
        Dim body As XElement
        Select Case action
            Case Service.NamespaceName & "RequestAuthToken"
                Dim request = XDocument.Load(context.Request.InputStream).Descendants(Service + "RequestAuthToken").First()
                body = New XElement(Service + "RequestAuthTokenResponse",
                    New XElement(Service + "RequestAuthTokenResult",
                        New XElement(TokenType + "Content", Guid.NewGuid()),
                        New XElement(TokenType + "ClientID", CStr(request.Element(Service + "_UserName"))),
                        New XElement(TokenType + "Created", DateTime.Now.ToString("s")),
                        New XElement(TokenType + "RequestIP", context.Request.RemoteEndPoint.Address.ToString())))
            Case Service.NamespaceName & "GetCompanyByECode"
                body = New XElement(Service + "GetCompanyByECodeResponse")
            Case Else
                context.Response.StatusCode = 500
                body = New XElement(Soap + "Fault",
                    New XElement("faultcode", "soap:Client"),
                    New XElement("faultstring", $"The stand-in does not serve the action '{action}'."))
        End Select
        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer As New IO.StreamWriter(context.Response.OutputStream, New Text.UTF8Encoding(False))
            Call New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", body))).Save(writer)
        End Using
    End Sub

End Module
