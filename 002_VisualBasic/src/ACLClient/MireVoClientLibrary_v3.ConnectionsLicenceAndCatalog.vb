' Wraps the operations of one remote SOAP web service as methods on an HTTP SOAP client. Each
' operation appears in up to three forms: a blocking function that calls Invoke and unpacks the
' returned object array; Async overloads that start the same call through InvokeAsync; and a
' private handler that turns the library's InvokeCompletedEventArgs into the operation's own
' Completed event. The blocking and async forms share the operation name string, which the library
' uses to find the attributed method describing the wire format, so the async forms depend on that
' method's signature. Each async operation caches one callback delegate in a field, created on
' first use and reused afterwards. Response values come back by position: index 0 holds the return
' value and later indexes hold the ByRef arguments in declaration order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ACLClient
    
    Partial Public Class MireVoClientLibrary_v3
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState, so the getCNXCompleted handler sees Nothing as UserState
        ''' and cannot tell this call apart from other pending getCNX calls by state.
        ''' </summary>
        Public Overloads Sub getCNXAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String)
            Me.getCNXAsync(strApiKey, strApiUser, strApiPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts getCNX without blocking. The three credentials go out in this order, and the
        ''' outcome arrives later through getCNXCompleted rather than as a return value.
        ''' </summary>
        Public Overloads Sub getCNXAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal userState As Object)
            ' The delegate is built once and kept in the field, so later calls reuse it instead of
            ' allocating a new one. The check lets whichever overload runs first do the setup.
            If (Me.getCNXOperationCompleted Is Nothing) Then
                Me.getCNXOperationCompleted = AddressOf Me.OngetCNXOperationCompleted
            End If
            ' The name string must match the attributed getCNX method of this class, because the
            ' library looks that method up to serialize the array. Values are matched to its
            ' parameters by position, so reordering the array sends values under the wrong element
            ' names or fails when the types differ.
            Me.InvokeAsync("getCNX", New Object() {strApiKey, strApiUser, strApiPassword}, Me.getCNXOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback given to InvokeAsync. Its arg is the InvokeCompletedEventArgs the library
        ''' builds when the exchange ends, which is why the cast on the next lines is expected to
        ''' hold.
        ''' </summary>
        Private Sub OngetCNXOperationCompleted(ByVal arg As Object)
            ' getCNXCompletedEvent is the backing field Visual Basic creates for the
            ' getCNXCompleted event. While nobody has subscribed it is Nothing, and the result,
            ' including any error, is dropped without notice.
            If (Not (Me.getCNXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the deserialized response values and Error any fault or
                ' transport exception. Both, together with Cancelled and the caller's UserState,
                ' pass through unchanged for the typed event args to expose.
                RaiseEvent getCNXCompleted(Me, New getCNXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Defines the wire format: the SOAP action value, literal schema-typed encoding, and
        ''' wrapped style, in which the parameters become child elements of one element named after
        ''' the operation in the request namespace. Parameter names become element names, so
        ''' renaming a parameter changes what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCNXbyPK", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCNXbyPK(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives. A SOAP fault surfaces
            ' as a SoapException and a network failure as a WebException, so in those cases the
            ' caller gets an exception instead of a value.
            Dim results() As Object = Me.Invoke("getCNXbyPK", New Object() {strApiKey, strApiUser, strApiPassword})
            ' The response carries a single value at index 0, deserialized as a DataSet. A null
            ' value converts to Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same pattern as the getCNX pair. The DataSet is not returned here; it is read from the
        ''' getCNXbyPKCompleted event args once the call finishes.
        ''' </summary>
        Public Overloads Sub getCNXbyPKAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String)
            Me.getCNXbyPKAsync(strApiKey, strApiUser, strApiPassword, Nothing)
        End Sub
        
        Public Overloads Sub getCNXbyPKAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal userState As Object)
            ' Each operation has its own delegate field and handler, so completions of different
            ' operations never share an event even when they overlap in time.
            If (Me.getCNXbyPKOperationCompleted Is Nothing) Then
                Me.getCNXbyPKOperationCompleted = AddressOf Me.OngetCNXbyPKOperationCompleted
            End If
            ' This reuses the attribute on getCNXbyPK, so changing that method's parameters
            ' changes what this overload must put in its array.
            Me.InvokeAsync("getCNXbyPK", New Object() {strApiKey, strApiUser, strApiPassword}, Me.getCNXbyPKOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCNXbyPKOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event; the DataSet produced by the response is discarded.
            If (Not (Me.getCNXbyPKCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCNXbyPKCompleted(Me, New getCNXbyPKCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends strBase in the first slot, where its neighbours send the key, while keeping the
        ''' user and password. On the wire the first element is named strBase, not strApiKey.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCNXPKbyName", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCNXPKbyName(ByVal strBase As String, ByVal strApiUser As String, ByVal strApiPassword As String) As String
            Dim results() As Object = Me.Invoke("getCNXPKbyName", New Object() {strBase, strApiUser, strApiPassword})
            ' For a String result, CType of a null value gives Nothing, so an absent value reaches
            ' the caller as Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCNXPKbyNameAsync(ByVal strBase As String, ByVal strApiUser As String, ByVal strApiPassword As String)
            ' Forwards with a Nothing userState, matching the other convenience overloads.
            Me.getCNXPKbyNameAsync(strBase, strApiUser, strApiPassword, Nothing)
        End Sub
        
        Public Overloads Sub getCNXPKbyNameAsync(ByVal strBase As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal userState As Object)
            If (Me.getCNXPKbyNameOperationCompleted Is Nothing) Then
                Me.getCNXPKbyNameOperationCompleted = AddressOf Me.OngetCNXPKbyNameOperationCompleted
            End If
            ' The first array slot must stay strBase to line up with getCNXPKbyName's parameter
            ' list.
            Me.InvokeAsync("getCNXPKbyName", New Object() {strBase, strApiUser, strApiPassword}, Me.getCNXPKbyNameOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCNXPKbyNameOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: the text result is lost when no handler is
            ' attached.
            If (Not (Me.getCNXPKbyNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCNXPKbyNameCompleted(Me, New getCNXPKbyNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends eleven values in declaration order. blnReDown is the only non-string among them
        ''' and is serialized as a schema boolean, so the service always receives true or false for
        ''' it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getLicense", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLicense(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strStag As String, ByVal strEquip As String, ByVal strEquipDescrip As String, ByVal strRes As String, ByVal strContractType As String, ByVal blnReDown As Boolean, ByVal strDirec As String, ByVal strGeoCoor As String) As String
            ' Array order mirrors the parameter list exactly; blnReDown sits at index 8. Inserting
            ' a parameter requires the same insertion in both getLicenseAsync arrays, or values
            ' shift onto the wrong elements.
            Dim results() As Object = Me.Invoke("getLicense", New Object() {strApiKey, strApiUser, strApiPassword, strStag, strEquip, strEquipDescrip, strRes, strContractType, blnReDown, strDirec, strGeoCoor})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Repeats the whole parameter list only to add Nothing as userState, so any signature
        ''' change to getLicense must be copied into both async overloads.
        ''' </summary>
        Public Overloads Sub getLicenseAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strStag As String, ByVal strEquip As String, ByVal strEquipDescrip As String, ByVal strRes As String, ByVal strContractType As String, ByVal blnReDown As Boolean, ByVal strDirec As String, ByVal strGeoCoor As String)
            Me.getLicenseAsync(strApiKey, strApiUser, strApiPassword, strStag, strEquip, strEquipDescrip, strRes, strContractType, blnReDown, strDirec, strGeoCoor, Nothing)
        End Sub
        
        Public Overloads Sub getLicenseAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strStag As String, ByVal strEquip As String, ByVal strEquipDescrip As String, ByVal strRes As String, ByVal strContractType As String, ByVal blnReDown As Boolean, ByVal strDirec As String, ByVal strGeoCoor As String, ByVal userState As Object)
            If (Me.getLicenseOperationCompleted Is Nothing) Then
                Me.getLicenseOperationCompleted = AddressOf Me.OngetLicenseOperationCompleted
            End If
            ' Same eleven values in the same order as the blocking call, followed by the cached
            ' delegate and the caller's state.
            Me.InvokeAsync("getLicense", New Object() {strApiKey, strApiUser, strApiPassword, strStag, strEquip, strEquipDescrip, strRes, strContractType, blnReDown, strDirec, strGeoCoor}, Me.getLicenseOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLicenseOperationCompleted(ByVal arg As Object)
            ' The string result, or the error, only reaches callers who subscribed to
            ' getLicenseCompleted before the call finished.
            If (Not (Me.getLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLicenseCompleted(Me, New getLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine inputs. The trailing blnInactive is a Boolean and so is always sent with an
        ''' explicit value, unlike the strings, which may be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setAppID", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setAppID(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strAppTokenID As String, ByVal strOSType As String, ByVal strAppID As String, ByVal strUserID As String, ByVal strStag As String, ByVal blnInactive As Boolean) As String
            ' No ByRef parameters here, so the response holds only the return value at index 0.
            Dim results() As Object = Me.Invoke("setAppID", New Object() {strApiKey, strApiUser, strApiPassword, strAppTokenID, strOSType, strAppID, strUserID, strStag, blnInactive})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub setAppIDAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strAppTokenID As String, ByVal strOSType As String, ByVal strAppID As String, ByVal strUserID As String, ByVal strStag As String, ByVal blnInactive As Boolean)
            ' Forwards every value unchanged and adds Nothing as the state object.
            Me.setAppIDAsync(strApiKey, strApiUser, strApiPassword, strAppTokenID, strOSType, strAppID, strUserID, strStag, blnInactive, Nothing)
        End Sub
        
        Public Overloads Sub setAppIDAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strAppTokenID As String, ByVal strOSType As String, ByVal strAppID As String, ByVal strUserID As String, ByVal strStag As String, ByVal blnInactive As Boolean, ByVal userState As Object)
            If (Me.setAppIDOperationCompleted Is Nothing) Then
                Me.setAppIDOperationCompleted = AddressOf Me.OnsetAppIDOperationCompleted
            End If
            ' Position 8 carries blnInactive; the order must track setAppID's parameter list.
            Me.InvokeAsync("setAppID", New Object() {strApiKey, strApiUser, strApiPassword, strAppTokenID, strOSType, strAppID, strUserID, strStag, blnInactive}, Me.setAppIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetAppIDOperationCompleted(ByVal arg As Object)
            ' Same republishing step as the other handlers, keyed to setAppIDCompleted.
            If (Not (Me.setAppIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setAppIDCompleted(Me, New setAppIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' strReturnXMLInvoice is ByRef. Its current value is still sent as a request element, and
        ''' after the call it is replaced with the value the service returns. arrStrDocLines goes
        ''' out as a sequence of string elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getXMLDoc", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getXMLDoc(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strReturnXMLInvoice As String, ByVal strRegion As String, ByVal strKeyPrivate As String, ByVal strKeyPublic As String, ByVal arrStrDocLines() As String) As Boolean
            ' Index 3 carries the incoming value of strReturnXMLInvoice; the array holds inputs
            ' and in-out values alike, in declaration order.
            Dim results() As Object = Me.Invoke("getXMLDoc", New Object() {strApiKey, strApiUser, strApiPassword, strReturnXMLInvoice, strRegion, strKeyPrivate, strKeyPublic, arrStrDocLines})
            ' Out values follow the return value, so results(1) is the first ByRef parameter, here
            ' the only one. A response holding True and a text x sets strReturnXMLInvoice to x and
            ' returns True.
            strReturnXMLInvoice = CType(results(1),String)
            ' Converting a null object to Boolean in Visual Basic yields False, so a missing
            ' return value reads as failure.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' In the async form strReturnXMLInvoice is ByVal. Its value is sent, but the service's
        ''' replacement text is only available from the completion event args, never through the
        ''' caller's variable.
        ''' </summary>
        Public Overloads Sub getXMLDocAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strReturnXMLInvoice As String, ByVal strRegion As String, ByVal strKeyPrivate As String, ByVal strKeyPublic As String, ByVal arrStrDocLines() As String)
            Me.getXMLDocAsync(strApiKey, strApiUser, strApiPassword, strReturnXMLInvoice, strRegion, strKeyPrivate, strKeyPublic, arrStrDocLines, Nothing)
        End Sub
        
        Public Overloads Sub getXMLDocAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strReturnXMLInvoice As String, ByVal strRegion As String, ByVal strKeyPrivate As String, ByVal strKeyPublic As String, ByVal arrStrDocLines() As String, ByVal userState As Object)
            If (Me.getXMLDocOperationCompleted Is Nothing) Then
                Me.getXMLDocOperationCompleted = AddressOf Me.OngetXMLDocOperationCompleted
            End If
            ' The string array is passed as a single slot; the serializer expands it into repeated
            ' elements inside the arrStrDocLines element.
            Me.InvokeAsync("getXMLDoc", New Object() {strApiKey, strApiUser, strApiPassword, strReturnXMLInvoice, strRegion, strKeyPrivate, strKeyPublic, arrStrDocLines}, Me.getXMLDocOperationCompleted, userState)
        End Sub
        
        Private Sub OngetXMLDocOperationCompleted(ByVal arg As Object)
            ' Both the Boolean and the returned XML text ride in Results, in the same positions as
            ' in the blocking call.
            If (Not (Me.getXMLDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getXMLDocCompleted(Me, New getXMLDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The ByRef strResult sits fifth among the request values, but comes back as results(1)
        ''' because response indexes count only the return value and the out values. The four
        ''' Integer parameters are always sent with a number; zero is sent as 0, not omitted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getERPData", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getERPData(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intType As Integer, ByRef strResult As String, ByVal intTop As Integer, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strGroupBy As String, ByVal strWhereAdc As String, ByVal intPageSize As Integer, ByVal intPageNumber As Integer) As Boolean
            ' Index 4 of this array is strResult's incoming value; indexes 5 and 10–11 are intTop,
            ' intPageSize and intPageNumber.
            Dim results() As Object = Me.Invoke("getERPData", New Object() {strApiKey, strApiUser, strApiPassword, intType, strResult, intTop, strWhere, strOrderBy, strGroupBy, strWhereAdc, intPageSize, intPageNumber})
            ' The response array has two entries: index 0 for the Boolean and index 1 for
            ' strResult, whatever strResult's position in the request.
            strResult = CType(results(1),String)
            ' A missing Boolean reads as False, the same as an explicit failure from the service.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' strResult is ByVal here; the text the service sends back is read from
        ''' getERPDataCompletedEventArgs, not from the argument.
        ''' </summary>
        Public Overloads Sub getERPDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intType As Integer, ByVal strResult As String, ByVal intTop As Integer, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strGroupBy As String, ByVal strWhereAdc As String, ByVal intPageSize As Integer, ByVal intPageNumber As Integer)
            Me.getERPDataAsync(strApiKey, strApiUser, strApiPassword, intType, strResult, intTop, strWhere, strOrderBy, strGroupBy, strWhereAdc, intPageSize, intPageNumber, Nothing)
        End Sub
        
        Public Overloads Sub getERPDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intType As Integer, ByVal strResult As String, ByVal intTop As Integer, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strGroupBy As String, ByVal strWhereAdc As String, ByVal intPageSize As Integer, ByVal intPageNumber As Integer, ByVal userState As Object)
            If (Me.getERPDataOperationCompleted Is Nothing) Then
                Me.getERPDataOperationCompleted = AddressOf Me.OngetERPDataOperationCompleted
            End If
            ' The twelve values keep the blocking method's order; swapping two Integer slots would
            ' not fail, it would just send the numbers under each other's element names.
            Me.InvokeAsync("getERPData", New Object() {strApiKey, strApiUser, strApiPassword, intType, strResult, intTop, strWhere, strOrderBy, strGroupBy, strWhereAdc, intPageSize, intPageNumber}, Me.getERPDataOperationCompleted, userState)
        End Sub
        
        Private Sub OngetERPDataOperationCompleted(ByVal arg As Object)
            ' Both the Boolean and the text are lost if no getERPDataCompleted handler is attached
            ' at completion time.
            If (Not (Me.getERPDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getERPDataCompleted(Me, New getERPDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' strResult is in-out again, at request position 3; blnMarketplaceCfg is the only
        ''' non-string input and always goes out as true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCatalogProds", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCatalogProds(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strResult As String, ByVal strFilter As String, ByVal strSearch As String, ByVal blnMarketplaceCfg As Boolean) As Boolean
            ' Values appear in declaration order, with strResult's current value included even
            ' when it carries no meaning for the service.
            Dim results() As Object = Me.Invoke("getCatalogProds", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strFilter, strSearch, blnMarketplaceCfg})
            ' Only the first ByRef parameter exists here, so results(1) maps to strResult.
            strResult = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as state; the returned catalog text only reaches callers through
        ''' getCatalogProdsCompleted.
        ''' </summary>
        Public Overloads Sub getCatalogProdsAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strFilter As String, ByVal strSearch As String, ByVal blnMarketplaceCfg As Boolean)
            Me.getCatalogProdsAsync(strApiKey, strApiUser, strApiPassword, strResult, strFilter, strSearch, blnMarketplaceCfg, Nothing)
        End Sub
        
        Public Overloads Sub getCatalogProdsAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strFilter As String, ByVal strSearch As String, ByVal blnMarketplaceCfg As Boolean, ByVal userState As Object)
            If (Me.getCatalogProdsOperationCompleted Is Nothing) Then
                Me.getCatalogProdsOperationCompleted = AddressOf Me.OngetCatalogProdsOperationCompleted
            End If
            ' Seven values matched by position to getCatalogProds's parameters, followed by the
            ' cached callback.
            Me.InvokeAsync("getCatalogProds", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strFilter, strSearch, blnMarketplaceCfg}, Me.getCatalogProdsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCatalogProdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCatalogProdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCatalogProdsCompleted(Me, New getCatalogProdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as getCatalogProdStock and getSalesRanking: credentials, an in-out strResult
        ''' and one strWhere string. The three differ only in the operation they name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCatalogProdImgs", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCatalogProdImgs(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strResult As String, ByVal strWhere As String) As Boolean
            ' strResult's incoming value is sent in slot 3 and replaced from results(1) on return.
            Dim results() As Object = Me.Invoke("getCatalogProdImgs", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strWhere})
            strResult = CType(results(1),String)
            ' False means either an explicit failure from the service or a missing value.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub getCatalogProdImgsAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strWhere As String)
            Me.getCatalogProdImgsAsync(strApiKey, strApiUser, strApiPassword, strResult, strWhere, Nothing)
        End Sub
        
        ''' <summary>
        ''' strResult travels ByVal in the async form; its updated value appears only in the event
        ''' args.
        ''' </summary>
        Public Overloads Sub getCatalogProdImgsAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strWhere As String, ByVal userState As Object)
            If (Me.getCatalogProdImgsOperationCompleted Is Nothing) Then
                Me.getCatalogProdImgsOperationCompleted = AddressOf Me.OngetCatalogProdImgsOperationCompleted
            End If
            Me.InvokeAsync("getCatalogProdImgs", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strWhere}, Me.getCatalogProdImgsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCatalogProdImgsOperationCompleted(ByVal arg As Object)
            ' Same guard as elsewhere: nothing happens when getCatalogProdImgsCompleted has no
            ' subscriber.
            If (Not (Me.getCatalogProdImgsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCatalogProdImgsCompleted(Me, New getCatalogProdImgsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same five-parameter layout as getCatalogProdImgs; only the operation name and
        ''' SOAP action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCatalogProdStock", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCatalogProdStock(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strResult As String, ByVal strWhere As String) As Boolean
            Dim results() As Object = Me.Invoke("getCatalogProdStock", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strWhere})
            ' Reads the out value before the Boolean, but the order of these two assignments
            ' carries no dependency.
            strResult = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub getCatalogProdStockAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strWhere As String)
            Me.getCatalogProdStockAsync(strApiKey, strApiUser, strApiPassword, strResult, strWhere, Nothing)
        End Sub
        
        ''' <summary>
        ''' Cached delegate plus name string tie this call to getCatalogProdStock and its handler.
        ''' </summary>
        Public Overloads Sub getCatalogProdStockAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strWhere As String, ByVal userState As Object)
            If (Me.getCatalogProdStockOperationCompleted Is Nothing) Then
                Me.getCatalogProdStockOperationCompleted = AddressOf Me.OngetCatalogProdStockOperationCompleted
            End If
            Me.InvokeAsync("getCatalogProdStock", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strWhere}, Me.getCatalogProdStockOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCatalogProdStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCatalogProdStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCatalogProdStockCompleted(Me, New getCatalogProdStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third operation with the credentials, strResult and strWhere layout, routed to the sales
        ''' ranking operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getSalesRanking", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSalesRanking(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strResult As String, ByVal strWhere As String) As Boolean
            Dim results() As Object = Me.Invoke("getSalesRanking", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strWhere})
            ' results(1) maps to strResult because it is the only ByRef parameter.
            strResult = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub getSalesRankingAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strWhere As String)
            Me.getSalesRankingAsync(strApiKey, strApiUser, strApiPassword, strResult, strWhere, Nothing)
        End Sub
        
        Public Overloads Sub getSalesRankingAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strWhere As String, ByVal userState As Object)
            If (Me.getSalesRankingOperationCompleted Is Nothing) Then
                Me.getSalesRankingOperationCompleted = AddressOf Me.OngetSalesRankingOperationCompleted
            End If
            ' The five values keep getSalesRanking's order so that strWhere is not sent as
            ' strResult.
            Me.InvokeAsync("getSalesRanking", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strWhere}, Me.getSalesRankingOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSalesRankingOperationCompleted(ByVal arg As Object)
            ' Result and error are republished as getSalesRankingCompleted, or dropped if nobody
            ' listens.
            If (Not (Me.getSalesRankingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSalesRankingCompleted(Me, New getSalesRankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three ByRef parameters: strResult, blnLicense and strEquipmentPK. Their incoming values
        ''' are sent too, and all three are overwritten from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getUserAccess", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserAccess(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strResult As String, ByVal strUserPK As String, ByVal strAccPK As String, ByVal strAppPK As String, ByRef blnLicense As Boolean, ByRef strEquipmentPK As String) As Boolean
            ' Request positions 3, 7 and 8 carry the in-out values; 4 to 6 are plain inputs.
            Dim results() As Object = Me.Invoke("getUserAccess", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strUserPK, strAccPK, strAppPK, blnLicense, strEquipmentPK})
            ' Out values come back in declaration order after the return value. A response of
            ' True, text t, False and text e sets strResult to t, blnLicense to False,
            ' strEquipmentPK to e and returns True.
            strResult = CType(results(1),String)
            ' A null value for this slot converts to False, the same as a service reply of false.
            blnLicense = CType(results(2),Boolean)
            strEquipmentPK = CType(results(3),String)
            ' The return value is read last but comes from index 0; the assignment order does not
            ' matter.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All three ByRef parameters become ByVal in the async overloads, so their updated values
        ''' reach the caller only through getUserAccessCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub getUserAccessAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strUserPK As String, ByVal strAccPK As String, ByVal strAppPK As String, ByVal blnLicense As Boolean, ByVal strEquipmentPK As String)
            Me.getUserAccessAsync(strApiKey, strApiUser, strApiPassword, strResult, strUserPK, strAccPK, strAppPK, blnLicense, strEquipmentPK, Nothing)
        End Sub
        
        Public Overloads Sub getUserAccessAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strUserPK As String, ByVal strAccPK As String, ByVal strAppPK As String, ByVal blnLicense As Boolean, ByVal strEquipmentPK As String, ByVal userState As Object)
            If (Me.getUserAccessOperationCompleted Is Nothing) Then
                Me.getUserAccessOperationCompleted = AddressOf Me.OngetUserAccessOperationCompleted
            End If
            ' Nine values in getUserAccess's order, including the current values of the three
            ' in-out slots.
            Me.InvokeAsync("getUserAccess", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strUserPK, strAccPK, strAppPK, blnLicense, strEquipmentPK}, Me.getUserAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUserAccessOperationCompleted(ByVal arg As Object)
            ' The three updated values and the Boolean all travel inside Results and are lost if
            ' no handler is attached.
            If (Not (Me.getUserAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUserAccessCompleted(Me, New getUserAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Plain request-response: five strings out, one string back, no in-out values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/validateAccountByLoginXML", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validateAccountByLoginXML(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strLogin As String, ByVal strPass As String) As String
            ' strLogin and strPass are sent as plain string elements alongside the API
            ' credentials.
            Dim results() As Object = Me.Invoke("validateAccountByLoginXML", New Object() {strApiKey, strApiUser, strApiPassword, strLogin, strPass})
            ' Nothing comes back when the service returns a null value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub validateAccountByLoginXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strLogin As String, ByVal strPass As String)
            Me.validateAccountByLoginXMLAsync(strApiKey, strApiUser, strApiPassword, strLogin, strPass, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same operation as validateAccountByLoginXML; the text result arrives through
        ''' validateAccountByLoginXMLCompleted.
        ''' </summary>
        Public Overloads Sub validateAccountByLoginXMLAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strLogin As String, ByVal strPass As String, ByVal userState As Object)
            If (Me.validateAccountByLoginXMLOperationCompleted Is Nothing) Then
                Me.validateAccountByLoginXMLOperationCompleted = AddressOf Me.OnvalidateAccountByLoginXMLOperationCompleted
            End If
            Me.InvokeAsync("validateAccountByLoginXML", New Object() {strApiKey, strApiUser, strApiPassword, strLogin, strPass}, Me.validateAccountByLoginXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnvalidateAccountByLoginXMLOperationCompleted(ByVal arg As Object)
            ' As in the other handlers, a missing subscriber means the result is silently
            ' discarded.
            If (Not (Me.validateAccountByLoginXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent validateAccountByLoginXMLCompleted(Me, New validateAccountByLoginXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arrStrPerInfo is a ByRef Object array. Its incoming items are sent with their runtime
        ''' types, and after the call the variable is replaced by the array from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/validateAccountByLogin", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validateAccountByLogin(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strLogin As String, ByVal strPass As String, ByRef arrStrPerInfo() As Object) As String
            ' The Object array occupies one slot; the serializer writes each item as its own
            ' element.
            Dim results() As Object = Me.Invoke("validateAccountByLogin", New Object() {strApiKey, strApiUser, strApiPassword, strLogin, strPass, arrStrPerInfo})
            ' results(1) is cast to an Object array; the items' types come from the response, so
            ' code reading them should check each type before casting.
            arrStrPerInfo = CType(results(1),Object())
            ' The string return value comes from index 0, ahead of the out array at index 1.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' arrStrPerInfo is ByVal here; the array the service returns is reachable only through the
        ''' completion event args, and Nothing is forwarded as userState.
        ''' </summary>
        Public Overloads Sub validateAccountByLoginAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strLogin As String, ByVal strPass As String, ByVal arrStrPerInfo() As Object)
            Me.validateAccountByLoginAsync(strApiKey, strApiUser, strApiPassword, strLogin, strPass, arrStrPerInfo, Nothing)
        End Sub
        
    End Class
    
End Namespace
