Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ACLClient
    
    Partial Public Class MireVoClientLibrary_v3
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event setUploadFileToDBCompleted As setUploadFileToDBCompletedEventHandler
        
        '''<remarks/>
        Public Event setUploadFileToPathCompleted As setUploadFileToPathCompletedEventHandler
        
        '''<remarks/>
        Public Event getDateTimeCompleted As getDateTimeCompletedEventHandler
        
        '''<remarks/>
        Public Event setDocFileAttachCompleted As setDocFileAttachCompletedEventHandler
        
        '''<remarks/>
        Public Event getCNXInfoCompleted As getCNXInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event getCNXDataCompleted As getCNXDataCompletedEventHandler
        
        '''<remarks/>
        Public Event getCNXCompleted As getCNXCompletedEventHandler
        
        '''<remarks/>
        Public Event getCNXbyPKCompleted As getCNXbyPKCompletedEventHandler
        
        '''<remarks/>
        Public Event getCNXPKbyNameCompleted As getCNXPKbyNameCompletedEventHandler
        
        '''<remarks/>
        Public Event getLicenseCompleted As getLicenseCompletedEventHandler
        
        '''<remarks/>
        Public Event setAppIDCompleted As setAppIDCompletedEventHandler
        
        '''<remarks/>
        Public Event getXMLDocCompleted As getXMLDocCompletedEventHandler
        
        '''<remarks/>
        Public Event getERPDataCompleted As getERPDataCompletedEventHandler
        
        '''<remarks/>
        Public Event getCatalogProdsCompleted As getCatalogProdsCompletedEventHandler
        
        '''<remarks/>
        Public Event getCatalogProdImgsCompleted As getCatalogProdImgsCompletedEventHandler
        
        '''<remarks/>
        Public Event getCatalogProdStockCompleted As getCatalogProdStockCompletedEventHandler
        
        '''<remarks/>
        Public Event getSalesRankingCompleted As getSalesRankingCompletedEventHandler
        
        '''<remarks/>
        Public Event getUserAccessCompleted As getUserAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event validateAccountByLoginXMLCompleted As validateAccountByLoginXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event validateAccountByLoginCompleted As validateAccountByLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event getDocDataCompleted As getDocDataCompletedEventHandler
        
        '''<remarks/>
        Public Event setTaskCompleted As setTaskCompletedEventHandler
        
        '''<remarks/>
        Public Event getTaskCompleted As getTaskCompletedEventHandler
        
        '''<remarks/>
        Public Event getTaskCustomFieldValueCompleted As getTaskCustomFieldValueCompletedEventHandler
        
    End Class
    
End Namespace
