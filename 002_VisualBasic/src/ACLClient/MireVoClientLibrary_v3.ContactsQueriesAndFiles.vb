' Client-side proxy calls for a SOAP web service whose operations handle contacts, contact
' addresses, custom field values, contact exceptions, free-form queries, file uploads, document
' attachment records, server time and connection information. Most operations follow the same
' pattern. A synchronous function packs its arguments into an object array in parameter order,
' passes it to the base class Invoke, and casts the values that come back. A short Async overload
' forwards with a Nothing user state. The full Async overload creates the operation's completion
' callback on first use and calls InvokeAsync, and a private handler wraps the
' InvokeCompletedEventArgs in the operation's own event arguments and raises its Completed event.
' Invoke returns the SOAP return value at index 0 and any ByRef values after it, and the callback
' fields and events are shared by every call of the same operation on one instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace ACLClient
	Partial Public Class MireVoClientLibrary_v3
		Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
		
		''' <summary>
		''' Starts setContact without blocking the caller. userState is handed back unchanged in the
		''' completed event, so a caller running several setContact calls at once can tell their
		''' results apart.
		''' </summary>
		Public Overloads Sub setContactAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strName As String, ByVal strEmail As String, ByVal strPhone As String, ByVal strAddress As String, ByVal intBirthdayDay As Integer, ByVal intBirthdayMonth As Integer, ByVal intBirthdayYear As Integer, ByVal intInactive As Integer, ByVal strCategoryID As String, ByVal strAppID As String, ByVal userState As Object)
			' The callback delegate is built once and reused for every later setContact call on
			' this instance, so all of them report through the same handler.
			If (Me.setContactOperationCompleted Is Nothing) Then
				Me.setContactOperationCompleted = AddressOf Me.OnsetContactOperationCompleted
			End If
			' InvokeAsync returns at once. When the response, a fault or a cancellation arrives,
			' the callback is posted through the synchronization context captured when the call
			' started, so in a Windows Forms or WPF application the handler runs on the UI thread.
			Me.InvokeAsync("setContact", New Object() {strApiKey, strApiUser, strApiPassword, strContactID, strName, strEmail, strPhone, strAddress, intBirthdayDay, intBirthdayMonth, intBirthdayYear, intInactive, strCategoryID, strAppID}, Me.setContactOperationCompleted, userState)
		End Sub
		
		''' <summary>
		''' Receives the outcome of every asynchronous setContact call; arg is the
		''' InvokeCompletedEventArgs that InvokeAsync built for that call.
		''' </summary>
		Private Sub OnsetContactOperationCompleted(ByVal arg As Object)
			' With no subscribers, the result is dropped, and so is any error. A caller that needs
			' failures reported must attach a handler before starting the call.
			If (Not (Me.setContactCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' A failed call still raises the event. The exception is carried in the Error
				' property rather than thrown here, so handlers must check Error and Cancelled
				' before trusting the result.
				RaiseEvent setContactCompleted(Me, New setContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		''' <summary>
		''' Document/literal wrapped binding: the request body is one element named after the
		''' operation, with a child element per parameter in the declared namespace, and the
		''' SOAPAction header carries the action string given first. These values must agree with
		''' the service description.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setContactAdvanced", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setContactAdvanced(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strEDITypeID As String, ByVal strEDI As String, ByVal strName As String, ByVal strLegalName As String, ByVal strEmail As String, ByVal strPhoneCod As String, ByVal strPhone As String, ByVal strFaxCod As String, ByVal strFax As String, ByVal strAddress As String, ByVal intBirthdayDay As Integer, ByVal intBirthdayMonth As Integer, ByVal intBirthdayYear As Integer, ByVal intInactive As Integer, ByVal strCategoryID As String, ByVal strAppID As String) As String
			' Blocks until the reply arrives. A SOAP fault surfaces as a SoapException and a
			' transport failure as a WebException, both thrown out of Invoke, so nothing is
			' returned in either case. The twenty values are matched to parameters by position, so
			' a new parameter needs a slot at the same position here.
			Dim results() As Object = Me.Invoke("setContactAdvanced", New Object() {strApiKey, strApiUser, strApiPassword, strContactID, strEDITypeID, strEDI, strName, strLegalName, strEmail, strPhoneCod, strPhone, strFaxCod, strFax, strAddress, intBirthdayDay, intBirthdayMonth, intBirthdayYear, intInactive, strCategoryID, strAppID})
			' Index 0 holds the operation's return value. The cast is unchecked, so a reply of
			' another type would throw InvalidCastException here.
			Return CType(results(0),String)
		End Function
		
		''' <summary>
		''' Passes Nothing as userState, so completions started through this overload cannot be told
		''' apart from each other by their state.
		''' </summary>
		Public Overloads Sub setContactAdvancedAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strEDITypeID As String, ByVal strEDI As String, ByVal strName As String, ByVal strLegalName As String, ByVal strEmail As String, ByVal strPhoneCod As String, ByVal strPhone As String, ByVal strFaxCod As String, ByVal strFax As String, ByVal strAddress As String, ByVal intBirthdayDay As Integer, ByVal intBirthdayMonth As Integer, ByVal intBirthdayYear As Integer, ByVal intInactive As Integer, ByVal strCategoryID As String, ByVal strAppID As String)
			Me.setContactAdvancedAsync(strApiKey, strApiUser, strApiPassword, strContactID, strEDITypeID, strEDI, strName, strLegalName, strEmail, strPhoneCod, strPhone, strFaxCod, strFax, strAddress, intBirthdayDay, intBirthdayMonth, intBirthdayYear, intInactive, strCategoryID, strAppID, Nothing)
		End Sub
		
		Public Overloads Sub setContactAdvancedAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strEDITypeID As String, ByVal strEDI As String, ByVal strName As String, ByVal strLegalName As String, ByVal strEmail As String, ByVal strPhoneCod As String, ByVal strPhone As String, ByVal strFaxCod As String, ByVal strFax As String, ByVal strAddress As String, ByVal intBirthdayDay As Integer, ByVal intBirthdayMonth As Integer, ByVal intBirthdayYear As Integer, ByVal intInactive As Integer, ByVal strCategoryID As String, ByVal strAppID As String, ByVal userState As Object)
			' The callback field is specific to this operation, so setContactAdvanced completions
			' never reach the setContact handler or any other.
			If (Me.setContactAdvancedOperationCompleted Is Nothing) Then
				Me.setContactAdvancedOperationCompleted = AddressOf Me.OnsetContactAdvancedOperationCompleted
			End If
			' This array must match the one in the synchronous setContactAdvanced in length and
			' order. A mismatch would send values under the wrong element names on the
			' asynchronous path only.
			Me.InvokeAsync("setContactAdvanced", New Object() {strApiKey, strApiUser, strApiPassword, strContactID, strEDITypeID, strEDI, strName, strLegalName, strEmail, strPhoneCod, strPhone, strFaxCod, strFax, strAddress, intBirthdayDay, intBirthdayMonth, intBirthdayYear, intInactive, strCategoryID, strAppID}, Me.setContactAdvancedOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetContactAdvancedOperationCompleted(ByVal arg As Object)
			If (Not (Me.setContactAdvancedCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The event arguments receive the same Results array that the synchronous version
				' reads, so the returned string sits at index 0 there too.
				RaiseEvent setContactAdvancedCompleted(Me, New setContactAdvancedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setContactAddress", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setContactAddress(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strAddressID As String, ByVal strContactID As String, ByVal strAddress1 As String, ByVal strAddress2 As String, ByVal strGeo1ID As String, ByVal strGeo2ID As String, ByVal strGeo3ID As String, ByVal strGeo4ID As String, ByVal strGeo5ID As String, ByVal blnDefault As Boolean) As String
			' blnDefault is serialized as the XML text true or false. The two address lines and
			' the five geo IDs are all sent as strings without any check in this client.
			Dim results() As Object = Me.Invoke("setContactAddress", New Object() {strApiKey, strApiUser, strApiPassword, strAddressID, strContactID, strAddress1, strAddress2, strGeo1ID, strGeo2ID, strGeo3ID, strGeo4ID, strGeo5ID, blnDefault})
			' The reply is a single string; this method does not interpret it.
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub setContactAddressAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strAddressID As String, ByVal strContactID As String, ByVal strAddress1 As String, ByVal strAddress2 As String, ByVal strGeo1ID As String, ByVal strGeo2ID As String, ByVal strGeo3ID As String, ByVal strGeo4ID As String, ByVal strGeo5ID As String, ByVal blnDefault As Boolean)
			' Forwards every value unchanged and adds a Nothing user state.
			Me.setContactAddressAsync(strApiKey, strApiUser, strApiPassword, strAddressID, strContactID, strAddress1, strAddress2, strGeo1ID, strGeo2ID, strGeo3ID, strGeo4ID, strGeo5ID, blnDefault, Nothing)
		End Sub
		
		''' <summary>
		''' Same call as setContactAddress, but the returned string is delivered through
		''' setContactAddressCompleted instead of being returned.
		''' </summary>
		Public Overloads Sub setContactAddressAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strAddressID As String, ByVal strContactID As String, ByVal strAddress1 As String, ByVal strAddress2 As String, ByVal strGeo1ID As String, ByVal strGeo2ID As String, ByVal strGeo3ID As String, ByVal strGeo4ID As String, ByVal strGeo5ID As String, ByVal blnDefault As Boolean, ByVal userState As Object)
			If (Me.setContactAddressOperationCompleted Is Nothing) Then
				Me.setContactAddressOperationCompleted = AddressOf Me.OnsetContactAddressOperationCompleted
			End If
			' blnDefault is boxed into the Object array here, and the serializer restores it to
			' its XML boolean form when the message is written.
			Me.InvokeAsync("setContactAddress", New Object() {strApiKey, strApiUser, strApiPassword, strAddressID, strContactID, strAddress1, strAddress2, strGeo1ID, strGeo2ID, strGeo3ID, strGeo4ID, strGeo5ID, blnDefault}, Me.setContactAddressOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetContactAddressOperationCompleted(ByVal arg As Object)
			If (Not (Me.setContactAddressCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The typed event arguments are built only when someone is listening, which skips
				' the cast and the allocation when no handler is attached.
				RaiseEvent setContactAddressCompleted(Me, New setContactAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setContactCustomFieldValue", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setContactCustomFieldValue(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strFieldPK As String, ByVal strValue As String) As String
			' Sends the contact key, the field key and the new value as three plain strings. The
			' reply comes back as one string at index 0.
			Dim results() As Object = Me.Invoke("setContactCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, strContactID, strFieldPK, strValue})
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub setContactCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strFieldPK As String, ByVal strValue As String)
			' Nothing here becomes the UserState seen in setContactCustomFieldValueCompleted.
			Me.setContactCustomFieldValueAsync(strApiKey, strApiUser, strApiPassword, strContactID, strFieldPK, strValue, Nothing)
		End Sub
		
		Public Overloads Sub setContactCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strContactID As String, ByVal strFieldPK As String, ByVal strValue As String, ByVal userState As Object)
			If (Me.setContactCustomFieldValueOperationCompleted Is Nothing) Then
				Me.setContactCustomFieldValueOperationCompleted = AddressOf Me.OnsetContactCustomFieldValueOperationCompleted
			End If
			' The six-element array keeps the same order as the synchronous call: credentials
			' first, then contact, field and value.
			Me.InvokeAsync("setContactCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, strContactID, strFieldPK, strValue}, Me.setContactCustomFieldValueOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetContactCustomFieldValueOperationCompleted(ByVal arg As Object)
			If (Not (Me.setContactCustomFieldValueCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Raised once per completed setContactCustomFieldValue call, including failed and
				' cancelled ones.
				RaiseEvent setContactCustomFieldValueCompleted(Me, New setContactCustomFieldValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getContactCustomFieldValue", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function getContactCustomFieldValue(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef dsDataResult As System.Data.DataSet, ByVal strPKContact As String, ByVal strPKCustomField As String) As String
			' Because dsDataResult is ByRef, the wrapped message treats it as an in/out element.
			' Whatever the caller passes is serialized into the request as well as read back from
			' the reply.
			Dim results() As Object = Me.Invoke("getContactCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, dsDataResult, strPKContact, strPKCustomField})
			' Results holds the return value at index 0 and the ByRef values from index 1 in
			' parameter order. The DataSet sent by the service therefore replaces the caller's
			' variable, while the string result is returned separately.
			dsDataResult = CType(results(1),System.Data.DataSet)
			' The status string and the DataSet arrive together from one round trip.
			Return CType(results(0),String)
		End Function
		
		''' <summary>
		''' In the asynchronous form dsDataResult is ByVal, so the returned DataSet is never written
		''' back to the argument. It appears at index 1 of the Results array passed to the completed
		''' event.
		''' </summary>
		Public Overloads Sub getContactCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsDataResult As System.Data.DataSet, ByVal strPKContact As String, ByVal strPKCustomField As String)
			Me.getContactCustomFieldValueAsync(strApiKey, strApiUser, strApiPassword, dsDataResult, strPKContact, strPKCustomField, Nothing)
		End Sub
		
		Public Overloads Sub getContactCustomFieldValueAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal dsDataResult As System.Data.DataSet, ByVal strPKContact As String, ByVal strPKCustomField As String, ByVal userState As Object)
			If (Me.getContactCustomFieldValueOperationCompleted Is Nothing) Then
				Me.getContactCustomFieldValueOperationCompleted = AddressOf Me.OngetContactCustomFieldValueOperationCompleted
			End If
			' The caller's DataSet is still serialized into the request, exactly as in the
			' synchronous path.
			Me.InvokeAsync("getContactCustomFieldValue", New Object() {strApiKey, strApiUser, strApiPassword, dsDataResult, strPKContact, strPKCustomField}, Me.getContactCustomFieldValueOperationCompleted, userState)
		End Sub
		
		Private Sub OngetContactCustomFieldValueOperationCompleted(ByVal arg As Object)
			If (Not (Me.getContactCustomFieldValueCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Both returned values, the string at index 0 and the DataSet at index 1, travel
				' inside invokeArgs.Results to the handler.
				RaiseEvent getContactCustomFieldValueCompleted(Me, New getContactCustomFieldValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setContactException", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setContactException(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal intActivation As Integer, ByVal strType As String, ByVal strValue As String, ByVal strReason As String, ByVal intForced As Integer) As String
			' intAction, intActivation and intForced are passed straight through. This client
			' checks no range on them and gives them no meaning, so any limits are applied by the
			' service.
			Dim results() As Object = Me.Invoke("setContactException", New Object() {strApiKey, strApiUser, strApiPassword, intAction, intActivation, strType, strValue, strReason, intForced})
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub setContactExceptionAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal intActivation As Integer, ByVal strType As String, ByVal strValue As String, ByVal strReason As String, ByVal intForced As Integer)
			' Forwards with a Nothing user state, so results started this way are told apart only
			' by the values inside them.
			Me.setContactExceptionAsync(strApiKey, strApiUser, strApiPassword, intAction, intActivation, strType, strValue, strReason, intForced, Nothing)
		End Sub
		
		Public Overloads Sub setContactExceptionAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal intAction As Integer, ByVal intActivation As Integer, ByVal strType As String, ByVal strValue As String, ByVal strReason As String, ByVal intForced As Integer, ByVal userState As Object)
			If (Me.setContactExceptionOperationCompleted Is Nothing) Then
				Me.setContactExceptionOperationCompleted = AddressOf Me.OnsetContactExceptionOperationCompleted
			End If
			' The nine values are boxed in the same order as the synchronous overload, with the
			' three integers at positions 3, 4 and 8.
			Me.InvokeAsync("setContactException", New Object() {strApiKey, strApiUser, strApiPassword, intAction, intActivation, strType, strValue, strReason, intForced}, Me.setContactExceptionOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetContactExceptionOperationCompleted(ByVal arg As Object)
			If (Not (Me.setContactExceptionCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Delivers the setContactException outcome to subscribers on the captured
				' synchronization context.
				RaiseEvent setContactExceptionCompleted(Me, New setContactExceptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getQData", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function getQData(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strResult As String, ByVal strQuery As String) As String
			' strResult is both sent and received because it is ByRef. strQuery goes out as plain
			' text, and this client neither parses nor escapes it beyond normal XML encoding.
			Dim results() As Object = Me.Invoke("getQData", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strQuery})
			' The ByRef output at index 1 overwrites strResult, so one call yields two strings:
			' the return value and strResult.
			strResult = CType(results(1),String)
			Return CType(results(0),String)
		End Function
		
		''' <summary>
		''' strResult is ByVal here. Its returned value is not copied back to the caller and can
		''' only be read from the completed event's Results at index 1.
		''' </summary>
		Public Overloads Sub getQDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strQuery As String)
			Me.getQDataAsync(strApiKey, strApiUser, strApiPassword, strResult, strQuery, Nothing)
		End Sub
		
		Public Overloads Sub getQDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strResult As String, ByVal strQuery As String, ByVal userState As Object)
			If (Me.getQDataOperationCompleted Is Nothing) Then
				Me.getQDataOperationCompleted = AddressOf Me.OngetQDataOperationCompleted
			End If
			' The query text and the incoming strResult are both serialized, matching the
			' synchronous request.
			Me.InvokeAsync("getQData", New Object() {strApiKey, strApiUser, strApiPassword, strResult, strQuery}, Me.getQDataOperationCompleted, userState)
		End Sub
		
		Private Sub OngetQDataOperationCompleted(ByVal arg As Object)
			If (Not (Me.getQDataCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The handler sees the return value at index 0 and the returned strResult at index
				' 1.
				RaiseEvent getQDataCompleted(Me, New getQDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		''' <summary>
		''' bBuffer is carried as base64 text inside its XML element. A 3-byte buffer becomes 4
		''' characters, and a 1,000-byte buffer becomes 1,336, so the request grows by about a third
		''' over the raw bytes.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setUploadFileToDB", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setUploadFileToDB(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer) As String
			' The whole buffer travels in this one request together with lngOffset and
			' intOverwrite. Neither value is checked here; both go to the service as given.
			Dim results() As Object = Me.Invoke("setUploadFileToDB", New Object() {strApiKey, strApiUser, strApiPassword, strFileName, bBuffer, lngOffset, intOverwrite})
			Return CType(results(0),String)
		End Function
		
		''' <summary>
		''' Adds a Nothing user state and otherwise forwards the buffer, offset and overwrite flag
		''' unchanged.
		''' </summary>
		Public Overloads Sub setUploadFileToDBAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer)
			Me.setUploadFileToDBAsync(strApiKey, strApiUser, strApiPassword, strFileName, bBuffer, lngOffset, intOverwrite, Nothing)
		End Sub
		
		Public Overloads Sub setUploadFileToDBAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer, ByVal userState As Object)
			If (Me.setUploadFileToDBOperationCompleted Is Nothing) Then
				Me.setUploadFileToDBOperationCompleted = AddressOf Me.OnsetUploadFileToDBOperationCompleted
			End If
			' The byte array itself is placed in the argument array, so it is read during
			' serialization. Changing its contents before the request is written could change what
			' is sent.
			Me.InvokeAsync("setUploadFileToDB", New Object() {strApiKey, strApiUser, strApiPassword, strFileName, bBuffer, lngOffset, intOverwrite}, Me.setUploadFileToDBOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetUploadFileToDBOperationCompleted(ByVal arg As Object)
			If (Not (Me.setUploadFileToDBCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The string the service returns for the upload is read from index 0 of the
				' wrapped results.
				RaiseEvent setUploadFileToDBCompleted(Me, New setUploadFileToDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		''' <summary>
		''' Encodes bBuffer as base64 like setUploadFileToDB, and adds strToVirtualFolder as an
		''' in/out string element.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setUploadFileToPath", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setUploadFileToPath(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByRef strToVirtualFolder As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer) As String
			' strToVirtualFolder is sent in the request before being overwritten by the reply.
			Dim results() As Object = Me.Invoke("setUploadFileToPath", New Object() {strApiKey, strApiUser, strApiPassword, strToVirtualFolder, strFileName, bBuffer, lngOffset, intOverwrite})
			' The folder value the service returns, at index 1, replaces the caller's variable
			' once the call has finished.
			strToVirtualFolder = CType(results(1),String)
			Return CType(results(0),String)
		End Function
		
		''' <summary>
		''' strToVirtualFolder is ByVal in this overload, so the folder returned by the service is
		''' reachable only through the completed event's results.
		''' </summary>
		Public Overloads Sub setUploadFileToPathAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strToVirtualFolder As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer)
			Me.setUploadFileToPathAsync(strApiKey, strApiUser, strApiPassword, strToVirtualFolder, strFileName, bBuffer, lngOffset, intOverwrite, Nothing)
		End Sub
		
		Public Overloads Sub setUploadFileToPathAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strToVirtualFolder As String, ByVal strFileName As String, ByVal bBuffer() As Byte, ByVal lngOffset As Long, ByVal intOverwrite As Integer, ByVal userState As Object)
			If (Me.setUploadFileToPathOperationCompleted Is Nothing) Then
				Me.setUploadFileToPathOperationCompleted = AddressOf Me.OnsetUploadFileToPathOperationCompleted
			End If
			' The order of the eight-element array must stay aligned with the synchronous
			' setUploadFileToPath.
			Me.InvokeAsync("setUploadFileToPath", New Object() {strApiKey, strApiUser, strApiPassword, strToVirtualFolder, strFileName, bBuffer, lngOffset, intOverwrite}, Me.setUploadFileToPathOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetUploadFileToPathOperationCompleted(ByVal arg As Object)
			If (Not (Me.setUploadFileToPathCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Raises setUploadFileToPathCompleted with both returned values in Results, the
				' return string first and the folder second.
				RaiseEvent setUploadFileToPathCompleted(Me, New setUploadFileToPathCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getDateTime", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function getDateTime(ByVal strFormat As String) As String
			' The only operation in this group that sends no API credentials. strFormat is its
			' only argument, and the formatted value comes back as a string.
			Dim results() As Object = Me.Invoke("getDateTime", New Object() {strFormat})
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub getDateTimeAsync(ByVal strFormat As String)
			' Forwards the format string with a Nothing user state.
			Me.getDateTimeAsync(strFormat, Nothing)
		End Sub
		
		Public Overloads Sub getDateTimeAsync(ByVal strFormat As String, ByVal userState As Object)
			If (Me.getDateTimeOperationCompleted Is Nothing) Then
				Me.getDateTimeOperationCompleted = AddressOf Me.OngetDateTimeOperationCompleted
			End If
			' A single-element array; the service receives strFormat as its only child element.
			Me.InvokeAsync("getDateTime", New Object() {strFormat}, Me.getDateTimeOperationCompleted, userState)
		End Sub
		
		Private Sub OngetDateTimeOperationCompleted(ByVal arg As Object)
			If (Not (Me.getDateTimeCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The formatted string reaches subscribers at index 0 of Results.
				RaiseEvent getDateTimeCompleted(Me, New getDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/setDocFileAttach", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function setDocFileAttach(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKDocument As String, ByVal strPKFile As String, ByVal intAction As Integer, ByVal strFilename As String, ByVal strType As String, ByVal strContentType As String, ByVal lngSize As Long, ByVal blnZip As Boolean, ByVal blnPublic As Boolean) As String
			' Sends only metadata about a file, with no file bytes. lngSize is a Long, so sizes
			' above 2,147,483,647 bytes still fit, and blnZip and blnPublic are written as XML
			' booleans.
			Dim results() As Object = Me.Invoke("setDocFileAttach", New Object() {strApiKey, strApiUser, strApiPassword, strPKDocument, strPKFile, intAction, strFilename, strType, strContentType, lngSize, blnZip, blnPublic})
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub setDocFileAttachAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKDocument As String, ByVal strPKFile As String, ByVal intAction As Integer, ByVal strFilename As String, ByVal strType As String, ByVal strContentType As String, ByVal lngSize As Long, ByVal blnZip As Boolean, ByVal blnPublic As Boolean)
			' Forwards all twelve values and adds a Nothing user state.
			Me.setDocFileAttachAsync(strApiKey, strApiUser, strApiPassword, strPKDocument, strPKFile, intAction, strFilename, strType, strContentType, lngSize, blnZip, blnPublic, Nothing)
		End Sub
		
		Public Overloads Sub setDocFileAttachAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal strPKDocument As String, ByVal strPKFile As String, ByVal intAction As Integer, ByVal strFilename As String, ByVal strType As String, ByVal strContentType As String, ByVal lngSize As Long, ByVal blnZip As Boolean, ByVal blnPublic As Boolean, ByVal userState As Object)
			If (Me.setDocFileAttachOperationCompleted Is Nothing) Then
				Me.setDocFileAttachOperationCompleted = AddressOf Me.OnsetDocFileAttachOperationCompleted
			End If
			' intAction is boxed at position 5 and lngSize at position 9, matching the synchronous
			' overload.
			Me.InvokeAsync("setDocFileAttach", New Object() {strApiKey, strApiUser, strApiPassword, strPKDocument, strPKFile, intAction, strFilename, strType, strContentType, lngSize, blnZip, blnPublic}, Me.setDocFileAttachOperationCompleted, userState)
		End Sub
		
		Private Sub OnsetDocFileAttachOperationCompleted(ByVal arg As Object)
			If (Not (Me.setDocFileAttachCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Delivers the setDocFileAttach reply string to subscribers, or the error if the
				' call failed.
				RaiseEvent setDocFileAttachCompleted(Me, New setDocFileAttachCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCNXInfo", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function getCNXInfo(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String) As String
			' Sends only the three credential values; the reply is one string.
			Dim results() As Object = Me.Invoke("getCNXInfo", New Object() {strApiKey, strApiUser, strApiPassword})
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub getCNXInfoAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String)
			' Forwards the credentials with a Nothing user state.
			Me.getCNXInfoAsync(strApiKey, strApiUser, strApiPassword, Nothing)
		End Sub
		
		Public Overloads Sub getCNXInfoAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal userState As Object)
			If (Me.getCNXInfoOperationCompleted Is Nothing) Then
				Me.getCNXInfoOperationCompleted = AddressOf Me.OngetCNXInfoOperationCompleted
			End If
			' A three-element array holding only the credentials.
			Me.InvokeAsync("getCNXInfo", New Object() {strApiKey, strApiUser, strApiPassword}, Me.getCNXInfoOperationCompleted, userState)
		End Sub
		
		Private Sub OngetCNXInfoOperationCompleted(ByVal arg As Object)
			If (Not (Me.getCNXInfoCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Raises getCNXInfoCompleted with the single returned string in Results.
				RaiseEvent getCNXInfoCompleted(Me, New getCNXInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCNXData", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function getCNXData(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String) As String
			' Same request shape as getCNXInfo, sending credentials only, but a different
			' operation name and SOAP action.
			Dim results() As Object = Me.Invoke("getCNXData", New Object() {strApiKey, strApiUser, strApiPassword})
			Return CType(results(0),String)
		End Function
		
		Public Overloads Sub getCNXDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String)
			' Forwards the credentials with a Nothing user state.
			Me.getCNXDataAsync(strApiKey, strApiUser, strApiPassword, Nothing)
		End Sub
		
		Public Overloads Sub getCNXDataAsync(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String, ByVal userState As Object)
			If (Me.getCNXDataOperationCompleted Is Nothing) Then
				Me.getCNXDataOperationCompleted = AddressOf Me.OngetCNXDataOperationCompleted
			End If
			' The operation name passed to InvokeAsync selects which service method is called, so
			' it must match the SOAP method name exactly.
			Me.InvokeAsync("getCNXData", New Object() {strApiKey, strApiUser, strApiPassword}, Me.getCNXDataOperationCompleted, userState)
		End Sub
		
		Private Sub OngetCNXDataOperationCompleted(ByVal arg As Object)
			If (Not (Me.getCNXDataCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Raises getCNXDataCompleted with the returned string at index 0.
				RaiseEvent getCNXDataCompleted(Me, New getCNXDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://melsara.com/getCNX", RequestNamespace:="http://melsara.com/", ResponseNamespace:="http://melsara.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Overloads Function getCNX(ByVal strApiKey As String, ByVal strApiUser As String, ByVal strApiPassword As String) As System.Data.DataSet
			' Unlike the other synchronous calls here, the return value is a DataSet rebuilt by
			' the serializer from the schema and data in the reply.
			Dim results() As Object = Me.Invoke("getCNX", New Object() {strApiKey, strApiUser, strApiPassword})
			' The cast at index 0 yields that DataSet directly. There is no string status beside
			' it, so failures show up only as exceptions thrown from Invoke.
			Return CType(results(0),System.Data.DataSet)
		End Function
		
	End Class
	
End Namespace
