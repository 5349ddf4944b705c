''' <summary>
''' Declares the handler signatures for the completion of six asynchronous web-service operations.
''' Each takes the sender and the CompletedEventArgs type named after the same operation, which must
''' exist in the [is].valnero.xml namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetBrKennitolurCompletedEventHandler(ByVal sender As Object, ByVal e As [is].valnero.xml.GetBrKennitolurCompletedEventArgs)

''' <summary>
''' A handler for GetFyrirtaeki_Grunn2 completion must take exactly this args type. A handler
''' written for another operation's args type cannot be assigned to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetFyrirtaeki_Grunn2CompletedEventHandler(ByVal sender As Object, ByVal e As [is].valnero.xml.GetFyrirtaeki_Grunn2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetHlutafelagCompletedEventHandler(ByVal sender As Object, ByVal e As [is].valnero.xml.GetHlutafelagCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetTengistStjornumCompletedEventHandler(ByVal sender As Object, ByVal e As [is].valnero.xml.GetTengistStjornumCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub GetYmsarUpplCompletedEventHandler(ByVal sender As Object, ByVal e As [is].valnero.xml.GetYmsarUpplCompletedEventArgs)

''' <summary>
''' HelloWorld follows the same pattern as the other operations, with its own args type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As [is].valnero.xml.HelloWorldCompletedEventArgs)
