' Stand-in for the vendor's web services: the licence service FB3007 (/FB3007.asmx) and its
' EmailService (/EmailService.asmx). One HttpListener on 127.0.0.1 answers the SOAP 1.1
' requests that the program's proxies (com.belvirio.www.FB3006, com.belvirio.Email.EmailService)
' send. This file holds the listener and the SOAP envelope handling.
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml

''' <summary>A request that cannot be served; it is answered with a SOAP Fault.</summary>
Public Class SoapFaultException
    Inherits Exception
    Public ReadOnly Property FaultCode As String
    Public Sub New(faultCode As String, message As String)
        MyBase.New(message)
        Me.FaultCode = faultCode
    End Sub
End Class

Public Module Program

    Public Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Function Main(args As String()) As Integer
        Dim portText = If(ConfigurationManager.AppSettings("Port"), "8731")
        Dim port As Integer
        If Not Integer.TryParse(portText, port) OrElse port < 1 OrElse port > 65535 Then
            Console.Error.WriteLine("Bad Port setting: " & portText)
            Return 2
        End If
        Dim folder = If(ConfigurationManager.AppSettings("MailFolder"), "mail")
        If folder.Trim() = "" Then folder = "mail"
        Mail.Folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder)
        Directory.CreateDirectory(Mail.Folder)

        Dim prefix = "http://127.0.0.1:" & port & "/"
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Listening on " & prefix)
        Console.Out.Flush()
        Do
            Dim context = listener.GetContext()
            ThreadPool.QueueUserWorkItem(Sub(state) Serve(context))
        Loop
    End Function

    Private Sub Serve(context As HttpListenerContext)
        Dim response = context.Response
        Try
            Dim path = context.Request.Url.AbsolutePath
            Dim isLicence = String.Equals(path, "/FB3007.asmx", StringComparison.OrdinalIgnoreCase)
            Dim isMail = String.Equals(path, "/EmailService.asmx", StringComparison.OrdinalIgnoreCase)
            If Not isLicence AndAlso Not isMail Then
                response.StatusCode = 404
                Return
            End If
            Dim status = 200
            Dim answer As String
            Try
                If context.Request.HttpMethod <> "POST" Then
                    Throw New SoapFaultException("soap:Client", "Only SOAP 1.1 POST requests are served here.")
                End If
                Dim operation = ReadOperation(context.Request)
                If isLicence Then
                    answer = Licence.Answer(operation)
                Else
                    answer = Mail.Answer(operation, context.Request.RemoteEndPoint)
                End If
            Catch ex As SoapFaultException
                status = 500
                answer = Fault(ex.FaultCode, ex.Message)
            Catch ex As Exception
                status = 500
                answer = Fault("soap:Server", ex.Message)
            End Try
            Dim bytes = New UTF8Encoding(False).GetBytes(answer)
            response.StatusCode = status
            response.ContentType = "text/xml; charset=utf-8"
            response.ContentLength64 = bytes.Length
            response.OutputStream.Write(bytes, 0, bytes.Length)
        Catch ex As Exception
            Console.Error.WriteLine("Request failed: " & ex.Message)
        Finally
            Try
                response.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Parses the envelope and returns the operation element (the first child of soap:Body).
    ''' When a SOAPAction header is sent it must name that same element.
    ''' </summary>
    Private Function ReadOperation(request As HttpListenerRequest) As XmlElement
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        Dim settings As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing}
        Try
            Using reader = XmlReader.Create(request.InputStream, settings)
                doc.Load(reader)
            End Using
        Catch ex As XmlException
            Throw New SoapFaultException("soap:Client", "The request is not well-formed XML: " & ex.Message)
        End Try
        Dim envelope = doc.DocumentElement
        If envelope Is Nothing OrElse envelope.LocalName <> "Envelope" OrElse envelope.NamespaceURI <> SoapNs Then
            Throw New SoapFaultException("soap:VersionMismatch", "Expected a SOAP 1.1 Envelope.")
        End If
        Dim body = Child(envelope, "Body", SoapNs)
        Dim operation = If(body Is Nothing, Nothing, FirstElement(body))
        If operation Is Nothing Then
            Throw New SoapFaultException("soap:Client", "The SOAP Body holds no operation.")
        End If
        Dim action = request.Headers("SOAPAction")
        If action IsNot Nothing Then
            action = action.Trim().Trim(""""c)
            If action <> "" AndAlso action <> operation.NamespaceURI & operation.LocalName Then
                Throw New SoapFaultException("soap:Client", "SOAPAction " & action & " does not match the body element " & operation.LocalName & ".")
            End If
        End If
        Return operation
    End Function

    Public Function FirstElement(parent As XmlNode) As XmlElement
        For Each node As XmlNode In parent.ChildNodes
            If TypeOf node Is XmlElement Then Return DirectCast(node, XmlElement)
        Next
        Return Nothing
    End Function

    Public Function Child(parent As XmlNode, name As String, ns As String) As XmlElement
        For Each node As XmlNode In parent.ChildNodes
            If TypeOf node Is XmlElement AndAlso node.LocalName = name AndAlso node.NamespaceURI = ns Then
                Return DirectCast(node, XmlElement)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The text of a child element, or "" when it is absent (a Nothing string).</summary>
    Public Function Text(parent As XmlNode, name As String, ns As String) As String
        Dim e = Child(parent, name, ns)
        Return If(e Is Nothing, "", e.InnerText)
    End Function

    ''' <summary>
    ''' Builds an envelope whose body is [operation]Response holding [operation]Result; write
    ''' fills the result element.
    ''' </summary>
    Public Function Envelope(operation As String, ns As String, write As Action(Of XmlWriter)) As String
        Return Build(Sub(w)
                         w.WriteStartElement(operation & "Response", ns)
                         w.WriteStartElement(operation & "Result", ns)
                         write(w)
                         w.WriteEndElement()
                         w.WriteEndElement()
                     End Sub)
    End Function

    Private Function Fault(code As String, message As String) As String
        Return Build(Sub(w)
                         w.WriteStartElement("soap", "Fault", SoapNs)
                         w.WriteElementString("faultcode", code)
                         w.WriteElementString("faultstring", message)
                         w.WriteEndElement()
                     End Sub)
    End Function

    Private Function Build(writeBody As Action(Of XmlWriter)) As String
        Dim sb As New StringBuilder()
        Using w = XmlWriter.Create(New StringWriterUtf8(sb), New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            w.WriteStartElement("soap", "Body", SoapNs)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndDocument()
        End Using
        Return sb.ToString()
    End Function

    ''' <summary>A StringWriter that makes the XML declaration say utf-8 (the bytes sent).</summary>
    Private Class StringWriterUtf8
        Inherits StringWriter
        Public Sub New(sb As StringBuilder)
            MyBase.New(sb)
        End Sub
        Public Overrides ReadOnly Property Encoding As Encoding
            Get
                Return Encoding.UTF8
            End Get
        End Property
    End Class
End Module
