' Defines a SOAP client proxy for the service bound as MireVoClientLibrary_v3Soap, built on
' SoapHttpClientProtocol. The constructor takes the endpoint from application settings and decides
' whether default credentials start on. The shadowed Url and UseDefaultCredentials properties
' share the private flag useDefaultCredentialsSetExplicitly. Through it, a later endpoint change
' can undo only credentials the class switched on by itself, never ones a caller chose. Callback
' fields and completion events are declared under the names of the remote operations.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Namespace ACLClient
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MireVoClientLibrary_v3Soap", [Namespace]:="http://melsara.com/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Partial Public Class MireVoClientLibrary_v3
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Every callback field that follows has the SendOrPostCallback delegate type and is named
        ''' after one service operation, one field per operation name.
        ''' </summary>
        Private getGlobalContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getGlobalContactDSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setContactAdvancedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setContactAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setContactCustomFieldValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getContactCustomFieldValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setContactExceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getQDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setUploadFileToDBOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setUploadFileToPathOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDateTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setDocFileAttachOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCNXInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCNXDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCNXOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCNXbyPKOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCNXPKbyNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setAppIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getXMLDocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getERPDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCatalogProdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCatalogProdImgsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCatalogProdStockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSalesRankingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        Private validateAccountByLoginXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private validateAccountByLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDocDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setTaskOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTaskOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTaskCustomFieldValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTaskCustomFieldValueXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setTaskContactRelatedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setTaskNotifyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setTaskCustomFieldValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIDocCompactProcess_ASOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIDocHeaderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIDocDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIDocDetailTaxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIDocDetailTaxExOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIGetXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDIGetXMLReceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDISignXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDISendSignedXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getEDIXMLfromDORLAZAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getEDIXMLfromGPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDINotifyDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setEDINotifyAcknowledgmentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential setting reflects a deliberate choice: either a caller assigned
        ''' UseDefaultCredentials, or the constructor found a non-local endpoint. False only while
        ''' default credentials were switched on implicitly for a local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, so the endpoint from
            ' settings passes through the same credential check as any later change.
            Me.Url = Global.VisualBasic.My.MySettings.Default.VisualBasic_ACLClient_MireVoClientLibrary_v3
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through Me runs the shadowed setter, which marks the choice as explicit.
                ' The following line must come after it to clear that mark, so the credentials
                ' count as implicit and a later move to a non-local URL can turn them off again.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set at once, so later Url changes never
                ' alter UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also adjust credentials. Reading
        ''' it simply returns the base value.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The test reads MyBase.Url before the assignment below, so it compares the old
                ' endpoint with the new value. Example: the proxy is built with a local endpoint
                ' (credentials on, flag false) and is then given a non-local one. All three
                ' conditions hold, so default credentials go off. If the caller had set
                ' UseDefaultCredentials itself, the flag would be true and the setting would stay
                ' as chosen.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly so the flag is not marked explicit,
                    ' which going through the shadowed setter would do.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new endpoint is stored only after the check, whether or not credentials
                ' changed.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that every assignment by a caller also records that the
        ''' value was chosen deliberately, which shields it from the reset in the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once set here the flag stays true for the life of the instance, since no shown
                ' code clears it after construction.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event getGlobalContactCompleted As getGlobalContactCompletedEventHandler
        
        '''<remarks/>
        Public Event getGlobalContactDSCompleted As getGlobalContactDSCompletedEventHandler
        
        '''<remarks/>
        Public Event setContactCompleted As setContactCompletedEventHandler
        
        '''<remarks/>
        Public Event setContactAdvancedCompleted As setContactAdvancedCompletedEventHandler
        
        '''<remarks/>
        Public Event setContactAddressCompleted As setContactAddressCompletedEventHandler
        
        '''<remarks/>
        Public Event setContactCustomFieldValueCompleted As setContactCustomFieldValueCompletedEventHandler
        
        '''<remarks/>
        Public Event getContactCustomFieldValueCompleted As getContactCustomFieldValueCompletedEventHandler
        
        '''<remarks/>
        Public Event setContactExceptionCompleted As setContactExceptionCompletedEventHandler
        
        '''<remarks/>
        Public Event getQDataCompleted As getQDataCompletedEventHandler
        
    End Class
    
End Namespace
