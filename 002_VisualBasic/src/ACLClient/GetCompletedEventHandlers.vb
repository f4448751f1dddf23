Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace ACLClient
    
    ''' <summary>
    ''' Handler signature for the completion events of the business-data service. sender is the
    ''' client that raised the event, and e carries that operation's outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getContactCustomFieldValueCompletedEventHandler(ByVal sender As Object, ByVal e As getContactCustomFieldValueCompletedEventArgs)
    
    ''' <summary>
    ''' Because sender is typed Object, a handler must cast it back to the client type before using
    ''' it to start another call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getTaskCustomFieldValueCompletedEventHandler(ByVal sender As Object, ByVal e As getTaskCustomFieldValueCompletedEventArgs)
    
    ''' <summary>
    ''' Only the args type separates this delegate from the one above, so a handler written for one
    ''' will not bind to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getTaskCustomFieldValueXMLCompletedEventHandler(ByVal sender As Object, ByVal e As getTaskCustomFieldValueXMLCompletedEventArgs)
    
    ''' <summary>
    ''' These public delegates sit directly in the namespace, so any code that imports ACLClient can
    ''' declare handler methods against them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCatalogProdStockCompletedEventHandler(ByVal sender As Object, ByVal e As getCatalogProdStockCompletedEventArgs)
    
    ''' <summary>
    ''' Like every .NET delegate this one is multicast: handlers run in the order they were
    ''' attached, and an exception thrown by one skips those after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCatalogProdsCompletedEventHandler(ByVal sender As Object, ByVal e As getCatalogProdsCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate is a Sub, so handlers return nothing, and anything they compute must be kept in
    ''' state outside the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCatalogProdImgsCompletedEventHandler(ByVal sender As Object, ByVal e As getCatalogProdImgsCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate binding checks parameter types and order, not parameter names, so a handler may
    ''' name its two parameters anything.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getSalesRankingCompletedEventHandler(ByVal sender As Object, ByVal e As getSalesRankingCompletedEventArgs)
    
    ''' <summary>
    ''' GeneratedCodeAttribute only labels the declaration as tool output and changes nothing about
    ''' how the delegate is invoked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getERPDataCompletedEventHandler(ByVal sender As Object, ByVal e As getERPDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getGlobalContactCompletedEventHandler(ByVal sender As Object, ByVal e As getGlobalContactCompletedEventArgs)
    
    ''' <summary>
    ''' With AddressOf, Visual Basic's relaxed delegate conversion also accepts a handler that
    ''' declares no parameters, for code that only needs to know the call ended.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getUserAccessCompletedEventHandler(ByVal sender As Object, ByVal e As getUserAccessCompletedEventArgs)
    
    ''' <summary>
    ''' Detaching with RemoveHandler needs an AddressOf of the same method on the same object that
    ''' was attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As getLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' This delegate belongs to VisualBasic.ACLClient. It is a different type from any
    ''' getDateTimeCompletedEventHandler in VisualBasic.MIREVOCloud, and the namespace decides which
    ''' one code binds to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As getDateTimeCompletedEventArgs)
    
    ''' <summary>
    ''' Attaching the same method twice makes it run twice for each completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getTaskCompletedEventHandler(ByVal sender As Object, ByVal e As getTaskCompletedEventArgs)
    
    ''' <summary>
    ''' This one is the only delegate in the file whose name starts with set. Its e type is still
    ''' specific to that operation, so handlers written for other delegates cannot be reused here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub setAppIDCompletedEventHandler(ByVal sender As Object, ByVal e As setAppIDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getXMLDocCompletedEventHandler(ByVal sender As Object, ByVal e As getXMLDocCompletedEventArgs)
    
    ''' <summary>
    ''' The raiser passes Me as sender, so for this delegate sender is the MireVoClientLibrary_v3
    ''' instance whose getEDIXMLfromDORLAZAAsync started the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getEDIXMLfromDORLAZACompletedEventHandler(ByVal sender As Object, ByVal e As getEDIXMLfromDORLAZACompletedEventArgs)
    
    ''' <summary>
    ''' The userState given to getEDIXMLfromGPAsync is passed into the args this handler receives,
    ''' which is how a handler tells overlapping calls apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getEDIXMLfromGPCompletedEventHandler(ByVal sender As Object, ByVal e As getEDIXMLfromGPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getGlobalContactDSCompletedEventHandler(ByVal sender As Object, ByVal e As getGlobalContactDSCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that throws sends the exception out through RaiseEvent into the code that raised
    ''' the event, so failures are better recorded inside the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getDocDataCompletedEventHandler(ByVal sender As Object, ByVal e As getDocDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getQDataCompletedEventHandler(ByVal sender As Object, ByVal e As getQDataCompletedEventArgs)
    
    ''' <summary>
    ''' The five getCNX delegates from here down each take their own args type, so every one of
    ''' those operations needs a handler with a matching signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCNXCompletedEventHandler(ByVal sender As Object, ByVal e As getCNXCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCNXDataCompletedEventHandler(ByVal sender As Object, ByVal e As getCNXDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCNXbyPKCompletedEventHandler(ByVal sender As Object, ByVal e As getCNXbyPKCompletedEventArgs)
    
    ''' <summary>
    ''' Nothing in these declarations limits when a handler runs; that depends only on when the
    ''' matching event is raised.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCNXPKbyNameCompletedEventHandler(ByVal sender As Object, ByVal e As getCNXPKbyNameCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for one operation cannot be attached to another operation's event, because each
    ''' delegate takes its own event-args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub getCNXInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getCNXInfoCompletedEventArgs)
End Namespace
