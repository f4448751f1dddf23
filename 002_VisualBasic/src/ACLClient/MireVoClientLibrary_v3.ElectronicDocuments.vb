' Wraps remote SOAP operations for electronic documents as methods on a client proxy, each sending
' its arguments to the service and returning the string the service replies with. Most operations
' come as four members: a blocking function built on Invoke, a short asynchronous overload that
' passes a null user state, a full asynchronous overload built on InvokeAsync, and a private
' callback that turns the completion into a typed event. The asynchronous path is caller, full
' overload, a lazily cached callback delegate, InvokeAsync, callback, then RaiseEvent with the
' result array, error, cancel flag and user state. The state these members share is the
' per-operation delegate fields and the event backing fields of the class.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ACLClient
Partial Public Class MireVoClientLibrary_v3
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub setEDIDocHeaderAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocumentID As String, ByVal strConsecutiveID As String, ByVal intSituation As Integer, ByVal strReceiverID As String, ByVal strReceiverAddressID As String, ByVal strDatetime As String, ByVal strCurrencyID As String, ByVal strSaleConditionID As String, ByVal strCreditTerm As String, ByVal strPaymentMethods As String, ByVal decTotalNoTaxed As Decimal, ByVal decTotalTaxed As Decimal, ByVal decTotalServTaxed As Decimal, ByVal decTotalServNoTaxed As Decimal, ByVal decTotalProdsTaxed As Decimal, ByVal decTotalProdsNoTaxed As Decimal, ByVal decTotalDiscounts As Decimal, ByVal decTotalTax As Decimal, ByVal decTotalSale As Decimal, ByVal decTotalSaleNet As Decimal, ByVal decTotalDoc As Decimal, ByVal strInfoRefTypeDoc As String, ByVal strInfoRefNo As String, ByVal strInfoRefDatetime As String, ByVal strInfoRefID As String, ByVal strInfoRefReason As String, ByVal strComent As String, ByVal strSaler As String, ByVal strBuyOrder As String, ByVal strSaleOrder As String, ByVal intPDFDecimals As Integer, ByVal strAditional As String, ByVal userState As Object)
        ' The callback delegate is created on the first asynchronous call and kept in the field,
        ' so every later call reuses that one delegate instead of building a new one.
        If (Me.setEDIDocHeaderOperationCompleted Is Nothing) Then
            ' AddressOf binds to this instance, so the completion runs here and raises this
            ' proxy's own event, not one on another proxy object.
            Me.setEDIDocHeaderOperationCompleted = AddressOf Me.OnsetEDIDocHeaderOperationCompleted
        End If
        ' InvokeAsync finds the operation by the name "setEDIDocHeader", so the string must match
        ' the SOAP-attributed method of that name, and these 36 values must follow its parameter
        ' order. The call returns at once while the request runs in the background. userState is
        ' not sent; it only comes back in the completion arguments. Nothing here checks that the
        ' decimal totals add up; each one is sent exactly as the caller supplied it.
        Me.InvokeAsync("setEDIDocHeader", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocumentID, strConsecutiveID, intSituation, strReceiverID, strReceiverAddressID, strDatetime, strCurrencyID, strSaleConditionID, strCreditTerm, strPaymentMethods, decTotalNoTaxed, decTotalTaxed, decTotalServTaxed, decTotalServNoTaxed, decTotalProdsTaxed, decTotalProdsNoTaxed, decTotalDiscounts, decTotalTax, decTotalSale, decTotalSaleNet, decTotalDoc, strInfoRefTypeDoc, strInfoRefNo, strInfoRefDatetime, strInfoRefID, strInfoRefReason, strComent, strSaler, strBuyOrder, strSaleOrder, intPDFDecimals, strAditional}, Me.setEDIDocHeaderOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once per asynchronous request when it ends, whether the call succeeded, threw or was
    ''' cancelled. arg is the completion object that InvokeAsync hands to the callback.
    ''' </summary>
    Private Sub OnsetEDIDocHeaderOperationCompleted(ByVal arg As Object)
        ' VB's hidden backing field for the event is Nothing while no handler is subscribed. In
        ' that case the reply is dropped and no event arguments are built.
        If (Not (Me.setEDIDocHeaderCompletedEvent) Is Nothing) Then
            ' InvokeAsync passes this callback an InvokeCompletedEventArgs, which carries the
            ' decoded result array, any exception, the cancel flag and the caller's user state.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array goes to the typed args object. On success the operation's
            ' string sits at index 0. When Error is set or Cancelled is true, handlers have to
            ' look at those members first, because the result array then holds no usable reply.
            RaiseEvent setEDIDocHeaderCompleted(Me, New setEDIDocHeaderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIDocDetail", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDIDocDetail(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocumentID As String, ByVal strDocDetailID As String, ByVal intLine As Integer, ByVal strCode As String, ByVal strDetail As String, ByVal dblPrice As Decimal, ByVal dblQuantity As Decimal, ByVal strMeasureID As String, ByVal dblAmount As Decimal, ByVal dblDiscount As Decimal, ByVal strDiscountDetail As String, ByVal dblSubTotal As Decimal, ByVal dblTotalLine As Decimal) As String
        ' Invoke blocks the calling thread until the reply arrives. An error response from the
        ' server comes out as a SoapException and a transport failure as a WebException, so in
        ' those cases no value is returned. The 17 values must match the parameter order above.
        Dim results() As Object = Me.Invoke("setEDIDocDetail", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocumentID, strDocDetailID, intLine, strCode, strDetail, dblPrice, dblQuantity, strMeasureID, dblAmount, dblDiscount, strDiscountDetail, dblSubTotal, dblTotalLine})
        ' Index 0 holds the operation's return value. This method has no ByRef parameters, so that
        ' is the only entry. For example, a reply whose result element holds a string comes back
        ' as results(0) and is returned unchanged.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDIDocDetailAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocumentID As String, ByVal strDocDetailID As String, ByVal intLine As Integer, ByVal strCode As String, ByVal strDetail As String, ByVal dblPrice As Decimal, ByVal dblQuantity As Decimal, ByVal strMeasureID As String, ByVal dblAmount As Decimal, ByVal dblDiscount As Decimal, ByVal strDiscountDetail As String, ByVal dblSubTotal As Decimal, ByVal dblTotalLine As Decimal)
        ' Forwards all 17 arguments with userState Nothing. The completion event then reports
        ' UserState as Nothing, so two of these calls running at once can't be told apart by it.
        Me.setEDIDocDetailAsync(strApiKey, strApiUser, strApiPassword, intAction, strDocumentID, strDocDetailID, intLine, strCode, strDetail, dblPrice, dblQuantity, strMeasureID, dblAmount, dblDiscount, strDiscountDetail, dblSubTotal, dblTotalLine, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDIDocDetailAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocumentID As String, ByVal strDocDetailID As String, ByVal intLine As Integer, ByVal strCode As String, ByVal strDetail As String, ByVal dblPrice As Decimal, ByVal dblQuantity As Decimal, ByVal strMeasureID As String, ByVal dblAmount As Decimal, ByVal dblDiscount As Decimal, ByVal strDiscountDetail As String, ByVal dblSubTotal As Decimal, ByVal dblTotalLine As Decimal, ByVal userState As Object)
        ' Same lazy caching as for the header operation. The field is checked on each call, but it
        ' is only assigned while it is still Nothing.
        If (Me.setEDIDocDetailOperationCompleted Is Nothing) Then
            Me.setEDIDocDetailOperationCompleted = AddressOf Me.OnsetEDIDocDetailOperationCompleted
        End If
        ' The name string and the argument order must match setEDIDocDetail above. If a parameter
        ' is added there but not here, the request is serialized against the wrong positions.
        Me.InvokeAsync("setEDIDocDetail", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocumentID, strDocDetailID, intLine, strCode, strDetail, dblPrice, dblQuantity, strMeasureID, dblAmount, dblDiscount, strDiscountDetail, dblSubTotal, dblTotalLine}, Me.setEDIDocDetailOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for detail-line requests. It does nothing unless a
    ''' setEDIDocDetailCompleted handler is attached.
    ''' </summary>
    Private Sub OnsetEDIDocDetailOperationCompleted(ByVal arg As Object)
        ' With no subscriber, the line result returned by the service is discarded.
        If (Not (Me.setEDIDocDetailCompletedEvent) Is Nothing) Then
            ' The cast assumes this method is only registered through InvokeAsync, which always
            ' supplies this argument type.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event is raised from this callback. Handlers receive the full result array along
            ' with any exception and the cancel flag.
            RaiseEvent setEDIDocDetailCompleted(Me, New setEDIDocDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIDocDetailTax", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDIDocDetailTax(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocDetailID As String, ByVal strDocDetailTaxID As String, ByVal strCode As String, ByVal dblRate As Decimal, ByVal dblAmount As Decimal) As String
        ' Sends nine values. The detail ID is passed as a plain string, and nothing in this method
        ' checks that it matches an ID used earlier with setEDIDocDetail.
        Dim results() As Object = Me.Invoke("setEDIDocDetailTax", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocDetailID, strDocDetailTaxID, strCode, dblRate, dblAmount})
        ' Returns the single string the service sends back for the tax row, taken from index 0 of
        ' the result array.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDIDocDetailTaxAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocDetailID As String, ByVal strDocDetailTaxID As String, ByVal strCode As String, ByVal dblRate As Decimal, ByVal dblAmount As Decimal)
        ' Short form that fills in Nothing as the user state and defers to the overload that
        ' starts the request.
        Me.setEDIDocDetailTaxAsync(strApiKey, strApiUser, strApiPassword, intAction, strDocDetailID, strDocDetailTaxID, strCode, dblRate, dblAmount, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDIDocDetailTaxAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocDetailID As String, ByVal strDocDetailTaxID As String, ByVal strCode As String, ByVal dblRate As Decimal, ByVal dblAmount As Decimal, ByVal userState As Object)
        ' The tax operation keeps its own delegate field, so its completions never go to the
        ' detail or header callbacks.
        If (Me.setEDIDocDetailTaxOperationCompleted Is Nothing) Then
            Me.setEDIDocDetailTaxOperationCompleted = AddressOf Me.OnsetEDIDocDetailTaxOperationCompleted
        End If
        ' Argument order mirrors setEDIDocDetailTax: credentials, action, detail ID, tax ID, code,
        ' rate, amount.
        Me.InvokeAsync("setEDIDocDetailTax", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocDetailID, strDocDetailTaxID, strCode, dblRate, dblAmount}, Me.setEDIDocDetailTaxOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds the typed tax completion event from the generic completion object.
    ''' </summary>
    Private Sub OnsetEDIDocDetailTaxOperationCompleted(ByVal arg As Object)
        ' Checks for subscribers first, so the cast and allocation are skipped when nobody
        ' listens.
        If (Not (Me.setEDIDocDetailTaxCompletedEvent) Is Nothing) Then
            ' Unpacks the completion object so its four members can be passed to the typed args
            ' constructor.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers get the result array together with Error and Cancelled, and need to check
            ' those before using the reply.
            RaiseEvent setEDIDocDetailTaxCompleted(Me, New setEDIDocDetailTaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIDocDetailTaxEx", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDIDocDetailTaxEx(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocDetailTaxID As String, ByVal strDocDetailTaxExID As String, ByVal strDocumentType As String, ByVal strDocumentNo As String, ByVal strTransmName As String, ByVal strDatetime As String, ByVal dblRate As Decimal, ByVal dblAmount As Decimal) As String
        ' Twelve values are sent in parameter order. strDatetime goes as the caller's text, with
        ' no parsing or formatting in this method.
        Dim results() As Object = Me.Invoke("setEDIDocDetailTaxEx", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocDetailTaxID, strDocDetailTaxExID, strDocumentType, strDocumentNo, strTransmName, strDatetime, dblRate, dblAmount})
        ' The cast to String yields Nothing if the decoded result is Nothing, so callers must
        ' allow for a null return.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDIDocDetailTaxExAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocDetailTaxID As String, ByVal strDocDetailTaxExID As String, ByVal strDocumentType As String, ByVal strDocumentNo As String, ByVal strTransmName As String, ByVal strDatetime As String, ByVal dblRate As Decimal, ByVal dblAmount As Decimal)
        ' Passes the twelve arguments through unchanged and adds a Nothing user state.
        Me.setEDIDocDetailTaxExAsync(strApiKey, strApiUser, strApiPassword, intAction, strDocDetailTaxID, strDocDetailTaxExID, strDocumentType, strDocumentNo, strTransmName, strDatetime, dblRate, dblAmount, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDIDocDetailTaxExAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal strDocDetailTaxID As String, ByVal strDocDetailTaxExID As String, ByVal strDocumentType As String, ByVal strDocumentNo As String, ByVal strTransmName As String, ByVal strDatetime As String, ByVal dblRate As Decimal, ByVal dblAmount As Decimal, ByVal userState As Object)
        ' Lazily binds the completion callback for this operation only, once per proxy instance.
        If (Me.setEDIDocDetailTaxExOperationCompleted Is Nothing) Then
            Me.setEDIDocDetailTaxExOperationCompleted = AddressOf Me.OnsetEDIDocDetailTaxExOperationCompleted
        End If
        ' The operation name string must match setEDIDocDetailTaxEx exactly, because InvokeAsync
        ' resolves the method by that name.
        Me.InvokeAsync("setEDIDocDetailTaxEx", New Object() {strApiKey, strApiUser, strApiPassword, intAction, strDocDetailTaxID, strDocDetailTaxExID, strDocumentType, strDocumentNo, strTransmName, strDatetime, dblRate, dblAmount}, Me.setEDIDocDetailTaxExOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion path for the tax-exemption style call. It mirrors the other callbacks but raises
    ''' setEDIDocDetailTaxExCompleted.
    ''' </summary>
    Private Sub OnsetEDIDocDetailTaxExOperationCompleted(ByVal arg As Object)
        ' The backing field test makes this a no-op when no handler is attached.
        If (Not (Me.setEDIDocDetailTaxExCompletedEvent) Is Nothing) Then
            ' arg arrives typed as Object because InvokeAsync passes it through a general callback
            ' signature, which is why the cast is needed.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps Results, Error, Cancelled and UserState into the operation-specific args type
            ' before raising the event.
            RaiseEvent setEDIDocDetailTaxExCompleted(Me, New setEDIDocDetailTaxExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIGetXML", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDIGetXML(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strCertificateID As String) As String
        ' Sends credentials, document ID and certificate ID, and blocks until the service returns
        ' its string. Any exception from Invoke propagates to the caller.
        Dim results() As Object = Me.Invoke("setEDIGetXML", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strCertificateID})
        ' Returns the first and only element of the decoded reply.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDIGetXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strCertificateID As String)
        ' Convenience overload for callers that don't need to correlate completions, so the user
        ' state is Nothing.
        Me.setEDIGetXMLAsync(strApiKey, strApiUser, strApiPassword, strDocumentID, strCertificateID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDIGetXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strCertificateID As String, ByVal userState As Object)
        ' A separate delegate field per operation keeps the XML request's completion from reaching
        ' another operation's event.
        If (Me.setEDIGetXMLOperationCompleted Is Nothing) Then
            Me.setEDIGetXMLOperationCompleted = AddressOf Me.OnsetEDIGetXMLOperationCompleted
        End If
        ' Five values are sent, in the same order as setEDIGetXML's parameters.
        Me.InvokeAsync("setEDIGetXML", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strCertificateID}, Me.setEDIGetXMLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises setEDIGetXMLCompleted when the background request ends, on success or failure alike.
    ''' </summary>
    Private Sub OnsetEDIGetXMLOperationCompleted(ByVal arg As Object)
        ' Returns without doing anything if no code has subscribed to the event.
        If (Not (Me.setEDIGetXMLCompletedEvent) Is Nothing) Then
            ' The completion object carries the reply array and status produced by the base
            ' protocol class.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args are built only here, so a handler sees exactly the state InvokeAsync
            ' recorded.
            RaiseEvent setEDIGetXMLCompleted(Me, New setEDIGetXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDIGetXMLReception", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDIGetXMLReception(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strDocumentKey As String, ByVal strConsecutiveID As String, ByVal strTransmitterID As String, ByVal strDatetime As String, ByVal decTotalTax As Decimal, ByVal decTotalDoc As Decimal, ByVal strReceptMsg As String, ByVal strCertificateID As String) As String
        ' Twelve values are sent in parameter order. decTotalTax and decTotalDoc go as the
        ' caller's decimals, and this method does not compare them with any stored document.
        Dim results() As Object = Me.Invoke("setEDIGetXMLReception", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strDocumentKey, strConsecutiveID, strTransmitterID, strDatetime, decTotalTax, decTotalDoc, strReceptMsg, strCertificateID})
        ' Returns the service's string from index 0 of the result array.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDIGetXMLReceptionAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strDocumentKey As String, ByVal strConsecutiveID As String, ByVal strTransmitterID As String, ByVal strDatetime As String, ByVal decTotalTax As Decimal, ByVal decTotalDoc As Decimal, ByVal strReceptMsg As String, ByVal strCertificateID As String)
        ' Forwards every argument and supplies Nothing for userState. The full overload is the
        ' only one that starts the request.
        Me.setEDIGetXMLReceptionAsync(strApiKey, strApiUser, strApiPassword, strDocumentID, strDocumentKey, strConsecutiveID, strTransmitterID, strDatetime, decTotalTax, decTotalDoc, strReceptMsg, strCertificateID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDIGetXMLReceptionAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strDocumentKey As String, ByVal strConsecutiveID As String, ByVal strTransmitterID As String, ByVal strDatetime As String, ByVal decTotalTax As Decimal, ByVal decTotalDoc As Decimal, ByVal strReceptMsg As String, ByVal strCertificateID As String, ByVal userState As Object)
        ' Binds the reception completion callback the first time; later calls see a non-null field
        ' and skip the assignment.
        If (Me.setEDIGetXMLReceptionOperationCompleted Is Nothing) Then
            Me.setEDIGetXMLReceptionOperationCompleted = AddressOf Me.OnsetEDIGetXMLReceptionOperationCompleted
        End If
        ' The parameter list and this array must stay aligned, because the values are matched to
        ' SOAP elements by position.
        Me.InvokeAsync("setEDIGetXMLReception", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strDocumentKey, strConsecutiveID, strTransmitterID, strDatetime, decTotalTax, decTotalDoc, strReceptMsg, strCertificateID}, Me.setEDIGetXMLReceptionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Delivers the outcome of the reception request to subscribers of
    ''' setEDIGetXMLReceptionCompleted.
    ''' </summary>
    Private Sub OnsetEDIGetXMLReceptionOperationCompleted(ByVal arg As Object)
        ' No subscribers means the completion is simply ignored.
        If (Not (Me.setEDIGetXMLReceptionCompletedEvent) Is Nothing) Then
            ' Recovers the typed completion object from the general callback argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the four completion members on unchanged to the typed event arguments.
            RaiseEvent setEDIGetXMLReceptionCompleted(Me, New setEDIGetXMLReceptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDISignXML", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDISignXML(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal strOwnerID As String, ByVal strCertificateID As String, ByVal strBase64XMLDocument As String) As String
        ' blnReception is sent as a Boolean element. strBase64XMLDocument goes into the request as
        ' the caller's text, so the caller must encode the document before calling, because this
        ' method does no encoding or checking.
        Dim results() As Object = Me.Invoke("setEDISignXML", New Object() {strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, strOwnerID, strCertificateID, strBase64XMLDocument})
        ' The signing reply is returned as the service sends it, with no decoding here.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDISignXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal strOwnerID As String, ByVal strCertificateID As String, ByVal strBase64XMLDocument As String)
        ' Adds a Nothing user state and forwards all eight arguments.
        Me.setEDISignXMLAsync(strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, strOwnerID, strCertificateID, strBase64XMLDocument, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDISignXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal strOwnerID As String, ByVal strCertificateID As String, ByVal strBase64XMLDocument As String, ByVal userState As Object)
        ' Caches the signing callback the first time, once per proxy instance.
        If (Me.setEDISignXMLOperationCompleted Is Nothing) Then
            Me.setEDISignXMLOperationCompleted = AddressOf Me.OnsetEDISignXMLOperationCompleted
        End If
        ' Eight values are sent, matching setEDISignXML's parameter order, with blnReception
        ' fourth.
        Me.InvokeAsync("setEDISignXML", New Object() {strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, strOwnerID, strCertificateID, strBase64XMLDocument}, Me.setEDISignXMLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises setEDISignXMLCompleted once the background signing request finishes.
    ''' </summary>
    Private Sub OnsetEDISignXMLOperationCompleted(ByVal arg As Object)
        ' Skips all work when the event has no handler.
        If (Not (Me.setEDISignXMLCompletedEvent) Is Nothing) Then
            ' The completion object supplies the reply array, exception, cancel flag and user
            ' state.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers should read Error before the result, since a failed request has no signed
            ' reply.
            RaiseEvent setEDISignXMLCompleted(Me, New setEDISignXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDISendSignedXML", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDISendSignedXML(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal strUTF8Base64XML As String, ByVal blnSandbox As Boolean) As String
        ' Both blnReception and blnSandbox are sent only as Boolean elements; this method does not
        ' choose an endpoint from them. The already encoded XML string goes unchanged.
        Dim results() As Object = Me.Invoke("setEDISendSignedXML", New Object() {strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, strUTF8Base64XML, blnSandbox})
        ' Returns the service's response string from index 0.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDISendSignedXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal strUTF8Base64XML As String, ByVal blnSandbox As Boolean)
        ' Supplies Nothing as user state so the full overload can start the send.
        Me.setEDISendSignedXMLAsync(strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, strUTF8Base64XML, blnSandbox, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDISendSignedXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal strUTF8Base64XML As String, ByVal blnSandbox As Boolean, ByVal userState As Object)
        ' Lazily creates the send callback delegate on the first asynchronous send.
        If (Me.setEDISendSignedXMLOperationCompleted Is Nothing) Then
            Me.setEDISendSignedXMLOperationCompleted = AddressOf Me.OnsetEDISendSignedXMLOperationCompleted
        End If
        ' Seven values are sent, in the same order as setEDISendSignedXML's parameters.
        Me.InvokeAsync("setEDISendSignedXML", New Object() {strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, strUTF8Base64XML, blnSandbox}, Me.setEDISendSignedXMLOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for asynchronous sends of signed XML.
    ''' </summary>
    Private Sub OnsetEDISendSignedXMLOperationCompleted(ByVal arg As Object)
        ' If nothing subscribes to setEDISendSignedXMLCompleted, the result is lost.
        If (Not (Me.setEDISendSignedXMLCompletedEvent) Is Nothing) Then
            ' The cast relies on the argument type that InvokeAsync supplies to callbacks.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the send event with the full completion state, including cancellation.
            RaiseEvent setEDISendSignedXMLCompleted(Me, New setEDISendSignedXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getEDIXMLfromDORLAZA", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getEDIXMLfromDORLAZA(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal blnStatus As Boolean, ByVal blnSandbox As Boolean) As String
        ' Sends three Boolean flags along with the credentials and document ID. This method passes
        ' them through as given and reads none of them itself.
        Dim results() As Object = Me.Invoke("getEDIXMLfromDORLAZA", New Object() {strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, blnStatus, blnSandbox})
        ' Returns the string at index 0 of the reply, which is Nothing if the service returned no
        ' value.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getEDIXMLfromDORLAZAAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal blnStatus As Boolean, ByVal blnSandbox As Boolean)
        ' Forwards the seven arguments and a Nothing user state.
        Me.getEDIXMLfromDORLAZAAsync(strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, blnStatus, blnSandbox, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getEDIXMLfromDORLAZAAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal blnReception As Boolean, ByVal strDocumentID As String, ByVal blnStatus As Boolean, ByVal blnSandbox As Boolean, ByVal userState As Object)
        ' The callback delegate field is set only while it is Nothing, so the delegate is built
        ' once per proxy instance.
        If (Me.getEDIXMLfromDORLAZAOperationCompleted Is Nothing) Then
            Me.getEDIXMLfromDORLAZAOperationCompleted = AddressOf Me.OngetEDIXMLfromDORLAZAOperationCompleted
        End If
        ' Same order as the synchronous getEDIXMLfromDORLAZA signature. Both lists must change
        ' together.
        Me.InvokeAsync("getEDIXMLfromDORLAZA", New Object() {strApiKey, strApiUser, strApiPassword, blnReception, strDocumentID, blnStatus, blnSandbox}, Me.getEDIXMLfromDORLAZAOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises getEDIXMLfromDORLAZACompleted when the background request completes.
    ''' </summary>
    Private Sub OngetEDIXMLfromDORLAZAOperationCompleted(ByVal arg As Object)
        ' No handler attached means no event arguments are allocated.
        If (Not (Me.getEDIXMLfromDORLAZACompletedEvent) Is Nothing) Then
            ' Casts the general callback argument back to the completion type InvokeAsync
            ' provided.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args receive the reply array and the outcome flags unchanged.
            RaiseEvent getEDIXMLfromDORLAZACompleted(Me, New getEDIXMLfromDORLAZACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getEDIXMLfromGP", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getEDIXMLfromGP(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal blnSandbox As Boolean) As String
        ' Five values are sent and the call blocks until the reply arrives. Errors come out as
        ' exceptions, not as a return value.
        Dim results() As Object = Me.Invoke("getEDIXMLfromGP", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, blnSandbox})
        ' Returns the single reply string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getEDIXMLfromGPAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal blnSandbox As Boolean)
        ' Short overload that forwards the arguments with a Nothing user state.
        Me.getEDIXMLfromGPAsync(strApiKey, strApiUser, strApiPassword, strDocumentID, blnSandbox, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getEDIXMLfromGPAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal blnSandbox As Boolean, ByVal userState As Object)
        ' Keeps one callback delegate per proxy for this operation.
        If (Me.getEDIXMLfromGPOperationCompleted Is Nothing) Then
            Me.getEDIXMLfromGPOperationCompleted = AddressOf Me.OngetEDIXMLfromGPOperationCompleted
        End If
        ' The array order must follow getEDIXMLfromGP's parameters: credentials, document ID, then
        ' the sandbox flag.
        Me.InvokeAsync("getEDIXMLfromGP", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, blnSandbox}, Me.getEDIXMLfromGPOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Delivers completions of the asynchronous call to getEDIXMLfromGPCompleted subscribers.
    ''' </summary>
    Private Sub OngetEDIXMLfromGPOperationCompleted(ByVal arg As Object)
        ' A missing subscriber leaves the result unused.
        If (Not (Me.getEDIXMLfromGPCompletedEvent) Is Nothing) Then
            ' Unpacks the completion object from the general callback argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the event with the reply array, error, cancel flag and user state.
            RaiseEvent getEDIXMLfromGPCompleted(Me, New getEDIXMLfromGPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDINotifyDocument", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDINotifyDocument(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strSubject As String, ByVal strMessage As String, ByVal strAccountID As String) As String
        ' Sends subject and message text with the document and account IDs, and returns the
        ' service's string. Empty or Nothing strings are passed on without checks.
        Dim results() As Object = Me.Invoke("setEDINotifyDocument", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strSubject, strMessage, strAccountID})
        ' Returns index 0 of the reply array as the result.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDINotifyDocumentAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strSubject As String, ByVal strMessage As String, ByVal strAccountID As String)
        ' Forwards the seven arguments with userState Nothing.
        Me.setEDINotifyDocumentAsync(strApiKey, strApiUser, strApiPassword, strDocumentID, strSubject, strMessage, strAccountID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setEDINotifyDocumentAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strSubject As String, ByVal strMessage As String, ByVal strAccountID As String, ByVal userState As Object)
        ' Binds the notify callback lazily, once per proxy instance.
        If (Me.setEDINotifyDocumentOperationCompleted Is Nothing) Then
            Me.setEDINotifyDocumentOperationCompleted = AddressOf Me.OnsetEDINotifyDocumentOperationCompleted
        End If
        ' Seven values are sent, in the same order as setEDINotifyDocument's parameters.
        Me.InvokeAsync("setEDINotifyDocument", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strSubject, strMessage, strAccountID}, Me.setEDINotifyDocumentOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises setEDINotifyDocumentCompleted when the background notification request ends.
    ''' </summary>
    Private Sub OnsetEDINotifyDocumentOperationCompleted(ByVal arg As Object)
        ' Does nothing if the event has no handlers.
        If (Not (Me.setEDINotifyDocumentCompletedEvent) Is Nothing) Then
            ' Converts the callback argument to the completion object built by the base class.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the outcome to handlers, which should check Error before reading the reply.
            RaiseEvent setEDINotifyDocumentCompleted(Me, New setEDINotifyDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setEDINotifyAcknowledgment", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setEDINotifyAcknowledgment(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strSubject As String, ByVal strMessage As String, ByVal strAccountID As String) As String
        ' Takes the same seven parameters as setEDINotifyDocument but calls the
        ' setEDINotifyAcknowledgment operation by name, blocking until the reply arrives.
        Dim results() As Object = Me.Invoke("setEDINotifyAcknowledgment", New Object() {strApiKey, strApiUser, strApiPassword, strDocumentID, strSubject, strMessage, strAccountID})
        ' Returns the single string from the decoded reply.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setEDINotifyAcknowledgmentAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strDocumentID As String, ByVal strSubject As String, ByVal strMessage As String, ByVal strAccountID As String)
        ' Forwards the seven arguments to the overload that takes a user state, passing Nothing
        ' for it.
        Me.setEDINotifyAcknowledgmentAsync(strApiKey, strApiUser, strApiPassword, strDocumentID, strSubject, strMessage, strAccountID, Nothing)
    End Sub
    
End Class

End Namespace
