Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MIREVOCloud

    ''' <summary>
    ''' Handlers in this namespace take this namespace's argument types, never those of
    ''' VisualBasic.ACLClient, even where the call names match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0")> _
    Public Delegate Sub getDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As getDateTimeCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0")> _
    Public Delegate Sub setMessageCompletedEventHandler(ByVal sender As Object, ByVal e As setMessageCompletedEventArgs)

    ''' <summary>
    ''' This has the same name as the delegate in VisualBasic.ACLClient, but it is a separate
    ''' type whose argument is this namespace's own event argument type. A handler written for one
    ''' service therefore cannot be attached to the other service's upload event. Code that imports
    ''' both namespaces must qualify the name, or the reference is ambiguous.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0")> _
    Public Delegate Sub setUploadFileToDBCompletedEventHandler(ByVal sender As Object, ByVal e As setUploadFileToDBCompletedEventArgs)

    ''' <summary>
    ''' This shares its name with the first service's upload-to-path delegate but is a distinct
    ''' type. Qualify it with its namespace whenever both namespaces are imported.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0")> _
    Public Delegate Sub setUploadFileToPathCompletedEventHandler(ByVal sender As Object, ByVal e As setUploadFileToPathCompletedEventArgs)

    ''' <summary>
    ''' This is distinct from the first service's contact exception delegate despite the identical
    ''' name. Each accepts only its own namespace's argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0")> _
    Public Delegate Sub setContactExceptionCompletedEventHandler(ByVal sender As Object, ByVal e As setContactExceptionCompletedEventArgs)

End Namespace
