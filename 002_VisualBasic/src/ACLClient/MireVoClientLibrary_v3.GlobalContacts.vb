' Wraps SOAP web-service operations for reading contacts as a string or a DataSet and for saving a
' contact. Each call passes the API key, user and password as its first three arguments. Each
' synchronous method hands its arguments to Invoke and casts the returned object array. Each
' asynchronous overload without a userState forwards to the overload that takes one, passing
' Nothing. That overload creates a completion delegate once and calls InvokeAsync, and the
' matching handler then turns the InvokeCompletedEventArgs into the operation's typed event
' arguments and raises its Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ACLClient
    
    Partial Public Class MireVoClientLibrary_v3
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event getTaskCustomFieldValueXMLCompleted As getTaskCustomFieldValueXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event setTaskContactRelatedCompleted As setTaskContactRelatedCompletedEventHandler
        
        '''<remarks/>
        Public Event setTaskNotifyCompleted As setTaskNotifyCompletedEventHandler
        
        '''<remarks/>
        Public Event setTaskCustomFieldValueCompleted As setTaskCustomFieldValueCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIDocCompactProcess_ASCompleted As setEDIDocCompactProcess_ASCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIDocHeaderCompleted As setEDIDocHeaderCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIDocDetailCompleted As setEDIDocDetailCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIDocDetailTaxCompleted As setEDIDocDetailTaxCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIDocDetailTaxExCompleted As setEDIDocDetailTaxExCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIGetXMLCompleted As setEDIGetXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDIGetXMLReceptionCompleted As setEDIGetXMLReceptionCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDISignXMLCompleted As setEDISignXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDISendSignedXMLCompleted As setEDISendSignedXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event getEDIXMLfromDORLAZACompleted As getEDIXMLfromDORLAZACompletedEventHandler
        
        '''<remarks/>
        Public Event getEDIXMLfromGPCompleted As getEDIXMLfromGPCompletedEventHandler
        
        '''<remarks/>
        Public Event setEDINotifyDocumentCompleted As setEDINotifyDocumentCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getGlobalContact", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getGlobalContact(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strWhere As String, ByVal strOrderBy As String) As String
            ' Invoke matches the array to the method's parameters by position, so the order here
            ' must stay the same as the signature. A SOAP fault from the server surfaces as an
            ' exception here rather than as a returned string.
            Dim results() As Object = Me.Invoke("getGlobalContact", New Object() {strApiKey, strApiUser, strApiPassword, strWhere, strOrderBy})
            ' Slot 0 of the result array is always the operation's return value, and a missing
            ' return comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getGlobalContactAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strWhere As String, ByVal strOrderBy As String)
            ' Callers that don't care which request finished use this overload, and their
            ' completion handler sees a UserState of Nothing.
            Me.getGlobalContactAsync(strApiKey, strApiUser, strApiPassword, strWhere, strOrderBy, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getGlobalContactAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strWhere As String, ByVal strOrderBy As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and kept on the instance, so
            ' later calls reuse it instead of allocating a new one each time.
            If (Me.getGlobalContactOperationCompleted Is Nothing) Then
                Me.getGlobalContactOperationCompleted = AddressOf Me.OngetGlobalContactOperationCompleted
            End If
            ' InvokeAsync returns at once. The delegate runs when the response, an error or a
            ' cancellation arrives, and userState is passed through so the handler can tell
            ' overlapping requests apart.
            Me.InvokeAsync("getGlobalContact", New Object() {strApiKey, strApiUser, strApiPassword, strWhere, strOrderBy}, Me.getGlobalContactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion callback given to InvokeAsync, and the only path from a finished
        ''' asynchronous call to the public event.
        ''' </summary>
        Private Sub OngetGlobalContactOperationCompleted(ByVal arg As Object)
            ' Testing the event's hidden backing field skips building the event arguments when no
            ' handler is attached.
            If (Not (Me.getGlobalContactCompletedEvent) Is Nothing) Then
                ' InvokeAsync always delivers its outcome as InvokeCompletedEventArgs, so this
                ' cast does not fail.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array, the error, the cancel flag and the caller's state are
                ' handed over unchanged.
                RaiseEvent getGlobalContactCompleted(Me, New getGlobalContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getGlobalContactDS", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getGlobalContactDS(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef dsData As System.Data.DataSet, ByVal strWhere As String, ByVal strOrderBy As String) As String
            ' dsData goes out as an in/out SOAP element, so the caller's current DataSet, or
            ' Nothing, is sent to the server along with the filter and sort strings.
            Dim results() As Object = Me.Invoke("getGlobalContactDS", New Object() {strApiKey, strApiUser, strApiPassword, dsData, strWhere, strOrderBy})
            ' Output parameters follow the return value in the results array, so slot 1 holds the
            ' DataSet sent back. The caller's variable is replaced, including with Nothing if none
            ' was returned.
            dsData = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getGlobalContactDSAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsData As System.Data.DataSet, ByVal strWhere As String, ByVal strOrderBy As String)
            ' This overload also passes Nothing as userState, leaving every other argument as
            ' given.
            Me.getGlobalContactDSAsync(strApiKey, strApiUser, strApiPassword, dsData, strWhere, strOrderBy, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getGlobalContactDSAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsData As System.Data.DataSet, ByVal strWhere As String, ByVal strOrderBy As String, ByVal userState As Object)
            If (Me.getGlobalContactDSOperationCompleted Is Nothing) Then
                Me.getGlobalContactDSOperationCompleted = AddressOf Me.OngetGlobalContactDSOperationCompleted
            End If
            ' Here dsData is passed ByVal, so the DataSet the server returns never reaches the
            ' caller's variable. It arrives only inside the completed event's results array.
            Me.InvokeAsync("getGlobalContactDS", New Object() {strApiKey, strApiUser, strApiPassword, dsData, strWhere, strOrderBy}, Me.getGlobalContactDSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This mirrors the string-returning callback, except that the typed arguments it builds
        ''' also carry the DataSet in slot 1 of the results.
        ''' </summary>
        Private Sub OngetGlobalContactDSOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the finished call's results are dropped without raising
            ' an event.
            If (Not (Me.getGlobalContactDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGlobalContactDSCompleted(Me, New getGlobalContactDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setContact", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setContact(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strName As String, ByVal strEmail As String, ByVal strPhone As String, ByVal strAddress As String, ByVal intBirthdayDay As Integer, ByVal intBirthdayMonth As Integer, ByVal intBirthdayYear As Integer, ByVal intInactive As Integer, ByVal strCategoryID As String, ByVal strAppID As String) As String
            ' All fourteen values are sent in signature order. Birthday day, month and year and
            ' the inactive flag travel as plain integers, and this client does no range check on
            ' any of them before sending.
            Dim results() As Object = Me.Invoke("setContact", New Object() {strApiKey, strApiUser, strApiPassword, strContactID, strName, strEmail, strPhone, strAddress, intBirthdayDay, intBirthdayMonth, intBirthdayYear, intInactive, strCategoryID, strAppID})
            ' The server's reply string is returned as-is, and this method does not interpret it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setContactAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strName As String, ByVal strEmail As String, ByVal strPhone As String, ByVal strAddress As String, ByVal intBirthdayDay As Integer, ByVal intBirthdayMonth As Integer, ByVal intBirthdayYear As Integer, ByVal intInactive As Integer, ByVal strCategoryID As String, ByVal strAppID As String)
            ' The call is forwarded with Nothing as userState and every contact field passed
            ' through unchanged.
            Me.setContactAsync(strApiKey, strApiUser, strApiPassword, strContactID, strName, strEmail, strPhone, strAddress, intBirthdayDay, intBirthdayMonth, intBirthdayYear, intInactive, strCategoryID, strAppID, Nothing)
        End Sub
        
    End Class
    
End Namespace
