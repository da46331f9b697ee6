Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.belvirio.Email
    
    ''' <summary>
    ''' Client for one remote operation, SendEmail, callable either blocking or asynchronously. The
    ''' binding namespace here matches the namespace in the SOAP attribute on SendEmail and in the
    ''' XML type of EmailInfo, so a change on the service side must be made in all three places
    ''' together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="EmailServiceSoap", [Namespace]:="http://www.belvirio.com/belvirio/jigarosoftware/")>  _
    Public Class EmailService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Stays Nothing until the first SendEmailAsync call fills it, and is then reused for every
        ''' later asynchronous call on this instance.
        ''' </summary>
        Private SendEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice must no longer follow Url changes.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The address comes from application settings each time an instance is created.
            Me.Url = Global.Fibonacci.My.MySettings.Default.Fibonacci_com_belvirio_www_EmailService
            ' A local address starts with default credentials, but the flag stays False so a later
            ' Url change can still clear them. Any other address is marked explicit, so the Url
            ' setter never changes its credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property rather than overriding it, so code holding this object
        ''' as a SoapHttpClientProtocol sets the base Url directly and skips the credential check
        ''' below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when moving from a local address to a
                ' remote one, and only if no caller has set them explicitly. It writes
                ' MyBase.UseDefaultCredentials, so the explicit flag stays false and a later
                ' switch back to a local address does not turn them on again.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once a caller sets this, Url changes no longer alter the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named SendEmailCompletedEvent, which
        ''' OnSendEmailOperationCompleted tests before raising it.
        ''' </summary>
        Public Event SendEmailCompleted As SendEmailCompletedEventHandler
        
        ''' <summary>
        ''' With the Wrapped and Literal settings, the request body is a SendEmail element in the
        ''' request namespace whose children are named Info and IncludeIP after the parameters, so
        ''' renaming a parameter changes the XML sent. The first string becomes the SOAPAction
        ''' header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.belvirio.com/belvirio/jigarosoftware/SendEmail", RequestNamespace:="http://www.belvirio.com/belvirio/jigarosoftware/", ResponseNamespace:="http://www.belvirio.com/belvirio/jigarosoftware/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEmail(ByVal Info As EmailInfo, ByVal IncludeIP As Boolean) As String
            ' Blocks until the reply arrives. Faults and transport errors are thrown here, and
            ' results(0) holds the service's string reply.
            Dim results() As Object = Me.Invoke("SendEmail", New Object() {Info, IncludeIP})
            ' A reply that carries no return element leaves results(0) as Nothing, and the caller
            ' then receives Nothing rather than an error.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as the userState, so handlers of SendEmailCompleted see Nothing in
        ''' e.UserState for calls started this way.
        ''' </summary>
        Public Overloads Sub SendEmailAsync(ByVal Info As EmailInfo, ByVal IncludeIP As Boolean)
            Me.SendEmailAsync(Info, IncludeIP, Nothing)
        End Sub
        
        Public Overloads Sub SendEmailAsync(ByVal Info As EmailInfo, ByVal IncludeIP As Boolean, ByVal userState As Object)
            ' One callback delegate is created on first use and shared by every later asynchronous
            ' call.
            If (Me.SendEmailOperationCompleted Is Nothing) Then
                Me.SendEmailOperationCompleted = AddressOf Me.OnSendEmailOperationCompleted
            End If
            ' Returns at once. Pass the same userState to CancelAsync to cancel this call.
            Me.InvokeAsync("SendEmail", New Object() {Info, IncludeIP}, Me.SendEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes. The cast relies on the base class always
        ''' passing an InvokeCompletedEventArgs as arg.
        ''' </summary>
        Private Sub OnSendEmailOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result and any error are dropped silently.
            If (Not (Me.SendEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The callback is posted to the context captured when SendEmailAsync was called. A
                ' call made from the Windows Forms UI thread therefore raises this event on that
                ' thread.
                RaiseEvent SendEmailCompleted(Me, New SendEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Local means the host is "localhost" (any letter case) and the port is 1024 or higher.
        ''' Port 8080 on localhost counts; the default port 80 does not. Nothing or an empty string
        ''' gives False, but a relative or malformed URL makes the Uri constructor throw.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request payload for SendEmail. XmlSerializer writes each public read/write property as a
    ''' child element named after the property, in the namespace given here, so renaming a property
    ''' changes the XML the service receives. Nothing is validated: any property may be Nothing, and
    ''' a Nothing string is left out of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.belvirio.com/belvirio/jigarosoftware/")>  _
    Public Class EmailInfo
        
        ''' <summary>
        ''' Backing fields are plain storage. XmlSerializer goes through the public properties,
        ''' while SerializableAttribute makes binary serialization use these fields.
        ''' </summary>
        Private subjectField As String
        
        Private senderField As String
        
        Private recipientField As String
        
        Private replyToField As String
        
        Private bodyField As String
        
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        Public Property Sender() As String
            Get
                Return Me.senderField
            End Get
            Set
                Me.senderField = value
            End Set
        End Property
        
        Public Property Recipient() As String
            Get
                Return Me.recipientField
            End Get
            Set
                Me.recipientField = value
            End Set
        End Property
        
        Public Property ReplyTo() As String
            Get
                Return Me.replyToField
            End Get
            Set
                Me.replyToField = value
            End Set
        End Property
        
        Public Property Body() As String
            Get
                Return Me.bodyField
            End Get
            Set
                Me.bodyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of one SendEmailAsync call to SendEmailCompleted handlers, so that
    ''' Error, Cancelled and UserState are available beside the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The same array that InvokeCompletedEventArgs.Results held. Result reads element 0 only
        ''' after the error and cancellation checks have passed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly can build these arguments from a finished call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result rethrows the call's error, or throws if the call was cancelled.
                ' Handlers should check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Reached only when the call succeeded. A reply with no return element still
                ' yields Nothing here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace

Namespace com.belvirio.www
    
    ''' <summary>
    ''' Client for two remote operations, GetSites and UpgradeUser. Both send the same three strings
    ''' and return an FB3007Users, and they differ only in the operation name and SOAPAction.
    ''' Credential and Url handling follow the same rules as EmailService.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FB3006Soap", [Namespace]:="http://www.belvirio.com/belvirio/jigarosoftware/FIB/")>  _
    Public Class FB3006
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation keeps its own cached callback, so a finished GetSites call is routed only
        ''' to GetSitesCompleted and never to UpgradeUserCompleted.
        ''' </summary>
        Private GetSitesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Created on the first UpgradeUserAsync call and reused after that, just like the GetSites
        ''' callback.
        ''' </summary>
        Private UpgradeUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays False only while the credentials were turned on by the constructor for a local
        ''' address. Both the UseDefaultCredentials setter and the constructor's non-local branch
        ''' set it to True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url setter means the local-to-remote credential check
            ' runs even here, before the credentials have been decided.
            Me.Url = Global.Fibonacci.My.MySettings.Default.Fibonacci_com_belvirio_www_FB3006
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter also sets the explicit flag to True, which is why the next
                ' line must put it back to False. Without that line a later move to a remote
                ' address would keep default credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Same caveat as in EmailService: a caller holding this object through a base-class
        ''' reference bypasses this setter and the credential check in it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: moving from localhost on port 8080 to a remote host clears the
                ' credentials the constructor set. Moving from localhost 8080 to localhost 9090
                ' changes nothing, because the new address is still local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored only after the credential decision, because that decision
                ' compares the old address in MyBase.Url with the new value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this at any time, even to the value it already has, pins the credentials so that
        ''' later Url changes leave them alone.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetSitesCompleted As GetSitesCompletedEventHandler
        
        Public Event UpgradeUserCompleted As UpgradeUserCompletedEventHandler
        
        ''' <summary>
        ''' The request is a GetSites element in the FIB namespace with PID, HDSN and Version
        ''' children named after these parameters. Blocks the calling thread until the reply
        ''' arrives, and faults are thrown from here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.belvirio.com/belvirio/jigarosoftware/FIB/GetSites", RequestNamespace:="http://www.belvirio.com/belvirio/jigarosoftware/FIB/", ResponseNamespace:="http://www.belvirio.com/belvirio/jigarosoftware/FIB/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSites(ByVal PID As String, ByVal HDSN As String, ByVal Version As String) As FB3007Users
            ' The string must match the name of this method, because the base class looks up the
            ' SOAP attribute on the method with that name. The array order must follow the
            ' parameter order.
            Dim results() As Object = Me.Invoke("GetSites", New Object() {PID, HDSN, Version})
            ' An absent return element gives Nothing, so callers must check for it before reading
            ' fields.
            Return CType(results(0),FB3007Users)
        End Function
        
        ''' <summary>
        ''' Starts the call with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub GetSitesAsync(ByVal PID As String, ByVal HDSN As String, ByVal Version As String)
            Me.GetSitesAsync(PID, HDSN, Version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The reply arrives through GetSitesCompleted, posted to the
        ''' synchronization context current at this call.
        ''' </summary>
        Public Overloads Sub GetSitesAsync(ByVal PID As String, ByVal HDSN As String, ByVal Version As String, ByVal userState As Object)
            If (Me.GetSitesOperationCompleted Is Nothing) Then
                Me.GetSitesOperationCompleted = AddressOf Me.OnGetSitesOperationCompleted
            End If
            Me.InvokeAsync("GetSites", New Object() {PID, HDSN, Version}, Me.GetSitesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When no handler is attached, the reply and any error of this call are discarded.
        ''' </summary>
        Private Sub OnGetSitesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSitesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments read only element 0 of Results, as a FB3007Users exposed
                ' through CurrentUser.
                RaiseEvent GetSitesCompleted(Me, New GetSitesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as GetSites: identical parameters and return type, with a different operation
        ''' name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.belvirio.com/belvirio/jigarosoftware/FIB/UpgradeUser", RequestNamespace:="http://www.belvirio.com/belvirio/jigarosoftware/FIB/", ResponseNamespace:="http://www.belvirio.com/belvirio/jigarosoftware/FIB/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpgradeUser(ByVal PID As String, ByVal HDSN As String, ByVal Version As String) As FB3007Users
            ' The name passed here must stay equal to the method name UpgradeUser, or the base
            ' class cannot find the SOAP attribute.
            Dim results() As Object = Me.Invoke("UpgradeUser", New Object() {PID, HDSN, Version})
            Return CType(results(0),FB3007Users)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub UpgradeUserAsync(ByVal PID As String, ByVal HDSN As String, ByVal Version As String)
            Me.UpgradeUserAsync(PID, HDSN, Version, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is cached on first use, and completion is reported through
        ''' UpgradeUserCompleted.
        ''' </summary>
        Public Overloads Sub UpgradeUserAsync(ByVal PID As String, ByVal HDSN As String, ByVal Version As String, ByVal userState As Object)
            If (Me.UpgradeUserOperationCompleted Is Nothing) Then
                Me.UpgradeUserOperationCompleted = AddressOf Me.OnUpgradeUserOperationCompleted
            End If
            Me.InvokeAsync("UpgradeUser", New Object() {PID, HDSN, Version}, Me.UpgradeUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a handler on UpgradeUserCompleted, a failure of an asynchronous UpgradeUser call
        ''' goes unnoticed.
        ''' </summary>
        Private Sub OnUpgradeUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpgradeUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpgradeUserCompleted(Me, New UpgradeUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Examples: localhost on port 443 is not local because 443 is below 1024, and a loopback
        ''' IP address on port 8080 is not local either, because only the host name localhost is
        ''' compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Reply type shared by GetSites and UpgradeUser. XmlSerializer maps each public property to an
    ''' element of the same name in the FIB namespace, so the property names must keep matching what
    ''' the service sends. Any reference-typed property may be Nothing when the reply leaves it out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.belvirio.com/belvirio/jigarosoftware/FIB/")>  _
    Public Class FB3007Users
        
        Private hDSNField As String
        
        Private cLKField As String
        
        Private pIDField As String
        
        Private versionField As String
        
        ''' <summary>
        ''' Kept as text, so callers must parse it and handle values that are not numbers.
        ''' </summary>
        Private daysLeftField As String
        
        ''' <summary>
        ''' Date cannot be Nothing, so a reply without this element leaves it at the default Date
        ''' value.
        ''' </summary>
        Private datePurchasedField As Date
        
        Private msgField As String
        
        ''' <summary>
        ''' May be Nothing when the reply has no Sites element, so callers should test it before
        ''' reading its tables.
        ''' </summary>
        Private sitesField As System.Data.DataSet
        
        Private adTimerIntervalField As String
        
        ''' <summary>
        ''' Like the other string properties, this one is copied from the reply as text, with no
        ''' checking.
        ''' </summary>
        Public Property HDSN() As String
            Get
                Return Me.hDSNField
            End Get
            Set
                Me.hDSNField = value
            End Set
        End Property
        
        Public Property CLK() As String
            Get
                Return Me.cLKField
            End Get
            Set
                Me.cLKField = value
            End Set
        End Property
        
        Public Property PID() As String
            Get
                Return Me.pIDField
            End Get
            Set
                Me.pIDField = value
            End Set
        End Property
        
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        Public Property DaysLeft() As String
            Get
                Return Me.daysLeftField
            End Get
            Set
                Me.daysLeftField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Compare against the default Date value to tell a missing purchase date from a real one.
        ''' </summary>
        Public Property DatePurchased() As Date
            Get
                Return Me.datePurchasedField
            End Get
            Set
                Me.datePurchasedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text from the service, passed through unchanged.
        ''' </summary>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as a DataSet, so its schema and rows travel together in the XML.
        ''' </summary>
        Public Property Sites() As System.Data.DataSet
            Get
                Return Me.sitesField
            End Get
            Set
                Me.sitesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also text, with the same parsing rule as DaysLeft.
        ''' </summary>
        Public Property AdTimerInterval() As String
            Get
                Return Me.adTimerIntervalField
            End Get
            Set
                Me.adTimerIntervalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a FB3007Users reply and follows the same rules as the other completion arguments:
    ''' Result throws on error or cancellation and may return Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NewUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Takes the Results array and status of a finished call, and the base class stores the
        ''' error, cancellation flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this property rethrows a stored error, so handlers should test Error first.
        ''' </summary>
        Public ReadOnly Property Result() As FB3007Users
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FB3007Users)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSitesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array kept here is read only by CurrentUser, after the base-class checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This call returns the same user type as the other calls, under the name CurrentUser.
        ''' </summary>
        Public ReadOnly Property CurrentUser() As FB3007Users
            Get
                Me.RaiseExceptionIfNecessary
                ' A reply without a return element makes CurrentUser return Nothing, even though
                ' Error is also Nothing.
                Return CType(Me.results(0),FB3007Users)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpgradeUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the Results array of a finished UpgradeUser call for the Result property.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws when the call failed or was cancelled, and otherwise returns element 0, which may
        ''' be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As FB3007Users
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FB3007Users)
            End Get
        End Property
    End Class
End Namespace

Namespace com.belvirio.Email
    
    ''' <summary>
    ''' Handler signature for SendEmailCompleted. The sender is the EmailService instance that
    ''' started the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub SendEmailCompletedEventHandler(ByVal sender As Object, ByVal e As SendEmailCompletedEventArgs)
End Namespace

Namespace com.belvirio.www
    
    ''' <summary>
    ''' Handler signature for GetSitesCompleted. The sender is the FB3006 instance, and
    ''' e.CurrentUser holds the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub GetSitesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSitesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature taking NewUserCompletedEventArgs, whose Result property yields a
    ''' FB3007Users.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub NewUserCompletedEventHandler(ByVal sender As Object, ByVal e As NewUserCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for UpgradeUserCompleted. The sender is the FB3006 instance, and e.Result
    ''' holds the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub UpgradeUserCompletedEventHandler(ByVal sender As Object, ByVal e As UpgradeUserCompletedEventArgs)
End Namespace
