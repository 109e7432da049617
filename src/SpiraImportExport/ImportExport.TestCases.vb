Option Strict On
Option Explicit On


Namespace SpiraImportExport
    
    Partial Public Class ImportExport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' UserState comes back unchanged in the completion event. It is the only way to match a
        ''' reply to the call that started it when several are outstanding.
        ''' </summary>
        Public Overloads Sub Requirement_RetrieveByIdAsync(ByVal requirementId As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and reused for
            ' every later call of this operation. One delegate per operation serves the client for
            ' its whole life.
            If (Me.Requirement_RetrieveByIdOperationCompleted Is Nothing) Then
                ' AddressOf Me.OnRequirement_RetrieveByIdOperationCompleted binds the callback to
                ' this client instance. A completion from this client therefore raises this
                ' client's own event and never reaches another instance's handlers.
                Me.Requirement_RetrieveByIdOperationCompleted = AddressOf Me.OnRequirement_RetrieveByIdOperationCompleted
            End If
            ' InvokeAsync looks up the SOAP method metadata by this name. The string must stay
            ' equal to the name of the attributed synchronous method. The array is positional and
            ' must keep that method's parameter order.
            Me.InvokeAsync("Requirement_RetrieveById", New Object() {requirementId}, Me.Requirement_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This method is reached through the cached completion delegate. Its single Object
        ''' parameter is what lets it be wrapped by AddressOf as that callback, which is why the
        ''' real argument type has to be recovered by a cast inside.
        ''' </summary>
        Private Sub OnRequirement_RetrieveByIdOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completion is dropped, including any fault or
            ' transport error held in invokeArgs.Error. Attach the handler before starting the
            ' call.
            If (Not (Me.Requirement_RetrieveByIdCompletedEvent) Is Nothing) Then
                ' The protocol always hands an InvokeCompletedEventArgs to this delegate. The cast
                ' holds as long as this method is reached only through the delegate set in the
                ' Async overload.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are gathered into one typed argument
                ' object for the handler. This method is posted through the asynchronous operation
                ' begun by InvokeAsync, so the event arrives on the synchronization context that
                ' was current when the call started.
                RaiseEvent Requirement_RetrieveByIdCompleted(Me, New Requirement_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the server's contract exactly. Otherwise
        ''' the request is not routed to this operation, or the reply elements are not matched on
        ''' the way back. startingRow and numberOfRows pass through unchecked, so paging limits are
        ''' left to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Requirement_Retrieve(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteRequirement()
            ' Invoke blocks until the reply arrives. It throws on a SOAP fault or transport
            ' failure, so nothing is returned in that case.
            Dim results() As Object = Me.Invoke("Requirement_Retrieve", New Object() {remoteFilters, startingRow, numberOfRows})
            ' A wrapped response puts the single return value at results(0). A nil or absent
            ' element gives Nothing, not an empty array, so callers must check for Nothing before
            ' looping.
            Return CType(results(0),RemoteRequirement())
        End Function
        
        ''' <summary>
        ''' This convenience form forwards to the four-argument overload. Delegate setup and the
        ''' InvokeAsync call for this operation therefore stay in one place, and a change made there
        ''' covers both entry points.
        ''' </summary>
        Public Overloads Sub Requirement_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            ' Passing Nothing as userState leaves handlers no way to tell concurrent calls of this
            ' operation apart by UserState.
            Me.Requirement_RetrieveAsync(remoteFilters, startingRow, numberOfRows, Nothing)
        End Sub
        
        ''' <summary>
        ''' A non-Nothing userState must be unique among this client's outstanding calls. The
        ''' protocol raises an exception when a userState already belongs to a pending call. The
        ''' same object is what CancelAsync takes to cancel this particular call.
        ''' </summary>
        Public Overloads Sub Requirement_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            ' If two threads reach this check together, both store a delegate to the same method.
            ' Whichever assignment lands last behaves identically, so the race changes nothing
            ' observable.
            If (Me.Requirement_RetrieveOperationCompleted Is Nothing) Then
                Me.Requirement_RetrieveOperationCompleted = AddressOf Me.OnRequirement_RetrieveOperationCompleted
            End If
            ' Shares its parameter order with Requirement_Retrieve. A change to one array must be
            ' made in the other.
            Me.InvokeAsync("Requirement_Retrieve", New Object() {remoteFilters, startingRow, numberOfRows}, Me.Requirement_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once for each Requirement_RetrieveAsync call, whether the call succeeded,
        ''' faulted or was cancelled. All three outcomes travel through the same args object.
        ''' </summary>
        Private Sub OnRequirement_RetrieveOperationCompleted(ByVal arg As Object)
            ' The test reads the hidden backing field that VB generates for the event. RaiseEvent
            ' checks that field for Nothing on its own as well, so this outer check mainly skips
            ' the cast and the args allocation when no handler is listening.
            If (Not (Me.Requirement_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is passed through whole, exactly as the protocol delivered
                ' it. After an error or a cancel, a handler should look at Error and Cancelled
                ' before reaching for the returned requirements.
                RaiseEvent Requirement_RetrieveCompleted(Me, New Requirement_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped style makes the request element carry the method name, and its children carry
        ''' the parameter names of this synchronous method. Renaming remoteRequirement therefore
        ''' changes the XML sent. Literal use writes plain schema XML with no SOAP-encoding type
        ''' attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_Update", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Requirement_Update(ByVal remoteRequirement As RemoteRequirement)
            ' The reply carries no value. Success shows only as the absence of an exception.
            Me.Invoke("Requirement_Update", New Object() {remoteRequirement})
        End Sub
        
        ''' <summary>
        ''' Forwards Nothing as userState, so the completion args carry Nothing in UserState. Any
        ''' other pending update on this client cannot be told apart from this one by that value.
        ''' </summary>
        Public Overloads Sub Requirement_UpdateAsync(ByVal remoteRequirement As RemoteRequirement)
            Me.Requirement_UpdateAsync(remoteRequirement, Nothing)
        End Sub
        
        Public Overloads Sub Requirement_UpdateAsync(ByVal remoteRequirement As RemoteRequirement, ByVal userState As Object)
            If (Me.Requirement_UpdateOperationCompleted Is Nothing) Then
                Me.Requirement_UpdateOperationCompleted = AddressOf Me.OnRequirement_UpdateOperationCompleted
            End If
            ' The single element is the whole requirement object. XmlSerializer writes all of its
            ' public serializable members, so value-type members left unset still go out with
            ' their default values, such as 0.
            Me.InvokeAsync("Requirement_Update", New Object() {remoteRequirement}, Me.Requirement_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Once a handler is attached, the event fires for success and for failure alike. The
        ''' outcome is read from the args, not inferred from whether the event arrived.
        ''' </summary>
        Private Sub OnRequirement_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Requirement_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This operation returns no value, so the plain AsyncCompletedEventArgs carries
                ' only Error, Cancelled and UserState. Check Error to learn whether the update
                ' went through.
                RaiseEvent Requirement_UpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsNullable on parentTestFolderId makes XmlSerializer write an element marked xsi:nil
        ''' when the value is Nothing, rather than leaving the element out. For example,
        ''' TestCase_CreateFolder(folder, Nothing) sends a nil parentTestFolderId, while
        ''' TestCase_CreateFolder(folder, 12) sends 12.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_CreateFolder", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_CreateFolder(ByVal remoteTestCase As RemoteTestCase, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal parentTestFolderId As System.Nullable(Of Integer)) As RemoteTestCase
            ' The Nullable(Of Integer) is boxed into the Object array. An empty Nullable boxes to
            ' Nothing, which the serializer then writes as nil because of the attribute on the
            ' parameter.
            Dim results() As Object = Me.Invoke("TestCase_CreateFolder", New Object() {remoteTestCase, parentTestFolderId})
            ' The returned folder is a new instance built from the reply. The remoteTestCase
            ' argument is only serialized out and is not updated in place, so any values the
            ' server fills in must be read from this result.
            Return CType(results(0),RemoteTestCase)
        End Function
        
        Public Overloads Sub TestCase_CreateFolderAsync(ByVal remoteTestCase As RemoteTestCase, ByVal parentTestFolderId As System.Nullable(Of Integer))
            Me.TestCase_CreateFolderAsync(remoteTestCase, parentTestFolderId, Nothing)
        End Sub
        
        ''' <summary>
        ''' No overload omits parentTestFolderId. Callers that want a nil folder id must pass
        ''' Nothing explicitly, and the same element is then written as nil.
        ''' </summary>
        Public Overloads Sub TestCase_CreateFolderAsync(ByVal remoteTestCase As RemoteTestCase, ByVal parentTestFolderId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.TestCase_CreateFolderOperationCompleted Is Nothing) Then
                Me.TestCase_CreateFolderOperationCompleted = AddressOf Me.OnTestCase_CreateFolderOperationCompleted
            End If
            ' Sends the nullable folder id the same way as the synchronous call, so Nothing goes
            ' as nil here as well.
            Me.InvokeAsync("TestCase_CreateFolder", New Object() {remoteTestCase, parentTestFolderId}, Me.TestCase_CreateFolderOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_CreateFolderOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_CreateFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array. The created folder sits at index 0
                ' of it, as in the synchronous call.
                RaiseEvent TestCase_CreateFolderCompleted(Me, New TestCase_CreateFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same wire shape as TestCase_CreateFolder: a test case plus a nullable
        ''' folder id sent as nil when Nothing. Only the SOAP action and method name differ, and
        ''' those alone decide which server operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_Create(ByVal remoteTestCase As RemoteTestCase, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal parentTestFolderId As System.Nullable(Of Integer)) As RemoteTestCase
            Dim results() As Object = Me.Invoke("TestCase_Create", New Object() {remoteTestCase, parentTestFolderId})
            ' As with the folder call, the created test case is a fresh object read from the
            ' reply, not the remoteTestCase that was passed in.
            Return CType(results(0),RemoteTestCase)
        End Function
        
        Public Overloads Sub TestCase_CreateAsync(ByVal remoteTestCase As RemoteTestCase, ByVal parentTestFolderId As System.Nullable(Of Integer))
            Me.TestCase_CreateAsync(remoteTestCase, parentTestFolderId, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_CreateAsync(ByVal remoteTestCase As RemoteTestCase, ByVal parentTestFolderId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.TestCase_CreateOperationCompleted Is Nothing) Then
                Me.TestCase_CreateOperationCompleted = AddressOf Me.OnTestCase_CreateOperationCompleted
            End If
            ' The array must stay {remoteTestCase, parentTestFolderId}, as in TestCase_Create.
            ' Because the array is typed Object, a swapped order still compiles and fails only
            ' when serialization meets the wrong value type at run time.
            Me.InvokeAsync("TestCase_Create", New Object() {remoteTestCase, parentTestFolderId}, Me.TestCase_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCase_CreateCompleted(Me, New TestCase_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' startingRow and numberOfRows are both Integer, so swapping them at a call site compiles
        ''' and serializes without complaint. For example, TestCase_Retrieve(filters, 1, 50) sends
        ''' startingRow 1 and numberOfRows 50, while (filters, 50, 1) sends the reverse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_Retrieve(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteTestCase()
            ' remoteFilters goes out as one element, and the serializer writes each RemoteFilter
            ' inside it in array order. The client adds no filters of its own.
            Dim results() As Object = Me.Invoke("TestCase_Retrieve", New Object() {remoteFilters, startingRow, numberOfRows})
            ' CType to RemoteTestCase() needs the deserialized object to be exactly that array
            ' type. The serializer builds it from this method's declared return type, so changing
            ' the return type means changing this cast with it.
            Return CType(results(0),RemoteTestCase())
        End Function
        
        Public Overloads Sub TestCase_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            Me.TestCase_RetrieveAsync(remoteFilters, startingRow, numberOfRows, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            If (Me.TestCase_RetrieveOperationCompleted Is Nothing) Then
                Me.TestCase_RetrieveOperationCompleted = AddressOf Me.OnTestCase_RetrieveOperationCompleted
            End If
            ' Shares its parameter order with TestCase_Retrieve. A change to one array must be
            ' made in the other.
            Me.InvokeAsync("TestCase_Retrieve", New Object() {remoteFilters, startingRow, numberOfRows}, Me.TestCase_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' UserState here is whatever was given to the four-argument overload, or Nothing when the
        ''' three-argument form was used.
        ''' </summary>
        Private Sub OnTestCase_RetrieveOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCase_RetrieveCompleted(Me, New TestCase_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This sends four positional values: releaseId first, then the same three as
        ''' TestCase_Retrieve. For example, (3, Nothing, 1, 10) becomes {3, Nothing, 1, 10}. Three
        ''' of them are Integer, so any two can be misplaced without a compile error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_RetrieveByReleaseId", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_RetrieveByReleaseId(ByVal releaseId As Integer, ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteTestCase()
            ' Same paging contract as TestCase_Retrieve, narrowed by releaseId on the server side.
            Dim results() As Object = Me.Invoke("TestCase_RetrieveByReleaseId", New Object() {releaseId, remoteFilters, startingRow, numberOfRows})
            Return CType(results(0),RemoteTestCase())
        End Function
        
        Public Overloads Sub TestCase_RetrieveByReleaseIdAsync(ByVal releaseId As Integer, ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            Me.TestCase_RetrieveByReleaseIdAsync(releaseId, remoteFilters, startingRow, numberOfRows, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_RetrieveByReleaseIdAsync(ByVal releaseId As Integer, ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            If (Me.TestCase_RetrieveByReleaseIdOperationCompleted Is Nothing) Then
                Me.TestCase_RetrieveByReleaseIdOperationCompleted = AddressOf Me.OnTestCase_RetrieveByReleaseIdOperationCompleted
            End If
            ' Must keep the same array order as the synchronous call, because both send the same
            ' parameter list.
            Me.InvokeAsync("TestCase_RetrieveByReleaseId", New Object() {releaseId, remoteFilters, startingRow, numberOfRows}, Me.TestCase_RetrieveByReleaseIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_RetrieveByReleaseIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_RetrieveByReleaseIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results passed to the typed args hold the same RemoteTestCase() that the
                ' synchronous form would return at index 0.
                RaiseEvent TestCase_RetrieveByReleaseIdCompleted(Me, New TestCase_RetrieveByReleaseIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With no parameters, the request is an empty wrapper element named after the method.
        ''' Which records come back is decided entirely on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_RetrieveForOwner", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_RetrieveForOwner() As RemoteTestCase()
            ' New Object(-1) {} is an array with no elements, because an upper bound of -1 gives
            ' length zero. This operation sends no parameters.
            Dim results() As Object = Me.Invoke("TestCase_RetrieveForOwner", New Object(-1) {})
            ' Even with no inputs, the wrapped reply holds its return value at index 0, and that
            ' value may be Nothing.
            Return CType(results(0),RemoteTestCase())
        End Function
        
        Public Overloads Sub TestCase_RetrieveForOwnerAsync()
            Me.TestCase_RetrieveForOwnerAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only userState can vary between calls of this operation, so it is the sole way to tell
        ''' their replies apart.
        ''' </summary>
        Public Overloads Sub TestCase_RetrieveForOwnerAsync(ByVal userState As Object)
            If (Me.TestCase_RetrieveForOwnerOperationCompleted Is Nothing) Then
                Me.TestCase_RetrieveForOwnerOperationCompleted = AddressOf Me.OnTestCase_RetrieveForOwnerOperationCompleted
            End If
            ' Sends the same empty parameter array as the synchronous call.
            Me.InvokeAsync("TestCase_RetrieveForOwner", New Object(-1) {}, Me.TestCase_RetrieveForOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_RetrieveForOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_RetrieveForOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCase_RetrieveForOwnerCompleted(Me, New TestCase_RetrieveForOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' testCaseId is a plain Integer and is always serialized. A value of 0 or a negative id is
        ''' sent as it is, and the client rejects nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_RetrieveById(ByVal testCaseId As Integer) As RemoteTestCase
            ' Takes a single id and returns a single object. Nothing comes back when the reply
            ' element is nil.
            Dim results() As Object = Me.Invoke("TestCase_RetrieveById", New Object() {testCaseId})
            Return CType(results(0),RemoteTestCase)
        End Function
        
        Public Overloads Sub TestCase_RetrieveByIdAsync(ByVal testCaseId As Integer)
            Me.TestCase_RetrieveByIdAsync(testCaseId, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_RetrieveByIdAsync(ByVal testCaseId As Integer, ByVal userState As Object)
            If (Me.TestCase_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.TestCase_RetrieveByIdOperationCompleted = AddressOf Me.OnTestCase_RetrieveByIdOperationCompleted
            End If
            ' The single-element array mirrors TestCase_RetrieveById. Adding a parameter there
            ' needs the same value added here, in the same position.
            Me.InvokeAsync("TestCase_RetrieveById", New Object() {testCaseId}, Me.TestCase_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_RetrieveByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCase_RetrieveByIdCompleted(Me, New TestCase_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike TestCase_Retrieve, this operation takes no filters and no paging arguments, only
        ''' the one Integer id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_RetrieveByTestSetId", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_RetrieveByTestSetId(ByVal testSetId As Integer) As RemoteTestCase()
            ' Returns the whole set in one reply, with no paging arguments. Size is bounded only
            ' by what the server sends.
            Dim results() As Object = Me.Invoke("TestCase_RetrieveByTestSetId", New Object() {testSetId})
            ' An empty set and a nil reply differ. An empty wrapper element deserializes to a
            ' zero-length array, a nil one to Nothing, so callers should handle both.
            Return CType(results(0),RemoteTestCase())
        End Function
        
        Public Overloads Sub TestCase_RetrieveByTestSetIdAsync(ByVal testSetId As Integer)
            Me.TestCase_RetrieveByTestSetIdAsync(testSetId, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_RetrieveByTestSetIdAsync(ByVal testSetId As Integer, ByVal userState As Object)
            If (Me.TestCase_RetrieveByTestSetIdOperationCompleted Is Nothing) Then
                Me.TestCase_RetrieveByTestSetIdOperationCompleted = AddressOf Me.OnTestCase_RetrieveByTestSetIdOperationCompleted
            End If
            ' The one-element array keeps testSetId in the same position as the synchronous
            ' TestCase_RetrieveByTestSetId.
            Me.InvokeAsync("TestCase_RetrieveByTestSetId", New Object() {testSetId}, Me.TestCase_RetrieveByTestSetIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_RetrieveByTestSetIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_RetrieveByTestSetIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCase_RetrieveByTestSetIdCompleted(Me, New TestCase_RetrieveByTestSetIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The test case and its steps go out together in one request. Nothing or an empty
        ''' remoteTestSteps array is passed through here with no check, so how either is treated is
        ''' up to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_Update", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub TestCase_Update(ByVal remoteTestCase As RemoteTestCase, ByVal remoteTestSteps() As RemoteTestStep)
            ' The array returned by Invoke is discarded because the operation declares no return
            ' value. Faults still reach the caller as exceptions.
            Me.Invoke("TestCase_Update", New Object() {remoteTestCase, remoteTestSteps})
        End Sub
        
        Public Overloads Sub TestCase_UpdateAsync(ByVal remoteTestCase As RemoteTestCase, ByVal remoteTestSteps() As RemoteTestStep)
            Me.TestCase_UpdateAsync(remoteTestCase, remoteTestSteps, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_UpdateAsync(ByVal remoteTestCase As RemoteTestCase, ByVal remoteTestSteps() As RemoteTestStep, ByVal userState As Object)
            If (Me.TestCase_UpdateOperationCompleted Is Nothing) Then
                Me.TestCase_UpdateOperationCompleted = AddressOf Me.OnTestCase_UpdateOperationCompleted
            End If
            ' Test case first, then steps, matching the synchronous TestCase_Update.
            Me.InvokeAsync("TestCase_Update", New Object() {remoteTestCase, remoteTestSteps}, Me.TestCase_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_UpdateCompletedEvent) Is Nothing) Then
                ' The cast mirrors the other completion handlers, although only Error, Cancelled
                ' and UserState are read from it below.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with Requirement_Update there is no result to read, and Error is the only
                ' sign of failure.
                RaiseEvent TestCase_UpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The client sends parameterName exactly as given, including Nothing or an empty string,
        ''' and returns whatever string the reply carries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_CreateParameterToken", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_CreateParameterToken(ByVal parameterName As String) As String
            Dim results() As Object = Me.Invoke("TestCase_CreateParameterToken", New Object() {parameterName})
            ' CType from Object to String keeps Nothing as Nothing. A nil reply element therefore
            ' gives Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TestCase_CreateParameterTokenAsync(ByVal parameterName As String)
            Me.TestCase_CreateParameterTokenAsync(parameterName, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_CreateParameterTokenAsync(ByVal parameterName As String, ByVal userState As Object)
            If (Me.TestCase_CreateParameterTokenOperationCompleted Is Nothing) Then
                Me.TestCase_CreateParameterTokenOperationCompleted = AddressOf Me.OnTestCase_CreateParameterTokenOperationCompleted
            End If
            Me.InvokeAsync("TestCase_CreateParameterToken", New Object() {parameterName}, Me.TestCase_CreateParameterTokenOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_CreateParameterTokenOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_CreateParameterTokenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the Results array, whose element at index 0 is the String
                ' reply.
                RaiseEvent TestCase_CreateParameterTokenCompleted(Me, New TestCase_CreateParameterTokenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One parameter object goes out and another comes back from the reply. The argument object
        ''' itself is left as it was.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestCase_AddParameter", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCase_AddParameter(ByVal remoteTestCaseParameter As RemoteTestCaseParameter) As RemoteTestCaseParameter
            Dim results() As Object = Me.Invoke("TestCase_AddParameter", New Object() {remoteTestCaseParameter})
            Return CType(results(0),RemoteTestCaseParameter)
        End Function
        
        Public Overloads Sub TestCase_AddParameterAsync(ByVal remoteTestCaseParameter As RemoteTestCaseParameter)
            Me.TestCase_AddParameterAsync(remoteTestCaseParameter, Nothing)
        End Sub
        
        Public Overloads Sub TestCase_AddParameterAsync(ByVal remoteTestCaseParameter As RemoteTestCaseParameter, ByVal userState As Object)
            If (Me.TestCase_AddParameterOperationCompleted Is Nothing) Then
                Me.TestCase_AddParameterOperationCompleted = AddressOf Me.OnTestCase_AddParameterOperationCompleted
            End If
            ' The parameter object must remain the only element, matching TestCase_AddParameter.
            ' The method name string must equal that synchronous method's name.
            Me.InvokeAsync("TestCase_AddParameter", New Object() {remoteTestCaseParameter}, Me.TestCase_AddParameterOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestCase_AddParameterOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCase_AddParameterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCase_AddParameterCompleted(Me, New TestCase_AddParameterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The step object comes first and the owning testCaseId second, the same object-then-id
        ''' order used by TestCase_Create.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestStep_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestStep_Create(ByVal remoteTestStep As RemoteTestStep, ByVal testCaseId As Integer) As RemoteTestStep
            Dim results() As Object = Me.Invoke("TestStep_Create", New Object() {remoteTestStep, testCaseId})
            ' The step returned is built from the reply. The remoteTestStep passed in keeps its
            ' own values, so read anything the server sets from this result.
            Return CType(results(0),RemoteTestStep)
        End Function
        
        Public Overloads Sub TestStep_CreateAsync(ByVal remoteTestStep As RemoteTestStep, ByVal testCaseId As Integer)
            Me.TestStep_CreateAsync(remoteTestStep, testCaseId, Nothing)
        End Sub
        
        Public Overloads Sub TestStep_CreateAsync(ByVal remoteTestStep As RemoteTestStep, ByVal testCaseId As Integer, ByVal userState As Object)
            If (Me.TestStep_CreateOperationCompleted Is Nothing) Then
                Me.TestStep_CreateOperationCompleted = AddressOf Me.OnTestStep_CreateOperationCompleted
            End If
            ' {remoteTestStep, testCaseId} must keep TestStep_Create's order. A swapped array
            ' still compiles because its elements are typed Object, and the mismatch shows only at
            ' run time.
            Me.InvokeAsync("TestStep_Create", New Object() {remoteTestStep, testCaseId}, Me.TestStep_CreateOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
