' A SOAP client proxy that calls a remote web service over HTTP to retrieve test sets, read server
' information and open, authenticate and close a session. Each remote operation has a blocking
' method that passes its arguments to the inherited Invoke and casts the first returned element,
' plus two Async overloads that pass the same arguments to InvokeAsync with a cached callback.
' When an asynchronous call finishes, the private On...OperationCompleted handler wraps the
' InvokeCompletedEventArgs in an operation-specific args object and raises the matching public
' Completed event. The callback fields are created on first use and then shared by every later
' async call of that operation, and the caller tells those calls apart by userState.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport
    
    Partial Public Class ImportExport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback handed to InvokeAsync for this operation; it stays Nothing until the first
        ''' async call creates it, and every later call reuses the same delegate.
        ''' </summary>
        Private TestSet_RetrieveForOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private System_GetServerDateTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private System_GetWebServerUrlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private System_GetProductNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Connection_AuthenticateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Connection_Authenticate2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Connection_DisconnectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Connection_ConnectToProjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised once per finished asynchronous call, with the result, error, cancellation flag
        ''' and the caller's userState, after the matching private completion handler has run.
        ''' </summary>
        Public Event TestSet_RetrieveCompleted As TestSet_RetrieveCompletedEventHandler
        
        Public Event TestSet_RetrieveForOwnerCompleted As TestSet_RetrieveForOwnerCompletedEventHandler
        
        Public Event System_GetServerDateTimeCompleted As System_GetServerDateTimeCompletedEventHandler
        
        Public Event System_GetWebServerUrlCompleted As System_GetWebServerUrlCompletedEventHandler
        
        Public Event System_GetProductNameCompleted As System_GetProductNameCompletedEventHandler
        
        Public Event Connection_AuthenticateCompleted As Connection_AuthenticateCompletedEventHandler
        
        Public Event Connection_Authenticate2Completed As Connection_Authenticate2CompletedEventHandler
        
        Public Event Connection_DisconnectCompleted As Connection_DisconnectCompletedEventHandler
        
        Public Event Connection_ConnectToProjectCompleted As Connection_ConnectToProjectCompletedEventHandler
        
        ''' <summary>
        ''' Completion handler for the TestSet_Retrieve operation; it turns the base class's generic
        ''' completion object into the typed TestSet_RetrieveCompleted event.
        ''' </summary>
        Private Sub OnTestSet_RetrieveOperationCompleted(ByVal arg As Object)
            ' VB exposes an event's hidden delegate as the event name plus "Event"; when it is
            ' Nothing no handler is attached, so the cast and the args object are skipped
            ' entirely.
            If (Not (Me.TestSet_RetrieveCompletedEvent) Is Nothing) Then
                ' The base class passes the completion state as Object, and for these operations
                ' it is an InvokeCompletedEventArgs, so the cast recovers the results, error,
                ' cancellation flag and userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the deserialized return values; the typed args class is left to
                ' read them, and when Error is set the call failed.
                RaiseEvent TestSet_RetrieveCompleted(Me, New TestSet_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request element is named after the method and
        ''' wraps the parameters, and the action and namespace strings must match what the service
        ''' expects for the call to be bound on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_RetrieveForOwner", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestSet_RetrieveForOwner() As RemoteTestSet()
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' equal the method name exactly; the empty array means the call sends no parameters. A
            ' SOAP fault from the server surfaces here as a SoapException.
            Dim results() As Object = Me.Invoke("TestSet_RetrieveForOwner", New Object(-1) {})
            ' Element 0 of the results array is the operation's return value, deserialized into an
            ' array of RemoteTestSet by the XML serializer.
            Return CType(results(0),RemoteTestSet())
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the call with no userState.
        ''' </summary>
        Public Overloads Sub TestSet_RetrieveForOwnerAsync()
            Me.TestSet_RetrieveForOwnerAsync(Nothing)
        End Sub
        
        Public Overloads Sub TestSet_RetrieveForOwnerAsync(ByVal userState As Object)
            ' The delegate is created lazily and kept, so repeated async calls do not allocate a
            ' new callback each time.
            If (Me.TestSet_RetrieveForOwnerOperationCompleted Is Nothing) Then
                Me.TestSet_RetrieveForOwnerOperationCompleted = AddressOf Me.OnTestSet_RetrieveForOwnerOperationCompleted
            End If
            ' Returns at once without waiting; the outcome arrives only through
            ' TestSet_RetrieveForOwnerCompleted, carrying the userState given here.
            Me.InvokeAsync("TestSet_RetrieveForOwner", New Object(-1) {}, Me.TestSet_RetrieveForOwnerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the generic completion for TestSet_RetrieveForOwner into its typed event,
        ''' following the same handler-check, cast and raise steps as every other handler in the
        ''' class.
        ''' </summary>
        Private Sub OnTestSet_RetrieveForOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestSet_RetrieveForOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestSet_RetrieveForOwnerCompleted(Me, New TestSet_RetrieveForOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped document/literal binding as the other operations, differing only in the
        ''' action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/System_GetServerDateTime", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function System_GetServerDateTime() As Date
            Dim results() As Object = Me.Invoke("System_GetServerDateTime", New Object(-1) {})
            ' The server's date and time arrive as the first result element and are unboxed to
            ' Date.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub System_GetServerDateTimeAsync()
            Me.System_GetServerDateTimeAsync(Nothing)
        End Sub
        
        Public Overloads Sub System_GetServerDateTimeAsync(ByVal userState As Object)
            If (Me.System_GetServerDateTimeOperationCompleted Is Nothing) Then
                Me.System_GetServerDateTimeOperationCompleted = AddressOf Me.OnSystem_GetServerDateTimeOperationCompleted
            End If
            Me.InvokeAsync("System_GetServerDateTime", New Object(-1) {}, Me.System_GetServerDateTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSystem_GetServerDateTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.System_GetServerDateTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent System_GetServerDateTimeCompleted(Me, New System_GetServerDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the server for a URL string; the blocking form returns it directly and the Async
        ''' forms deliver it through System_GetWebServerUrlCompleted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/System_GetWebServerUrl", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function System_GetWebServerUrl() As String
            Dim results() As Object = Me.Invoke("System_GetWebServerUrl", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub System_GetWebServerUrlAsync()
            Me.System_GetWebServerUrlAsync(Nothing)
        End Sub
        
        Public Overloads Sub System_GetWebServerUrlAsync(ByVal userState As Object)
            If (Me.System_GetWebServerUrlOperationCompleted Is Nothing) Then
                Me.System_GetWebServerUrlOperationCompleted = AddressOf Me.OnSystem_GetWebServerUrlOperationCompleted
            End If
            Me.InvokeAsync("System_GetWebServerUrl", New Object(-1) {}, Me.System_GetWebServerUrlOperationCompleted, userState)
        End Sub
        
        Private Sub OnSystem_GetWebServerUrlOperationCompleted(ByVal arg As Object)
            If (Not (Me.System_GetWebServerUrlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent System_GetWebServerUrlCompleted(Me, New System_GetWebServerUrlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the server for a name string, with the same blocking and asynchronous pairing as
        ''' the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/System_GetProductName", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function System_GetProductName() As String
            Dim results() As Object = Me.Invoke("System_GetProductName", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub System_GetProductNameAsync()
            Me.System_GetProductNameAsync(Nothing)
        End Sub
        
        Public Overloads Sub System_GetProductNameAsync(ByVal userState As Object)
            If (Me.System_GetProductNameOperationCompleted Is Nothing) Then
                Me.System_GetProductNameOperationCompleted = AddressOf Me.OnSystem_GetProductNameOperationCompleted
            End If
            Me.InvokeAsync("System_GetProductName", New Object(-1) {}, Me.System_GetProductNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnSystem_GetProductNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.System_GetProductNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent System_GetProductNameCompleted(Me, New System_GetProductNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a user name and password and returns the server's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Connection_Authenticate", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Connection_Authenticate(ByVal userName As String, ByVal password As String) As Boolean
            ' The serializer maps the array to the method's parameters by position, so the order
            ' userName, password must match the signature.
            Dim results() As Object = Me.Invoke("Connection_Authenticate", New Object() {userName, password})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Connection_AuthenticateAsync(ByVal userName As String, ByVal password As String)
            Me.Connection_AuthenticateAsync(userName, password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes the credentials together with the cached callback; the Boolean answer is read
        ''' from the Connection_AuthenticateCompleted args.
        ''' </summary>
        Public Overloads Sub Connection_AuthenticateAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            If (Me.Connection_AuthenticateOperationCompleted Is Nothing) Then
                Me.Connection_AuthenticateOperationCompleted = AddressOf Me.OnConnection_AuthenticateOperationCompleted
            End If
            Me.InvokeAsync("Connection_Authenticate", New Object() {userName, password}, Me.Connection_AuthenticateOperationCompleted, userState)
        End Sub
        
        Private Sub OnConnection_AuthenticateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Connection_AuthenticateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Connection_AuthenticateCompleted(Me, New Connection_AuthenticateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Variant of Connection_Authenticate that also sends a plug-in name as a third parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Connection_Authenticate2", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Connection_Authenticate2(ByVal userName As String, ByVal password As String, ByVal plugInName As String) As Boolean
            ' Argument order userName, password, plugInName follows the parameter order of this
            ' method's signature.
            Dim results() As Object = Me.Invoke("Connection_Authenticate2", New Object() {userName, password, plugInName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Connection_Authenticate2Async(ByVal userName As String, ByVal password As String, ByVal plugInName As String)
            Me.Connection_Authenticate2Async(userName, password, plugInName, Nothing)
        End Sub
        
        Public Overloads Sub Connection_Authenticate2Async(ByVal userName As String, ByVal password As String, ByVal plugInName As String, ByVal userState As Object)
            If (Me.Connection_Authenticate2OperationCompleted Is Nothing) Then
                Me.Connection_Authenticate2OperationCompleted = AddressOf Me.OnConnection_Authenticate2OperationCompleted
            End If
            Me.InvokeAsync("Connection_Authenticate2", New Object() {userName, password, plugInName}, Me.Connection_Authenticate2OperationCompleted, userState)
        End Sub
        
        Private Sub OnConnection_Authenticate2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Connection_Authenticate2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Connection_Authenticate2Completed(Me, New Connection_Authenticate2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation with no parameters and no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Connection_Disconnect", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Connection_Disconnect()
            ' The results array is discarded because the operation returns nothing.
            Me.Invoke("Connection_Disconnect", New Object(-1) {})
        End Sub
        
        Public Overloads Sub Connection_DisconnectAsync()
            Me.Connection_DisconnectAsync(Nothing)
        End Sub
        
        Public Overloads Sub Connection_DisconnectAsync(ByVal userState As Object)
            If (Me.Connection_DisconnectOperationCompleted Is Nothing) Then
                Me.Connection_DisconnectOperationCompleted = AddressOf Me.OnConnection_DisconnectOperationCompleted
            End If
            Me.InvokeAsync("Connection_Disconnect", New Object(-1) {}, Me.Connection_DisconnectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Connection_Disconnect.
        ''' </summary>
        Private Sub OnConnection_DisconnectOperationCompleted(ByVal arg As Object)
            If (Not (Me.Connection_DisconnectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value there are no Results to carry, so the plain
                ' AsyncCompletedEventArgs holds only the error, cancellation flag and userState.
                RaiseEvent Connection_DisconnectCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a project id and returns the server's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Connection_ConnectToProject", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Connection_ConnectToProject(ByVal projectId As Integer) As Boolean
            ' The Integer is boxed into the Object array as the only request parameter.
            Dim results() As Object = Me.Invoke("Connection_ConnectToProject", New Object() {projectId})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Connection_ConnectToProjectAsync(ByVal projectId As Integer)
            Me.Connection_ConnectToProjectAsync(projectId, Nothing)
        End Sub
        
        Public Overloads Sub Connection_ConnectToProjectAsync(ByVal projectId As Integer, ByVal userState As Object)
            If (Me.Connection_ConnectToProjectOperationCompleted Is Nothing) Then
                Me.Connection_ConnectToProjectOperationCompleted = AddressOf Me.OnConnection_ConnectToProjectOperationCompleted
            End If
            ' Same lazy callback and fire-and-return pattern as the other Async overloads, with
            ' the project id as the only argument.
            Me.InvokeAsync("Connection_ConnectToProject", New Object() {projectId}, Me.Connection_ConnectToProjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnConnection_ConnectToProjectOperationCompleted(ByVal arg As Object)
            If (Not (Me.Connection_ConnectToProjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Connection_ConnectToProjectCompleted(Me, New Connection_ConnectToProjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows re-declares the base class's CancelAsync as Public so callers can reach it; the
        ''' base class tracks pending calls by userState, so only the call started with that same
        ''' object is targeted.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url returns False here before it reaches the Uri constructor, which would
            ' throw on Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string, so
            ' such input ends in an exception rather than a False result.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When the URI names no port, Port reports the scheme's default, such as 80 for http
            ' or 443 for https; both are below 1024, so the result is False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
