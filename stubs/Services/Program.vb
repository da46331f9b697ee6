''' <summary>
''' Stand-in for the vendor's web services: the licence service FB3007 and its EmailService.
''' One HttpListener on 127.0.0.1 (port: the Port setting) answers the SOAP 1.1 requests of the
''' program's proxies, dispatching on the operation in the request's body. The licence service
''' always refuses: GetSites and UpgradeUser grant no days; GetSites also sends the Sites setting's
''' addresses as a DataSet, one row each. SendEmail writes each message into the
''' mail folder beside Services.exe, one file a message. Anything else is answered with a Fault.
''' </summary>
Module Program
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Dim MailFolder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mail")
    Dim Count As Integer

    Sub Main()
        IO.Directory.CreateDirectory(MailFolder)
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & ConfigurationManager.AppSettings("Port") & "/")
        Listener.Start()
        Console.WriteLine("Listening on " & Listener.Prefixes(0))
        Do
            Serve(Listener.GetContext)
        Loop
    End Sub

    Sub Serve(ByVal Context As HttpListenerContext)
        Dim Answer As String
        Try
            Dim Request As New XmlDocument
            Request.Load(Context.Request.InputStream)
            Dim Operation As XmlElement = Request.SelectSingleNode("/*[local-name()='Envelope']/*[local-name()='Body']/*")
            Dim Ns As String = Operation.NamespaceURI
            Dim Result As String
            Select Case Operation.LocalName
                Case "GetSites", "UpgradeUser"
                    Result = Element("HDSN", Ns, Value(Operation, "HDSN")) & Element("PID", Ns, Value(Operation, "PID")) & _
                             Element("DaysLeft", Ns, "0") & Element("Msg", Ns, "No usage days are available for this product ID.")
                    If Operation.LocalName = "GetSites" Then Result &= SitesElement(Ns)
                Case "SendEmail"
                    Deliver(Operation, Context.Request.RemoteEndPoint.Address.ToString)
                    Result = "Your message has been sent."
                Case Else
                    Throw New Exception("Unknown operation " & Operation.LocalName)
            End Select
            Answer = Element(Operation.LocalName & "Response", Ns, Element(Operation.LocalName & "Result", Ns, Result, False), False)
        Catch ex As Exception
            Context.Response.StatusCode = 500
            Answer = "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & Security.SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>"
        End Try
        Dim Bytes As Byte() = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapNs & """><soap:Body>" & Answer & "</soap:Body></soap:Envelope>")
        Context.Response.ContentType = "text/xml; charset=utf-8"
        Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
        Context.Response.Close()
    End Sub

    ''' <summary>
    ''' Writes the message of SendEmail's Info as one file: its headers, then the body.
    ''' </summary>
    Sub Deliver(ByVal Operation As XmlElement, ByVal Caller As String)
        Dim Info As XmlElement = Operation.SelectSingleNode("*[local-name()='Info']")
        Dim Message As String = "From: " & Value(Info, "Sender") & vbCrLf & "To: " & Value(Info, "Recipient") & vbCrLf & _
                                "Reply-To: " & Value(Info, "ReplyTo") & vbCrLf & "Subject: " & Value(Info, "Subject") & vbCrLf
        If Value(Operation, "IncludeIP") = "true" Then Message &= "X-Sender-IP: " & Caller & vbCrLf
        Count += 1
        IO.File.WriteAllText(IO.Path.Combine(MailFolder, Now.ToString("yyyyMMdd-HHmmss-fff-") & Count & ".eml"), Message & vbCrLf & Value(Info, "Body"))
    End Sub

    ''' <summary>
    ''' The Sites element as .NET serialises a DataSet into SOAP: its schema, then its rows as a diffgram.
    ''' </summary>
    Function SitesElement(ByVal Ns As String) As String
        Dim Table As New DataTable("Sites")
        Table.Columns.Add("SiteURL")
        For Each Address As String In ConfigurationManager.AppSettings("Sites").Split(" "c)
            Table.Rows.Add(Address)
        Next
        Dim Data As New DataSet
        Data.Tables.Add(Table)
        Dim Text As New IO.StringWriter
        Using Writer As XmlWriter = XmlWriter.Create(Text, New XmlWriterSettings With {.ConformanceLevel = ConformanceLevel.Fragment})
            Writer.WriteStartElement("Sites", Ns)
            CType(Data, Serialization.IXmlSerializable).WriteXml(Writer)
            Writer.WriteEndElement()
        End Using
        Return Text.ToString
    End Function

    Function Value(ByVal Parent As XmlElement, ByVal Name As String) As String
        Dim Node As XmlNode = Parent.SelectSingleNode("*[local-name()='" & Name & "']")
        If IsNothing(Node) Then Return "" Else Return Node.InnerText
    End Function

    Function Element(ByVal Name As String, ByVal Ns As String, ByVal Content As String, Optional ByVal Escape As Boolean = True) As String
        If Escape Then Content = Security.SecurityElement.Escape(Content)
        Return "<" & Name & " xmlns=""" & Ns & """>" & Content & "</" & Name & ">"
    End Function
End Module
