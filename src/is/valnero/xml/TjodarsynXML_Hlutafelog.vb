' Client proxy for a SOAP web service, where each remote operation gets a blocking method and an
' event-based asynchronous pair. The blocking method passes the operation name and an argument
' array to the base class Invoke and casts the first result. The async method caches a completion
' callback and calls InvokeAsync. That callback wraps the base completion data in
' operation-specific event args and raises the matching event. The constructor takes the endpoint
' from application settings, and the shadowed Url and UseDefaultCredentials properties share one
' flag so that default credentials switched on for a local endpoint are dropped when the URL moves
' elsewhere, unless the caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace [is].valnero.xml
    
    ''' <summary>
    ''' The binding name and namespace here must match the service description, since every SOAP
    ''' action below is built under the same namespace; DebuggerStepThrough makes the debugger step
    ''' over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TjodarsynXML_HlutafelogSoap", [Namespace]:="http://xml.valnero.example/")>  _
    Public Class TjodarsynXML_Hlutafelog
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each callback field stays Nothing until the first asynchronous call of its operation,
        ''' then the same delegate is reused for every later call.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        Private GetHlutafelagOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTengistStjornumOperationCompleted As System.Threading.SendOrPostCallback

        Private GetYmsarUpplOperationCompleted As System.Threading.SendOrPostCallback

        Private GetBrKennitolurOperationCompleted As System.Threading.SendOrPostCallback

        Private GetFyrirtaeki_Grunn2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller, or the constructor for a non-local endpoint, has decided the
        ''' credentials; the Url setter then never changes UseDefaultCredentials on its own.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowing Url setter below, so the local-endpoint
            ' credential check runs on it.
            Me.Url = Global.Hlutafelagasyn.Settings.Default.TjodarsynXML_Hlutafelog
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marking a non-local endpoint as explicit means later URL changes leave
                ' UseDefaultCredentials as the caller leaves it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Private Function IsLocalFileSystemWebService(url As String) As Boolean
            If ((((url Is Nothing)  _
                        OrElse (url = String.Empty)) = true) ) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) = true) ) Then
                Return true
            End If
            Return false
        End Function

        ''' <summary>
        ''' Shadows means this logic runs only when the object is used through this type, not
        ''' through a SoapHttpClientProtocol reference.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly, so the flag stays False and a later
                    ' switch back to a local URL does not turn credentials on again.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any caller assignment counts as explicit, which stops the Url setter from
                ' overriding it afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.example/HelloWorld", RequestNamespace:="http://xml.valnero.example/", ResponseNamespace:="http://xml.valnero.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' The empty argument array matches an operation with no parameters; results(0) holds
            ' the service's return value.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Raised only by asynchronous calls; the blocking HelloWorld never raises it.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub

        ''' <summary>
        ''' userState travels unchanged to the completion event and is also the key that CancelAsync
        ''' uses to find a pending call.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' The delegate is created once and cached, so repeated async calls reuse it.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The base class calls this when InvokeAsync finishes, passing InvokeCompletedEventArgs.
        ''' HelloWorldCompletedEvent is the hidden backing field of the event and is Nothing when no
        ''' handler is attached, in which case the result is discarded.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args, so a
                ' handler must check Error and Cancelled before reading the result.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.example/GetHlutafelag", RequestNamespace:="http://xml.valnero.example/", ResponseNamespace:="http://xml.valnero.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHlutafelag(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal str_Na_i_heimili As String) As XML_Hlutafelag
            ' The array order must follow this method's parameter order, because the base class
            ' pairs values with parameters by position when it builds the wrapped request.
            Dim results() As Object = Me.Invoke("GetHlutafelag", New Object() {str_Ktala, str_PassWord, str_Na_i_heimili})
            Return CType(results(0),XML_Hlutafelag)
        End Function

        Public Event GetHlutafelagCompleted As GetHlutafelagCompletedEventHandler

        Public Overloads Sub GetHlutafelagAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal str_Na_i_heimili As String)
            ' Same call with no userState, so completion handlers receive Nothing as UserState.
            Me.GetHlutafelagAsync(str_Ktala, str_PassWord, str_Na_i_heimili, Nothing)
        End Sub

        Public Overloads Sub GetHlutafelagAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal str_Na_i_heimili As String, ByVal userState As Object)
            If (Me.GetHlutafelagOperationCompleted Is Nothing) Then
                Me.GetHlutafelagOperationCompleted = AddressOf Me.OnGetHlutafelagOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking GetHlutafelag, so both
            ' paths produce the same request.
            Me.InvokeAsync("GetHlutafelag", New Object() {str_Ktala, str_PassWord, str_Na_i_heimili}, Me.GetHlutafelagOperationCompleted, userState)
        End Sub

        Private Sub OnGetHlutafelagOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler listens for GetHlutafelagCompleted.
            If (Not (Me.GetHlutafelagCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHlutafelagCompleted(Me, New GetHlutafelagCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.example/GetTengistStjornum", RequestNamespace:="http://xml.valnero.example/", ResponseNamespace:="http://xml.valnero.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTengistStjornum(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal str_Na_i_heimili As String) As XML_Stjornir
            ' Uses the same three-value order as GetHlutafelag; only the operation name and the
            ' result type differ.
            Dim results() As Object = Me.Invoke("GetTengistStjornum", New Object() {str_Ktala, str_PassWord, str_Na_i_heimili})
            Return CType(results(0),XML_Stjornir)
        End Function

        Public Event GetTengistStjornumCompleted As GetTengistStjornumCompletedEventHandler

        Public Overloads Sub GetTengistStjornumAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal str_Na_i_heimili As String)
            ' Forwards with Nothing as userState.
            Me.GetTengistStjornumAsync(str_Ktala, str_PassWord, str_Na_i_heimili, Nothing)
        End Sub

        Public Overloads Sub GetTengistStjornumAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal str_Na_i_heimili As String, ByVal userState As Object)
            If (Me.GetTengistStjornumOperationCompleted Is Nothing) Then
                Me.GetTengistStjornumOperationCompleted = AddressOf Me.OnGetTengistStjornumOperationCompleted
            End If
            ' The cached callback routes completion to OnGetTengistStjornumOperationCompleted.
            Me.InvokeAsync("GetTengistStjornum", New Object() {str_Ktala, str_PassWord, str_Na_i_heimili}, Me.GetTengistStjornumOperationCompleted, userState)
        End Sub

        Private Sub OnGetTengistStjornumOperationCompleted(ByVal arg As Object)
            ' The result is dropped when no handler is attached to GetTengistStjornumCompleted.
            If (Not (Me.GetTengistStjornumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTengistStjornumCompleted(Me, New GetTengistStjornumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.example/GetYmsarUppl", RequestNamespace:="http://xml.valnero.example/", ResponseNamespace:="http://xml.valnero.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetYmsarUppl(ByVal str_PassWord As String) As XML_HFINFO
            ' This operation takes only the password, so the argument array has a single element.
            Dim results() As Object = Me.Invoke("GetYmsarUppl", New Object() {str_PassWord})
            Return CType(results(0),XML_HFINFO)
        End Function

        Public Event GetYmsarUpplCompleted As GetYmsarUpplCompletedEventHandler

        Public Overloads Sub GetYmsarUpplAsync(ByVal str_PassWord As String)
            ' Forwards with Nothing as userState.
            Me.GetYmsarUpplAsync(str_PassWord, Nothing)
        End Sub

        Public Overloads Sub GetYmsarUpplAsync(ByVal str_PassWord As String, ByVal userState As Object)
            If (Me.GetYmsarUpplOperationCompleted Is Nothing) Then
                Me.GetYmsarUpplOperationCompleted = AddressOf Me.OnGetYmsarUpplOperationCompleted
            End If
            ' Sends the one-element array through the cached GetYmsarUppl callback.
            Me.InvokeAsync("GetYmsarUppl", New Object() {str_PassWord}, Me.GetYmsarUpplOperationCompleted, userState)
        End Sub

        Private Sub OnGetYmsarUpplOperationCompleted(ByVal arg As Object)
            ' Raises GetYmsarUpplCompleted only when at least one handler is attached.
            If (Not (Me.GetYmsarUpplCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetYmsarUpplCompleted(Me, New GetYmsarUpplCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.example/GetBrKennitolur", RequestNamespace:="http://xml.valnero.example/", ResponseNamespace:="http://xml.valnero.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBrKennitolur(ByVal str_PassWord As String, ByVal str_Br_Dag As String, ByVal str_Br_Man As String, ByVal str_Br_Artal As String) As XML_Breyt
            ' The date travels as three separate strings in the order day, month, year, after the
            ' password. No parsing or range check happens on the client, so any text reaches the
            ' service as given.
            Dim results() As Object = Me.Invoke("GetBrKennitolur", New Object() {str_PassWord, str_Br_Dag, str_Br_Man, str_Br_Artal})
            Return CType(results(0),XML_Breyt)
        End Function

        Public Event GetBrKennitolurCompleted As GetBrKennitolurCompletedEventHandler

        Public Overloads Sub GetBrKennitolurAsync(ByVal str_PassWord As String, ByVal str_Br_Dag As String, ByVal str_Br_Man As String, ByVal str_Br_Artal As String)
            ' Forwards with Nothing as userState.
            Me.GetBrKennitolurAsync(str_PassWord, str_Br_Dag, str_Br_Man, str_Br_Artal, Nothing)
        End Sub

        Public Overloads Sub GetBrKennitolurAsync(ByVal str_PassWord As String, ByVal str_Br_Dag As String, ByVal str_Br_Man As String, ByVal str_Br_Artal As String, ByVal userState As Object)
            If (Me.GetBrKennitolurOperationCompleted Is Nothing) Then
                Me.GetBrKennitolurOperationCompleted = AddressOf Me.OnGetBrKennitolurOperationCompleted
            End If
            ' Keep this argument order identical to the blocking GetBrKennitolur.
            Me.InvokeAsync("GetBrKennitolur", New Object() {str_PassWord, str_Br_Dag, str_Br_Man, str_Br_Artal}, Me.GetBrKennitolurOperationCompleted, userState)
        End Sub

        Private Sub OnGetBrKennitolurOperationCompleted(ByVal arg As Object)
            ' Raises GetBrKennitolurCompleted only when a handler is attached.
            If (Not (Me.GetBrKennitolurCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBrKennitolurCompleted(Me, New GetBrKennitolurCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.example/GetFyrirtaeki_Grunn2", RequestNamespace:="http://xml.valnero.example/", ResponseNamespace:="http://xml.valnero.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFyrirtaeki_Grunn2(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Fyrirt_Grunn2
            ' Here str_Ktala comes before the password, the same order as the other Ktala
            ' operations.
            Dim results() As Object = Me.Invoke("GetFyrirtaeki_Grunn2", New Object() {str_Ktala, str_PassWord})
            Return CType(results(0),XML_Fyrirt_Grunn2)
        End Function

        Public Event GetFyrirtaeki_Grunn2Completed As GetFyrirtaeki_Grunn2CompletedEventHandler

        Public Overloads Sub GetFyrirtaeki_Grunn2Async(ByVal str_Ktala As String, ByVal str_PassWord As String)
            ' Forwards with Nothing as userState.
            Me.GetFyrirtaeki_Grunn2Async(str_Ktala, str_PassWord, Nothing)
        End Sub

        Public Overloads Sub GetFyrirtaeki_Grunn2Async(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            If (Me.GetFyrirtaeki_Grunn2OperationCompleted Is Nothing) Then
                Me.GetFyrirtaeki_Grunn2OperationCompleted = AddressOf Me.OnGetFyrirtaeki_Grunn2OperationCompleted
            End If
            ' Sends both values through the cached GetFyrirtaeki_Grunn2 callback.
            Me.InvokeAsync("GetFyrirtaeki_Grunn2", New Object() {str_Ktala, str_PassWord}, Me.GetFyrirtaeki_Grunn2OperationCompleted, userState)
        End Sub

        Private Sub OnGetFyrirtaeki_Grunn2OperationCompleted(ByVal arg As Object)
            ' Raises GetFyrirtaeki_Grunn2Completed only when a handler is attached.
            If (Not (Me.GetFyrirtaeki_Grunn2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFyrirtaeki_Grunn2Completed(Me, New GetFyrirtaeki_Grunn2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending asynchronous call started with the
        ''' same userState; that call's completion event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub [CancelAsync](ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

    End Class

End Namespace
