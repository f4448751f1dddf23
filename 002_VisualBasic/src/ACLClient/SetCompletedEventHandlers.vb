Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ACLClient

    ''' <summary>
    ''' Every handler here has the same shape: the sender as Object and an argument type named after
    ''' the call it reports on. If a delegate's argument type changes, a handler declared with the
    ''' old type no longer matches it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setContactCompletedEventHandler(ByVal sender As Object, ByVal e As setContactCompletedEventArgs)

    ''' <summary>
    ''' setContactAdvancedCompletedEventHandler is a separate type from
    ''' setContactCompletedEventHandler even though both have the same shape. A method written
    ''' against one cannot be passed with AddressOf to the other unless Visual Basic's relaxed
    ''' delegate conversion applies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setContactAdvancedCompletedEventHandler(ByVal sender As Object, ByVal e As setContactAdvancedCompletedEventArgs)

    ''' <summary>
    ''' Visual Basic lets a Sub with no parameter list bind to any of these delegates through
    ''' relaxed conversion. Such a handler gets the notification but cannot read the sender or the
    ''' argument object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setContactAddressCompletedEventHandler(ByVal sender As Object, ByVal e As setContactAddressCompletedEventArgs)

    ''' <summary>
    ''' Delegates are multicast: each AddHandler adds one more target, and invocation runs the
    ''' targets in the order they were added. An exception thrown by one target stops the targets
    ''' after it from running.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setContactCustomFieldValueCompletedEventHandler(ByVal sender As Object, ByVal e As setContactCustomFieldValueCompletedEventArgs)

    ''' <summary>
    ''' RemoveHandler removes the last matching target. Removing a target that was never added does
    ''' nothing and raises no error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setContactExceptionCompletedEventHandler(ByVal sender As Object, ByVal e As setContactExceptionCompletedEventArgs)

    ''' <summary>
    ''' The sender is typed Object, so a handler must cast it before using members of the raising
    ''' object. DirectCast throws InvalidCastException if the sender is a different type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setTaskCompletedEventHandler(ByVal sender As Object, ByVal e As setTaskCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setTaskNotifyCompletedEventHandler(ByVal sender As Object, ByVal e As setTaskNotifyCompletedEventArgs)

    ''' <summary>
    ''' Invoking any of these delegates is synchronous. The handler runs on whichever thread raises
    ''' the event, so code that touches UI or shared state must marshal or lock accordingly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setTaskContactRelatedCompletedEventHandler(ByVal sender As Object, ByVal e As setTaskContactRelatedCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setTaskCustomFieldValueCompletedEventHandler(ByVal sender As Object, ByVal e As setTaskCustomFieldValueCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub validateAccountByLoginCompletedEventHandler(ByVal sender As Object, ByVal e As validateAccountByLoginCompletedEventArgs)

    ''' <summary>
    ''' validateAccountByLoginXMLCompletedEventHandler and
    ''' validateAccountByLoginCompletedEventHandler differ only by a name suffix. Wiring a handler
    ''' for one to the other is caught at compile time, through the distinct argument types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub validateAccountByLoginXMLCompletedEventHandler(ByVal sender As Object, ByVal e As validateAccountByLoginXMLCompletedEventArgs)

    ''' <summary>
    ''' The underscore is part of the identifier and must be kept in every reference to this
    ''' delegate and its argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIDocCompactProcess_ASCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIDocCompactProcess_ASCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIDocHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIDocHeaderCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIDocDetailCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIDocDetailCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIDocDetailTaxCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIDocDetailTaxCompletedEventArgs)

    ''' <summary>
    ''' setEDIDocDetailTaxExCompletedEventHandler and setEDIDocDetailTaxCompletedEventHandler are
    ''' unrelated types. Neither converts to the other, so each event needs its own handler or a
    ''' parameterless one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIDocDetailTaxExCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIDocDetailTaxExCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDISignXMLCompletedEventHandler(ByVal sender As Object, ByVal e As setEDISignXMLCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIGetXMLCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIGetXMLCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDIGetXMLReceptionCompletedEventHandler(ByVal sender As Object, ByVal e As setEDIGetXMLReceptionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDISendSignedXMLCompletedEventHandler(ByVal sender As Object, ByVal e As setEDISendSignedXMLCompletedEventArgs)

    ''' <summary>
    ''' setUploadFileToDBCompletedEventHandler and setUploadFileToPathCompletedEventHandler have
    ''' distinct argument types. A single handler can serve both only if declared without
    ''' parameters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setUploadFileToDBCompletedEventHandler(ByVal sender As Object, ByVal e As setUploadFileToDBCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setUploadFileToPathCompletedEventHandler(ByVal sender As Object, ByVal e As setUploadFileToPathCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setDocFileAttachCompletedEventHandler(ByVal sender As Object, ByVal e As setDocFileAttachCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDINotifyDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As setEDINotifyDocumentCompletedEventArgs)

    ''' <summary>
    ''' GeneratedCodeAttribute only adds metadata naming the generating tool. Removing it or
    ''' changing it leaves how the delegate is invoked unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
    Public Delegate Sub setEDINotifyAcknowledgmentCompletedEventHandler(ByVal sender As Object, ByVal e As setEDINotifyAcknowledgmentCompletedEventArgs)

End Namespace
