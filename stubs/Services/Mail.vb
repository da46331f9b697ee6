' Stand-in for the vendor's EmailService (/EmailService.asmx, namespace
' http://www.belvirio.com/belvirio/jigarosoftware/). SendEmail delivers each message into the
' mail folder as one .eml file (Date, From, To, Reply-To, Subject, X-Sender-IP when IncludeIP,
' then the body) and answers "Your message has been sent.".
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml

Public Module Mail

    Public Const MailNs As String = "http://www.belvirio.com/belvirio/jigarosoftware/"
    Public Const Sent As String = "Your message has been sent."

    ''' <summary>Absolute path of the mail folder, set by Main.</summary>
    Public Folder As String

    Private counter As Integer

    Public Function Answer(operation As XmlElement, remote As IPEndPoint) As String
        If operation.NamespaceURI <> MailNs OrElse operation.LocalName <> "SendEmail" Then
            Throw New SoapFaultException("soap:Client", "Unknown operation " & operation.LocalName & " in namespace " & operation.NamespaceURI & ".")
        End If
        Dim info = Child(operation, "Info", MailNs)
        If info Is Nothing Then Throw New SoapFaultException("soap:Client", "SendEmail needs Info.")
        Dim includeIP As Boolean
        Try
            includeIP = XmlConvert.ToBoolean(Text(operation, "IncludeIP", MailNs).Trim())
        Catch ex As FormatException
            Throw New SoapFaultException("soap:Client", "IncludeIP must be true or false.")
        End Try
        Dim recipient = Header(Text(info, "Recipient", MailNs))
        If recipient = "" Then Throw New SoapFaultException("soap:Client", "The message has no Recipient.")

        Dim eml As New StringBuilder()
        eml.Append("Date: ").Append(DateTime.UtcNow.ToString("r")).Append(vbCrLf)
        eml.Append("From: ").Append(Header(Text(info, "Sender", MailNs))).Append(vbCrLf)
        eml.Append("To: ").Append(recipient).Append(vbCrLf)
        eml.Append("Reply-To: ").Append(Header(Text(info, "ReplyTo", MailNs))).Append(vbCrLf)
        eml.Append("Subject: ").Append(Header(Text(info, "Subject", MailNs))).Append(vbCrLf)
        If includeIP AndAlso remote IsNot Nothing Then
            Dim address = remote.Address
            If address.IsIPv4MappedToIPv6 Then address = address.MapToIPv4()
            eml.Append("X-Sender-IP: ").Append(address.ToString()).Append(vbCrLf)
        End If
        eml.Append("MIME-Version: 1.0").Append(vbCrLf)
        eml.Append("Content-Type: text/plain; charset=utf-8").Append(vbCrLf)
        eml.Append(vbCrLf)
        ' XML turns the body's line ends into LF; a mail file uses CRLF.
        eml.Append(Text(info, "Body", MailNs).Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, vbCrLf))
        Deliver(eml.ToString())
        Return Envelope("SendEmail", MailNs, Sub(w) w.WriteString(Sent))
    End Function

    ''' <summary>Header values keep to one line.</summary>
    Private Function Header(value As String) As String
        Return value.Replace(vbCr, " ").Replace(vbLf, " ").Trim()
    End Function

    ''' <summary>Writes a new file named by time stamp and counter; never overwrites one.</summary>
    Private Sub Deliver(message As String)
        Dim bytes = New UTF8Encoding(False).GetBytes(message)
        Do
            Dim name = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Interlocked.Increment(counter).ToString("D4") & ".eml"
            Try
                Using stream As New FileStream(Path.Combine(Folder, name), FileMode.CreateNew, FileAccess.Write)
                    stream.Write(bytes, 0, bytes.Length)
                End Using
                Console.WriteLine("Mail delivered: " & name)
                Return
            Catch ex As IOException When File.Exists(Path.Combine(Folder, name))
            End Try
        Loop
    End Sub
End Module
