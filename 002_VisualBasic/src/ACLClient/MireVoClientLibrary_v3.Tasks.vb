' Acts as the client side of a SOAP web service for task records, document data and electronic
' documents, turning each local call into a document/literal wrapped request and each reply back
' into typed values. Each operation is a blocking function built on Invoke, plus an asynchronous
' pair built on InvokeAsync in which the shorter overload only forwards a Nothing user state. On
' the asynchronous path, a completion delegate is created once per operation and kept in a class
' field. When the request finishes, that delegate re-raises the base class result as an
' operation-specific Completed event. Every request carries the API key, user and password as its
' first three arguments. Option Strict Off lets the casts below narrow Object results at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ACLClient
    
    Partial Public Class MireVoClientLibrary_v3
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub validateAccountByLoginAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strLogin As String, ByVal strPass As String, ByVal arrStrPerInfo() As Object, ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call and stored in a
            ' field, so every later call on this proxy reuses the same delegate. A Nothing field
            ' only means no asynchronous call has been made yet.
            If (Me.validateAccountByLoginOperationCompleted Is Nothing) Then
                ' The base class runs this handler when the request ends, on the synchronization
                ' context captured when InvokeAsync was called, such as a UI thread.
                Me.validateAccountByLoginOperationCompleted = AddressOf Me.OnvalidateAccountByLoginOperationCompleted
            End If
            ' InvokeAsync matches the name to the client method carrying the SOAP attribute and
            ' serializes the array against that method's parameter list, so order and count must
            ' agree with it. arrStrPerInfo travels as a single element holding the whole array.
            ' The base class tracks pending calls by userState, which is also the key CancelAsync
            ' uses, so overlapping calls need distinct state objects.
            Me.InvokeAsync("validateAccountByLogin", New Object() {strApiKey, strApiUser, strApiPassword, strLogin, strPass, arrStrPerInfo}, Me.validateAccountByLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion object once the request ends, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnvalidateAccountByLoginOperationCompleted(ByVal arg As Object)
            ' validateAccountByLoginCompletedEvent is the hidden backing field Visual Basic
            ' creates for the validateAccountByLoginCompleted event. Checking it skips building
            ' event arguments when no handler is attached, so with no handler the outcome is
            ' dropped.
            If (Not (Me.validateAccountByLoginCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs. Its Results is the same array the blocking call would
                ' return, with the return value at index 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so a handler should look
                ' at Error and Cancelled before using the results. The caller's userState comes
                ' back here to tell overlapping calls apart.
                RaiseEvent validateAccountByLoginCompleted(Me, New validateAccountByLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getDocData", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDocData(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intType As Integer, ByRef strResult As String, ByVal strPKReg As String, ByVal strPKVersion As String, ByVal intTop As Integer, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strGroupBy As String, ByVal strWhereAdc As String, ByVal intPageSize As Integer, ByVal intPageNumber As Integer) As Boolean
            ' Invoke sends the request and blocks until the reply arrives; a SOAP fault surfaces
            ' as a thrown exception, not as a False result. Because strResult is ByRef, its
            ' current value is sent in the request as well as read back from the reply.
            Dim results() As Object = Me.Invoke("getDocData", New Object() {strApiKey, strApiUser, strApiPassword, intType, strResult, strPKReg, strPKVersion, intTop, strWhere, strOrderBy, strGroupBy, strWhereAdc, intPageSize, intPageNumber})
            ' With wrapped parameters, the reply array holds the return value first and then each
            ' ByRef value in parameter order. strResult is the only ByRef one, so it sits at index
            ' 1. For a reply of True with text "abc", results is {True, "abc"} and strResult
            ' becomes "abc".
            strResult = CType(results(1),String)
            ' The Object is narrowed to Boolean at run time; if the element is Nothing, CType
            ' yields False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDocDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intType As Integer, ByVal strResult As String, ByVal strPKReg As String, ByVal strPKVersion As String, ByVal intTop As Integer, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strGroupBy As String, ByVal strWhereAdc As String, ByVal intPageSize As Integer, ByVal intPageNumber As Integer)
            ' Forwards with Nothing as userState, so handlers get Nothing back as UserState and
            ' cannot tell calls made through this overload apart.
            Me.getDocDataAsync(strApiKey, strApiUser, strApiPassword, intType, strResult, strPKReg, strPKVersion, intTop, strWhere, strOrderBy, strGroupBy, strWhereAdc, intPageSize, intPageNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDocDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intType As Integer, ByVal strResult As String, ByVal strPKReg As String, ByVal strPKVersion As String, ByVal intTop As Integer, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strGroupBy As String, ByVal strWhereAdc As String, ByVal intPageSize As Integer, ByVal intPageNumber As Integer, ByVal userState As Object)
            ' Lazy set-up of the getDocData callback. The field belongs to this proxy instance, so
            ' one delegate serves every getDocData request made on it.
            If (Me.getDocDataOperationCompleted Is Nothing) Then
                Me.getDocDataOperationCompleted = AddressOf Me.OngetDocDataOperationCompleted
            End If
            ' strResult is passed by value here, so the reply value is never written back to the
            ' caller's variable. It reaches getDocDataCompleted only through the Results array, at
            ' index 1 as in the blocking call.
            Me.InvokeAsync("getDocData", New Object() {strApiKey, strApiUser, strApiPassword, intType, strResult, strPKReg, strPKVersion, intTop, strWhere, strOrderBy, strGroupBy, strWhereAdc, intPageSize, intPageNumber}, Me.getDocDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the finished request to getDocDataCompleted. The full Results array is handed
        ''' on, so the Boolean at index 0 and strResult at index 1 are both inside what the handler
        ''' receives.
        ''' </summary>
        Private Sub OngetDocDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.getDocDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDocDataCompleted(Me, New getDocDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setTask", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setTask(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKType As String, ByVal strPKPers As String, ByVal strSubject As String, ByVal strDescrip As String, ByVal strStatus As String, ByVal intPriority As Integer, ByVal strPKUsrFrom As String, ByVal strPKUsrTo As String, ByVal strPKProcess As String, ByVal strDateIni As String, ByVal strDateDue As String, ByVal strPKExpedient As String, ByVal strPKRef As String) As String
            ' Seventeen arguments are sent in parameter order: the three credentials, task keys,
            ' subject, description and status, the Integer intPriority, the two user keys, the
            ' process key, two date strings and the last two keys. Dates travel as strings, so
            ' their format is whatever the caller passes; nothing is parsed here.
            Dim results() As Object = Me.Invoke("setTask", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strPKType, strPKPers, strSubject, strDescrip, strStatus, intPriority, strPKUsrFrom, strPKUsrTo, strPKProcess, strDateIni, strDateDue, strPKExpedient, strPKRef})
            ' setTask has no ByRef parameters, so the reply array holds only the returned string
            ' at index 0; a Nothing reply stays Nothing after CType.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setTaskAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKType As String, ByVal strPKPers As String, ByVal strSubject As String, ByVal strDescrip As String, ByVal strStatus As String, ByVal intPriority As Integer, ByVal strPKUsrFrom As String, ByVal strPKUsrTo As String, ByVal strPKProcess As String, ByVal strDateIni As String, ByVal strDateDue As String, ByVal strPKExpedient As String, ByVal strPKRef As String)
            ' Shorter overload: adds Nothing as userState and defers everything else to the
            ' overload below.
            Me.setTaskAsync(strApiKey, strApiUser, strApiPassword, strPKTask, strPKType, strPKPers, strSubject, strDescrip, strStatus, intPriority, strPKUsrFrom, strPKUsrTo, strPKProcess, strDateIni, strDateDue, strPKExpedient, strPKRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setTaskAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKType As String, ByVal strPKPers As String, ByVal strSubject As String, ByVal strDescrip As String, ByVal strStatus As String, ByVal intPriority As Integer, ByVal strPKUsrFrom As String, ByVal strPKUsrTo As String, ByVal strPKProcess As String, ByVal strDateIni As String, ByVal strDateDue As String, ByVal strPKExpedient As String, ByVal strPKRef As String, ByVal userState As Object)
            ' Created once, then reused by every setTaskAsync call on this proxy.
            If (Me.setTaskOperationCompleted Is Nothing) Then
                Me.setTaskOperationCompleted = AddressOf Me.OnsetTaskOperationCompleted
            End If
            ' The order here must stay identical to setTask's parameter list above, because the
            ' request is serialized against that signature. Adding or moving a parameter in one
            ' place but not the other would put values under the wrong elements.
            Me.InvokeAsync("setTask", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strPKType, strPKPers, strSubject, strDescrip, strStatus, intPriority, strPKUsrFrom, strPKUsrTo, strPKProcess, strDateIni, strDateDue, strPKExpedient, strPKRef}, Me.setTaskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises setTaskCompleted with the string result still inside the Results array at index
        ''' 0.
        ''' </summary>
        Private Sub OnsetTaskOperationCompleted(ByVal arg As Object)
            If (Not (Me.setTaskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setTaskCompleted(Me, New setTaskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getTask", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTask(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef dsDataResult As System.Data.DataSet, ByVal intTop As Integer, ByVal strWhereDraft As String, ByVal strWhereProc As String, ByVal strOrderBy As String) As String
            ' dsDataResult is ByRef, so the caller's DataSet (or Nothing) is serialized into the
            ' request and later replaced by the reply. intTop and the three filter strings go out
            ' exactly as given.
            Dim results() As Object = Me.Invoke("getTask", New Object() {strApiKey, strApiUser, strApiPassword, dsDataResult, intTop, strWhereDraft, strWhereProc, strOrderBy})
            ' The reply DataSet sits at index 1, after the returned string. The caller's variable
            ' is overwritten with it, so a DataSet passed in is replaced, not filled.
            dsDataResult = CType(results(1),System.Data.DataSet)
            ' The returned string comes from index 0, ahead of the DataSet.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getTaskAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsDataResult As System.Data.DataSet, ByVal intTop As Integer, ByVal strWhereDraft As String, ByVal strWhereProc As String, ByVal strOrderBy As String)
            ' Forwards with Nothing as userState. dsDataResult is ByVal on this path, so the reply
            ' DataSet only reaches code through the getTaskCompleted event.
            Me.getTaskAsync(strApiKey, strApiUser, strApiPassword, dsDataResult, intTop, strWhereDraft, strWhereProc, strOrderBy, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTaskAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsDataResult As System.Data.DataSet, ByVal intTop As Integer, ByVal strWhereDraft As String, ByVal strWhereProc As String, ByVal strOrderBy As String, ByVal userState As Object)
            ' One callback per proxy for getTask, made on first use.
            If (Me.getTaskOperationCompleted Is Nothing) Then
                Me.getTaskOperationCompleted = AddressOf Me.OngetTaskOperationCompleted
            End If
            ' The outgoing dsDataResult is still serialized into the request, even though the
            ' reply's copy is not written back to the caller.
            Me.InvokeAsync("getTask", New Object() {strApiKey, strApiUser, strApiPassword, dsDataResult, intTop, strWhereDraft, strWhereProc, strOrderBy}, Me.getTaskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the finished getTask request to getTaskCompleted. The returned string and
        ''' DataSet are at indexes 0 and 1 of the Results passed along.
        ''' </summary>
        Private Sub OngetTaskOperationCompleted(ByVal arg As Object)
            If (Not (Me.getTaskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTaskCompleted(Me, New getTaskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getTaskCustomFieldValue", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTaskCustomFieldValue(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef dsDataResult As System.Data.DataSet, ByVal strPKTask As String, ByVal strPKCustomField As String) As String
            ' Same reply shape as getTask: the string result at index 0 and the DataSet at index
            ' 1. strPKTask and strPKCustomField are sent after the DataSet, in parameter order.
            Dim results() As Object = Me.Invoke("getTaskCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, dsDataResult, strPKTask, strPKCustomField})
            ' The caller's DataSet reference is replaced by the one from the reply, which may be
            ' Nothing.
            dsDataResult = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getTaskCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsDataResult As System.Data.DataSet, ByVal strPKTask As String, ByVal strPKCustomField As String)
            ' Adds a Nothing userState and hands off to the full overload.
            Me.getTaskCustomFieldValueAsync(strApiKey, strApiUser, strApiPassword, dsDataResult, strPKTask, strPKCustomField, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTaskCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsDataResult As System.Data.DataSet, ByVal strPKTask As String, ByVal strPKCustomField As String, ByVal userState As Object)
            If (Me.getTaskCustomFieldValueOperationCompleted Is Nothing) Then
                Me.getTaskCustomFieldValueOperationCompleted = AddressOf Me.OngetTaskCustomFieldValueOperationCompleted
            End If
            ' dsDataResult is sent by value on this path. The reply DataSet arrives only in the
            ' Results carried by getTaskCustomFieldValueCompleted.
            Me.InvokeAsync("getTaskCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, dsDataResult, strPKTask, strPKCustomField}, Me.getTaskCustomFieldValueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getTaskCustomFieldValueCompleted only when a handler is attached; with none, the
        ''' finished call's result is discarded.
        ''' </summary>
        Private Sub OngetTaskCustomFieldValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.getTaskCustomFieldValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTaskCustomFieldValueCompleted(Me, New getTaskCustomFieldValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getTaskCustomFieldValueXML", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTaskCustomFieldValueXML(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKCustomField As String) As String
            ' Unlike getTaskCustomFieldValue, no DataSet travels either way. The single string at
            ' index 0 is the whole result.
            Dim results() As Object = Me.Invoke("getTaskCustomFieldValueXML", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strPKCustomField})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getTaskCustomFieldValueXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKCustomField As String)
            ' Forwards with Nothing as userState.
            Me.getTaskCustomFieldValueXMLAsync(strApiKey, strApiUser, strApiPassword, strPKTask, strPKCustomField, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTaskCustomFieldValueXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKCustomField As String, ByVal userState As Object)
            If (Me.getTaskCustomFieldValueXMLOperationCompleted Is Nothing) Then
                Me.getTaskCustomFieldValueXMLOperationCompleted = AddressOf Me.OngetTaskCustomFieldValueXMLOperationCompleted
            End If
            ' Five arguments, in the same order as the parameters of getTaskCustomFieldValueXML.
            Me.InvokeAsync("getTaskCustomFieldValueXML", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strPKCustomField}, Me.getTaskCustomFieldValueXMLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the completion to getTaskCustomFieldValueXMLCompleted with the string result at
        ''' index 0 of Results.
        ''' </summary>
        Private Sub OngetTaskCustomFieldValueXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.getTaskCustomFieldValueXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTaskCustomFieldValueXMLCompleted(Me, New getTaskCustomFieldValueXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setTaskContactRelated", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setTaskContactRelated(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKPers As String, ByVal intAction As Integer) As String
            ' intAction is passed through as a plain Integer. No range is checked before sending;
            ' its allowed values are decided by the service.
            Dim results() As Object = Me.Invoke("setTaskContactRelated", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strPKPers, intAction})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setTaskContactRelatedAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKPers As String, ByVal intAction As Integer)
            ' Forwards with Nothing as userState.
            Me.setTaskContactRelatedAsync(strApiKey, strApiUser, strApiPassword, strPKTask, strPKPers, intAction, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setTaskContactRelatedAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strPKPers As String, ByVal intAction As Integer, ByVal userState As Object)
            ' Callback for setTaskContactRelated, created once and then reused.
            If (Me.setTaskContactRelatedOperationCompleted Is Nothing) Then
                Me.setTaskContactRelatedOperationCompleted = AddressOf Me.OnsetTaskContactRelatedOperationCompleted
            End If
            ' Same six values, in the same order as the blocking setTaskContactRelated.
            Me.InvokeAsync("setTaskContactRelated", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strPKPers, intAction}, Me.setTaskContactRelatedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the string result at index 0 to setTaskContactRelatedCompleted handlers, if any
        ''' are attached.
        ''' </summary>
        Private Sub OnsetTaskContactRelatedOperationCompleted(ByVal arg As Object)
            If (Not (Me.setTaskContactRelatedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setTaskContactRelatedCompleted(Me, New setTaskContactRelatedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setTaskNotify", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setTaskNotify(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String) As String
            ' The smallest request here: the credentials plus one task key, answered by a single
            ' string.
            Dim results() As Object = Me.Invoke("setTaskNotify", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setTaskNotifyAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String)
            ' Forwards with Nothing as userState.
            Me.setTaskNotifyAsync(strApiKey, strApiUser, strApiPassword, strPKTask, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setTaskNotifyAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal userState As Object)
            If (Me.setTaskNotifyOperationCompleted Is Nothing) Then
                Me.setTaskNotifyOperationCompleted = AddressOf Me.OnsetTaskNotifyOperationCompleted
            End If
            ' Argument order mirrors setTaskNotify: credentials first, then strPKTask.
            Me.InvokeAsync("setTaskNotify", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask}, Me.setTaskNotifyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises setTaskNotifyCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnsetTaskNotifyOperationCompleted(ByVal arg As Object)
            If (Not (Me.setTaskNotifyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setTaskNotifyCompleted(Me, New setTaskNotifyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setTaskCustomFieldValue", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setTaskCustomFieldValue(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strFieldPK As String, ByVal strValue As String) As String
            ' strFieldPK and strValue are both strings, so a value of any other type must be
            ' converted to text by the caller before it is sent.
            Dim results() As Object = Me.Invoke("setTaskCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strFieldPK, strValue})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setTaskCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strFieldPK As String, ByVal strValue As String)
            ' Forwards with Nothing as userState.
            Me.setTaskCustomFieldValueAsync(strApiKey, strApiUser, strApiPassword, strPKTask, strFieldPK, strValue, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setTaskCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKTask As String, ByVal strFieldPK As String, ByVal strValue As String, ByVal userState As Object)
            If (Me.setTaskCustomFieldValueOperationCompleted Is Nothing) Then
                Me.setTaskCustomFieldValueOperationCompleted = AddressOf Me.OnsetTaskCustomFieldValueOperationCompleted
            End If
            ' The six values are serialized against setTaskCustomFieldValue's signature, so they
            ' must stay in its order.
            Me.InvokeAsync("setTaskCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, strPKTask, strFieldPK, strValue}, Me.setTaskCustomFieldValueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the string reply at index 0 on to setTaskCustomFieldValueCompleted.
        ''' </summary>
        Private Sub OnsetTaskCustomFieldValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.setTaskCustomFieldValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setTaskCustomFieldValueCompleted(Me, New setTaskCustomFieldValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIDocCompactProcess_AS", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setEDIDocCompactProcess_AS(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strConsecutiveID As String, ByVal intSituation As Integer, ByVal strReceiverID As String, ByVal strReceiverAddressID As String, ByVal strPaymentMethods As String, ByVal strCode As String, ByVal strDetail As String, ByVal decAmount As Decimal, ByVal strComent As String, ByVal intPDFDecimals As Integer, ByVal strAditional As String, ByVal strInfoRefTypeDoc As String, ByVal strInfoRefNo As String, ByVal strInfoRefDatetime As String, ByVal strInfoRefID As String, ByVal strInfoRefReason As String, ByVal blnSandbox As Boolean) As String
            ' Twenty arguments go out in parameter order. They mix strings with the Integer
            ' intSituation, the Decimal decAmount, the Integer intPDFDecimals and the Boolean
            ' blnSandbox. Each keeps its own type in the request, and decAmount is not rounded or
            ' formatted here.
            Dim results() As Object = Me.Invoke("setEDIDocCompactProcess_AS", New Object() {strApiKey, strApiUser, strApiPassword, strConsecutiveID, intSituation, strReceiverID, strReceiverAddressID, strPaymentMethods, strCode, strDetail, decAmount, strComent, intPDFDecimals, strAditional, strInfoRefTypeDoc, strInfoRefNo, strInfoRefDatetime, strInfoRefID, strInfoRefReason, blnSandbox})
            ' No ByRef parameters, so only the returned string at index 0 is read.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setEDIDocCompactProcess_ASAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strConsecutiveID As String, ByVal intSituation As Integer, ByVal strReceiverID As String, ByVal strReceiverAddressID As String, ByVal strPaymentMethods As String, ByVal strCode As String, ByVal strDetail As String, ByVal decAmount As Decimal, ByVal strComent As String, ByVal intPDFDecimals As Integer, ByVal strAditional As String, ByVal strInfoRefTypeDoc As String, ByVal strInfoRefNo As String, ByVal strInfoRefDatetime As String, ByVal strInfoRefID As String, ByVal strInfoRefReason As String, ByVal blnSandbox As Boolean)
            ' Forwards all twenty values plus Nothing as userState.
            Me.setEDIDocCompactProcess_ASAsync(strApiKey, strApiUser, strApiPassword, strConsecutiveID, intSituation, strReceiverID, strReceiverAddressID, strPaymentMethods, strCode, strDetail, decAmount, strComent, intPDFDecimals, strAditional, strInfoRefTypeDoc, strInfoRefNo, strInfoRefDatetime, strInfoRefID, strInfoRefReason, blnSandbox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setEDIDocCompactProcess_ASAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strConsecutiveID As String, ByVal intSituation As Integer, ByVal strReceiverID As String, ByVal strReceiverAddressID As String, ByVal strPaymentMethods As String, ByVal strCode As String, ByVal strDetail As String, ByVal decAmount As Decimal, ByVal strComent As String, ByVal intPDFDecimals As Integer, ByVal strAditional As String, ByVal strInfoRefTypeDoc As String, ByVal strInfoRefNo As String, ByVal strInfoRefDatetime As String, ByVal strInfoRefID As String, ByVal strInfoRefReason As String, ByVal blnSandbox As Boolean, ByVal userState As Object)
            ' Callback for setEDIDocCompactProcess_AS, created on first use and then shared.
            If (Me.setEDIDocCompactProcess_ASOperationCompleted Is Nothing) Then
                Me.setEDIDocCompactProcess_ASOperationCompleted = AddressOf Me.OnsetEDIDocCompactProcess_ASOperationCompleted
            End If
            ' The array must match setEDIDocCompactProcess_AS position by position. Swapping two
            ' String arguments would raise no error but would send each value under the other's
            ' element.
            Me.InvokeAsync("setEDIDocCompactProcess_AS", New Object() {strApiKey, strApiUser, strApiPassword, strConsecutiveID, intSituation, strReceiverID, strReceiverAddressID, strPaymentMethods, strCode, strDetail, decAmount, strComent, intPDFDecimals, strAditional, strInfoRefTypeDoc, strInfoRefNo, strInfoRefDatetime, strInfoRefID, strInfoRefReason, blnSandbox}, Me.setEDIDocCompactProcess_ASOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the string result at index 0 to setEDIDocCompactProcess_ASCompleted handlers.
        ''' </summary>
        Private Sub OnsetEDIDocCompactProcess_ASOperationCompleted(ByVal arg As Object)
            If (Not (Me.setEDIDocCompactProcess_ASCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setEDIDocCompactProcess_ASCompleted(Me, New setEDIDocCompactProcess_ASCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIDocHeader", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setEDIDocHeader(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocumentID As String, ByVal strConsecutiveID As String, ByVal intSituation As Integer, ByVal strReceiverID As String, ByVal strReceiverAddressID As String, ByVal strDatetime As String, ByVal strCurrencyID As String, ByVal strSaleConditionID As String, ByVal strCreditTerm As String, ByVal strPaymentMethods As String, ByVal decTotalNoTaxed As Decimal, ByVal decTotalTaxed As Decimal, ByVal decTotalServTaxed As Decimal, ByVal decTotalServNoTaxed As Decimal, ByVal decTotalProdsTaxed As Decimal, ByVal decTotalProdsNoTaxed As Decimal, ByVal decTotalDiscounts As Decimal, ByVal decTotalTax As Decimal, ByVal decTotalSale As Decimal, ByVal decTotalSaleNet As Decimal, ByVal decTotalDoc As Decimal, ByVal strInfoRefTypeDoc As String, ByVal strInfoRefNo As String, ByVal strInfoRefDatetime As String, ByVal strInfoRefID As String, ByVal strInfoRefReason As String, ByVal strComent As String, ByVal strSaler As String, ByVal strBuyOrder As String, ByVal strSaleOrder As String, ByVal intPDFDecimals As Integer, ByVal strAditional As String) As String
            ' Thirty-six arguments are sent: the credentials, intAction, document and receiver
            ' identifiers, date and payment strings, eleven Decimal totals from decTotalNoTaxed to
            ' decTotalDoc, the reference fields, comment and order strings, then intPDFDecimals
            ' and strAditional. Each total is sent exactly as passed; nothing here adds them up or
            ' checks them against each other.
            Dim results() As Object = Me.Invoke("setEDIDocHeader", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocumentID, strConsecutiveID, intSituation, strReceiverID, strReceiverAddressID, strDatetime, strCurrencyID, strSaleConditionID, strCreditTerm, strPaymentMethods, decTotalNoTaxed, decTotalTaxed, decTotalServTaxed, decTotalServNoTaxed, decTotalProdsTaxed, decTotalProdsNoTaxed, decTotalDiscounts, decTotalTax, decTotalSale, decTotalSaleNet, decTotalDoc, strInfoRefTypeDoc, strInfoRefNo, strInfoRefDatetime, strInfoRefID, strInfoRefReason, strComent, strSaler, strBuyOrder, strSaleOrder, intPDFDecimals, strAditional})
            ' The single string reply at index 0 is the whole result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setEDIDocHeaderAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocumentID As String, ByVal strConsecutiveID As String, ByVal intSituation As Integer, ByVal strReceiverID As String, ByVal strReceiverAddressID As String, ByVal strDatetime As String, ByVal strCurrencyID As String, ByVal strSaleConditionID As String, ByVal strCreditTerm As String, ByVal strPaymentMethods As String, ByVal decTotalNoTaxed As Decimal, ByVal decTotalTaxed As Decimal, ByVal decTotalServTaxed As Decimal, ByVal decTotalServNoTaxed As Decimal, ByVal decTotalProdsTaxed As Decimal, ByVal decTotalProdsNoTaxed As Decimal, ByVal decTotalDiscounts As Decimal, ByVal decTotalTax As Decimal, ByVal decTotalSale As Decimal, ByVal decTotalSaleNet As Decimal, ByVal decTotalDoc As Decimal, ByVal strInfoRefTypeDoc As String, ByVal strInfoRefNo As String, ByVal strInfoRefDatetime As String, ByVal strInfoRefID As String, ByVal strInfoRefReason As String, ByVal strComent As String, ByVal strSaler As String, ByVal strBuyOrder As String, ByVal strSaleOrder As String, ByVal intPDFDecimals As Integer, ByVal strAditional As String)
            ' Forwards all thirty-six values, plus Nothing as userState, to the overload that also
            ' takes a user state.
            Me.setEDIDocHeaderAsync(strApiKey, strApiUser, strApiPassword, intAction, strDocumentID, strConsecutiveID, intSituation, strReceiverID, strReceiverAddressID, strDatetime, strCurrencyID, strSaleConditionID, strCreditTerm, strPaymentMethods, decTotalNoTaxed, decTotalTaxed, decTotalServTaxed, decTotalServNoTaxed, decTotalProdsTaxed, decTotalProdsNoTaxed, decTotalDiscounts, decTotalTax, decTotalSale, decTotalSaleNet, decTotalDoc, strInfoRefTypeDoc, strInfoRefNo, strInfoRefDatetime, strInfoRefID, strInfoRefReason, strComent, strSaler, strBuyOrder, strSaleOrder, intPDFDecimals, strAditional, Nothing)
        End Sub
        
    End Class
    
End Namespace
