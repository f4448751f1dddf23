' Client proxy for a remote SOAP service with five operations: send a message, record a contact
' exception, upload a byte buffer to a database or to a folder path, and read the server's date
' and time. Each operation has three parts. A blocking method sends its parameters through the
' base class Invoke and casts the reply element. Two async overloads start InvokeAsync with a
' completion callback that is created once and then reused. That callback wraps the completion
' data in an operation-specific event args class and raises the matching event. A flag records
' whether UseDefaultCredentials was set by the caller, so that moving Url away from localhost can
' turn off credentials the constructor enabled on its own.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MIREVOCloud
    
    ''' <summary>
    ''' The binding name and namespace here, and the SOAP action and namespaces on each operation,
    ''' must match what the service expects, or requests will not be routed to the right operation.
    ''' All five operations share one request and response namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MireVoClientLibraryCommunicator_v3Soap", [Namespace]:="http://melsara.com/")>  _
    Public Class MireVoClientLibraryCommunicator_v3
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The five callback fields, one per operation, stay Nothing until the first async call of
        ''' that operation and are reused after that, so repeated calls do not build new delegates.
        ''' </summary>
        Private setMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setContactExceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setUploadFileToDBOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setUploadFileToPathOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDateTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself enabled default credentials for a localhost
        ''' address; any assignment through the UseDefaultCredentials property sets it to true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings through the shadowing Url property; the
        ''' stored value starts empty, so that setter's local-to-remote check cannot fire here.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.VisualBasic.My.MySettings.Default.VisualBasic_MIREVOCloud_MireVoClientLibraryCommunicator_v3
            ' For a settings URL such as host localhost on port 8080, default credentials are
            ' switched on automatically; for a remote host or a port below 1024 they are left as
            ' the base class default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above, because the shadowing setter has just
                ' set the flag to true; resetting it marks the credentials as implicit so a later
                ' Url change can undo them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint, the credentials setting counts as explicit, so later
                ' Url changes never clear it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that switching from a localhost endpoint to any other endpoint
        ''' drops default credentials, but only when the constructor enabled them itself.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. For example, a proxy built for localhost on port
                ' 8080 and then pointed at a remote host loses its credentials. If the caller had
                ' assigned UseDefaultCredentials first, the flag is true and the setting is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly so the flag stays false and the change
                    ' is still treated as implicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only so that every assignment by a caller, true or false, is
        ''' recorded as explicit and survives later Url changes.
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
        
        ''' <summary>
        ''' These events fire only for the async overloads, and only when a handler is attached at
        ''' completion time; the blocking methods return their result directly and raise no event.
        ''' </summary>
        Public Event setMessageCompleted As setMessageCompletedEventHandler
        
        Public Event setContactExceptionCompleted As setContactExceptionCompletedEventHandler
        
        Public Event setUploadFileToDBCompleted As setUploadFileToDBCompletedEventHandler
        
        Public Event setUploadFileToPathCompleted As setUploadFileToPathCompletedEventHandler
        
        Public Event getDateTimeCompleted As getDateTimeCompletedEventHandler
        
        ''' <summary>
        ''' Wrapped document-literal call. On a SOAP fault, Invoke throws instead of returning, and
        ''' the string reply is the first element of the results array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setMessage", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setMessage(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strType As String, ByVal strSubType As String, ByVal strDatetime As String, ByVal strTo As String, ByVal strSubject As String, ByVal strMessage As String, ByVal intPriority As Integer, ByVal strContactID As String, ByVal strAttachFilesIDs As String, ByVal strCampaignID As String, ByVal strSMTPAccountID As String, ByVal strFromAppID As String, ByVal strTableRef As String, ByVal strRefID As String) As String
            ' The order of the values in this array must match the order of this method's
            ' parameters, because Invoke maps them by position to the serialized request elements;
            ' intPriority is sent as an integer and the rest as strings.
            Dim results() As Object = Me.Invoke("setMessage", New Object() {strApiKey, strApiUser, strApiPassword, strType, strSubType, strDatetime, strTo, strSubject, strMessage, intPriority, strContactID, strAttachFilesIDs, strCampaignID, strSMTPAccountID, strFromAppID, strTableRef, strRefID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state, so the completion event
        ''' cannot tell this call apart from other calls started the same way.
        ''' </summary>
        Public Overloads Sub setMessageAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strType As String, ByVal strSubType As String, ByVal strDatetime As String, ByVal strTo As String, ByVal strSubject As String, ByVal strMessage As String, ByVal intPriority As Integer, ByVal strContactID As String, ByVal strAttachFilesIDs As String, ByVal strCampaignID As String, ByVal strSMTPAccountID As String, ByVal strFromAppID As String, ByVal strTableRef As String, ByVal strRefID As String)
            Me.setMessageAsync(strApiKey, strApiUser, strApiPassword, strType, strSubType, strDatetime, strTo, strSubject, strMessage, intPriority, strContactID, strAttachFilesIDs, strCampaignID, strSMTPAccountID, strFromAppID, strTableRef, strRefID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState travels unchanged to the completion event args and is also the key that
        ''' CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub setMessageAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strType As String, ByVal strSubType As String, ByVal strDatetime As String, ByVal strTo As String, ByVal strSubject As String, ByVal strMessage As String, ByVal intPriority As Integer, ByVal strContactID As String, ByVal strAttachFilesIDs As String, ByVal strCampaignID As String, ByVal strSMTPAccountID As String, ByVal strFromAppID As String, ByVal strTableRef As String, ByVal strRefID As String, ByVal userState As Object)
            If (Me.setMessageOperationCompleted Is Nothing) Then
                Me.setMessageOperationCompleted = AddressOf Me.OnsetMessageOperationCompleted
            End If
            ' Returns at once; the reply, error or cancellation arrives later through the cached
            ' callback.
            Me.InvokeAsync("setMessage", New Object() {strApiKey, strApiUser, strApiPassword, strType, strSubType, strDatetime, strTo, strSubject, strMessage, intPriority, strContactID, strAttachFilesIDs, strCampaignID, strSMTPAccountID, strFromAppID, strTableRef, strRefID}, Me.setMessageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class completion data as a plain Object. It converts it to the invoke
        ''' result type and copies results, error, cancelled flag and user state into the typed args
        ''' before raising the event.
        ''' </summary>
        Private Sub OnsetMessageOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completion data is dropped, including any error, so callers
            ' using the async form must attach a handler to learn the outcome.
            If (Not (Me.setMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setMessageCompleted(Me, New setMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' intAction and intForced are passed through as plain integers; this proxy sets no meaning
        ''' or range for them, so any value reaches the service unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setContactException", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setContactException(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strType As String, ByVal strValue As String, ByVal strReason As String, ByVal intForced As Integer) As String
            Dim results() As Object = Me.Invoke("setContactException", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strType, strValue, strReason, intForced})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub setContactExceptionAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strType As String, ByVal strValue As String, ByVal strReason As String, ByVal intForced As Integer)
            Me.setContactExceptionAsync(strApiKey, strApiUser, strApiPassword, intAction, strType, strValue, strReason, intForced, Nothing)
        End Sub
        
        Public Overloads Sub setContactExceptionAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strType As String, ByVal strValue As String, ByVal strReason As String, ByVal intForced As Integer, ByVal userState As Object)
            If (Me.setContactExceptionOperationCompleted Is Nothing) Then
                Me.setContactExceptionOperationCompleted = AddressOf Me.OnsetContactExceptionOperationCompleted
            End If
            Me.InvokeAsync("setContactException", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strType, strValue, strReason, intForced}, Me.setContactExceptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetContactExceptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.setContactExceptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setContactExceptionCompleted(Me, New setContactExceptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The buffer is serialized as a base64 element, so a 3,000-byte buffer adds about 4,000
        ''' characters to the request; lngOffset and intOverwrite are sent unchanged with it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setUploadFileToDB", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setUploadFileToDB(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer) As String
            Dim results() As Object = Me.Invoke("setUploadFileToDB", New Object() {strApiKey, strApiUser, strApiPassword, strFileName, bBuffer, lngOffset, intOverwrite})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same parameters as the blocking form, with a Nothing user state forwarded to the full
        ''' overload.
        ''' </summary>
        Public Overloads Sub setUploadFileToDBAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer)
            Me.setUploadFileToDBAsync(strApiKey, strApiUser, strApiPassword, strFileName, bBuffer, lngOffset, intOverwrite, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the other operations, the buffer array is only referenced here and serialized
        ''' later, so changing its contents before completion can change what is sent.
        ''' </summary>
        Public Overloads Sub setUploadFileToDBAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer, ByVal userState As Object)
            If (Me.setUploadFileToDBOperationCompleted Is Nothing) Then
                Me.setUploadFileToDBOperationCompleted = AddressOf Me.OnsetUploadFileToDBOperationCompleted
            End If
            Me.InvokeAsync("setUploadFileToDB", New Object() {strApiKey, strApiUser, strApiPassword, strFileName, bBuffer, lngOffset, intOverwrite}, Me.setUploadFileToDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetUploadFileToDBOperationCompleted(ByVal arg As Object)
            If (Not (Me.setUploadFileToDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setUploadFileToDBCompleted(Me, New setUploadFileToDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' strToVirtualFolder is ByRef: its value is sent in the request and then replaced with the
        ''' value the service returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setUploadFileToPath", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setUploadFileToPath(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strToVirtualFolder As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer) As String
            Dim results() As Object = Me.Invoke("setUploadFileToPath", New Object() {strApiKey, strApiUser, strApiPassword, strToVirtualFolder, strFileName, bBuffer, lngOffset, intOverwrite})
            ' The second reply element is the returned folder value; it overwrites the caller's
            ' variable before the main string result is returned.
            strToVirtualFolder = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' In the async form the folder argument is ByVal; the value the service returns is read
        ''' from the strToVirtualFolder property of the completion event args instead.
        ''' </summary>
        Public Overloads Sub setUploadFileToPathAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strToVirtualFolder As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer)
            Me.setUploadFileToPathAsync(strApiKey, strApiUser, strApiPassword, strToVirtualFolder, strFileName, bBuffer, lngOffset, intOverwrite, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the same eight-element argument array as the blocking call, so the folder value
        ''' is sent the same way.
        ''' </summary>
        Public Overloads Sub setUploadFileToPathAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strToVirtualFolder As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer, ByVal userState As Object)
            If (Me.setUploadFileToPathOperationCompleted Is Nothing) Then
                Me.setUploadFileToPathOperationCompleted = AddressOf Me.OnsetUploadFileToPathOperationCompleted
            End If
            Me.InvokeAsync("setUploadFileToPath", New Object() {strApiKey, strApiUser, strApiPassword, strToVirtualFolder, strFileName, bBuffer, lngOffset, intOverwrite}, Me.setUploadFileToPathOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetUploadFileToPathOperationCompleted(ByVal arg As Object)
            If (Not (Me.setUploadFileToPathCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setUploadFileToPathCompleted(Me, New setUploadFileToPathCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation that takes no API key, user or password; just the format string is
        ''' sent, and the formatted server time comes back as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getDateTime", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDateTime(ByVal strFormat As String) As String
            Dim results() As Object = Me.Invoke("getDateTime", New Object() {strFormat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getDateTimeAsync(ByVal strFormat As String)
            Me.getDateTimeAsync(strFormat, Nothing)
        End Sub
        
        ''' <summary>
        ''' The format string is the only request value, paired with the cached completion callback
        ''' and the caller's user state.
        ''' </summary>
        Public Overloads Sub getDateTimeAsync(ByVal strFormat As String, ByVal userState As Object)
            If (Me.getDateTimeOperationCompleted Is Nothing) Then
                Me.getDateTimeOperationCompleted = AddressOf Me.OngetDateTimeOperationCompleted
            End If
            Me.InvokeAsync("getDateTime", New Object() {strFormat}, Me.getDateTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDateTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getDateTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDateTimeCompleted(Me, New getDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call whose user state matches. Its completion then reports
        ''' Cancelled, and reading Result from those event args throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns true only when the host name is exactly localhost, ignoring case, and the port
        ''' is 1024 or higher. Port 80 on localhost gives false, as does a numeric loopback address,
        ''' because only the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or the empty-string instance short-circuits to false before Uri parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw
            ' UriFormatException, so a bad URL reaching the constructor or the Url setter fails
            ' here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion data for setMessage. It keeps the raw results array from the invoke layer and
    ''' exposes the string reply through Result; the error, cancellation and user state are held by
    ''' the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend so only this assembly, in practice the proxy's completion handler, can build
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, before the results array is touched,
                ' since that array may hold no reply in those cases.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for setContactException, with the same rule as the other args: Result
    ''' rethrows a stored error or cancellation before reading the first reply element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setContactExceptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for setUploadFileToDB; its single string reply comes from the first element
    ''' of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setUploadFileToDBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for setUploadFileToPath. It has two reply values: the string result at index
    ''' 0 and the returned folder at index 1, matching the order the blocking method reads them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setUploadFileToPathCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Async counterpart of the ByRef folder parameter; it applies the same error and
        ''' cancellation check before reading the second reply element.
        ''' </summary>
        Public ReadOnly Property strToVirtualFolder() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for getDateTime; Result gives the server's formatted time, or throws if the
    ''' call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getDateTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array as given; the base constructor keeps the error, cancelled flag
        ''' and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a failed call rethrows the failure, so handlers should check
                ' Error or Cancelled before reading it.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
