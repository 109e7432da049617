' Wraps a set of remote SOAP operations for projects, project roles, custom lists, custom
' properties, documents, users and incidents as typed methods on an XML web-service client. Most
' operations follow one pattern: a blocking method hands the operation name and an argument array
' to the inherited Invoke and casts the first result. Two async overloads lazily store a
' completion callback in a per-operation field and start InvokeAsync, and a private handler turns
' the framework's completion arguments into a typed event. The attribute on each blocking method
' supplies the action, namespaces and message layout that the base class uses for both the
' blocking and async paths. Argument arrays must list values in the blocking method's parameter
' order, because the base class matches them by position.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport
    
    Partial Public Class ImportExport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI is sent as the SOAPAction header. With the Wrapped style, the arguments
        ''' become child elements of one element named after the operation, in the request
        ''' namespace. Literal use means XmlSerializer writes them as plain XML with no SOAP
        ''' encoding. Every operation below is described the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Project_Create(ByVal remoteProject As RemoteProject, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal existingProjectId As System.Nullable(Of Integer)) As RemoteProject
            ' When existingProjectId is Nothing, its XmlElement attribute sets IsNullable, so it
            ' is written as an element marked xsi:nil instead of being left out. The service
            ' therefore always receives the element. Invoke blocks until the response arrives and
            ' throws a SoapException when the service answers with a fault.
            Dim results() As Object = Me.Invoke("Project_Create", New Object() {remoteProject, existingProjectId})
            ' results holds the deserialized return value first, so index 0 is the created project
            ' as the service sent it back. CType of Nothing yields Nothing, so a nil response
            ' reaches the caller as Nothing rather than raising an error here.
            Return CType(results(0),RemoteProject)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as the user state. Completion events from several pending
        ''' Project_Create calls then cannot be told apart, and CancelAsync has no state object with
        ''' which to target this call.
        ''' </summary>
        Public Overloads Sub Project_CreateAsync(ByVal remoteProject As RemoteProject, ByVal existingProjectId As System.Nullable(Of Integer))
            Me.Project_CreateAsync(remoteProject, existingProjectId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState object travels unchanged to the completion event, where it identifies
        ''' which call finished.
        ''' </summary>
        Public Overloads Sub Project_CreateAsync(ByVal remoteProject As RemoteProject, ByVal existingProjectId As System.Nullable(Of Integer), ByVal userState As Object)
            ' The delegate is created on first use and kept in the field, so every later async
            ' call of this operation reuses the same callback and handler.
            If (Me.Project_CreateOperationCompleted Is Nothing) Then
                Me.Project_CreateOperationCompleted = AddressOf Me.OnProject_CreateOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class captures the caller's synchronization
            ' context and later posts the callback there, so a call started on a UI thread raises
            ' its event on that thread.
            Me.InvokeAsync("Project_Create", New Object() {remoteProject, existingProjectId}, Me.Project_CreateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class invokes this handler once a Project_Create call finishes, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnProject_CreateOperationCompleted(ByVal arg As Object)
            ' Project_CreateCompletedEvent is the hidden field VB creates behind the
            ' Project_CreateCompleted event. Testing it skips building event arguments when no
            ' handler is attached.
            If (Not (Me.Project_CreateCompletedEvent) Is Nothing) Then
                ' The base class hands its callback an InvokeCompletedEventArgs, so this narrowing
                ' cast matches what InvokeAsync delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results, error, cancel flag and user state are copied into the operation's
                ' own argument type. Handlers should check Error and Cancelled before reading a
                ' result, because a failed or cancelled call carries no usable project.
                RaiseEvent Project_CreateCompleted(Me, New Project_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Project_Delete returns nothing, so the response carries no value for the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_Delete", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub Project_Delete(ByVal projectId As Integer)
            ' The result array from Invoke is discarded. Success is shown only by Invoke returning
            ' without an exception.
            Me.Invoke("Project_Delete", New Object() {projectId})
        End Sub
        
        ''' <summary>
        ''' This overload forwards Nothing as the state, with the same limits on telling calls apart
        ''' as the other state-less overloads.
        ''' </summary>
        Public Overloads Sub Project_DeleteAsync(ByVal projectId As Integer)
            Me.Project_DeleteAsync(projectId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is filled on the first call and reused after that, so each delete
        ''' completion goes through one handler.
        ''' </summary>
        Public Overloads Sub Project_DeleteAsync(ByVal projectId As Integer, ByVal userState As Object)
            If (Me.Project_DeleteOperationCompleted Is Nothing) Then
                Me.Project_DeleteOperationCompleted = AddressOf Me.OnProject_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Project_Delete", New Object() {projectId}, Me.Project_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler is reached on the captured context after a delete finishes or fails.
        ''' </summary>
        Private Sub OnProject_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value there is nothing to hand on. The plain
                ' AsyncCompletedEventArgs is raised with only the error, cancel flag and user
                ' state, and subscribers get no result property.
                RaiseEvent Project_DeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Project_Retrieve takes no parameters and returns an array of projects in one response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Project_Retrieve() As RemoteProject()
            ' New Object(-1) {} declares an array whose upper bound is -1, which gives zero
            ' elements. This matches an operation with no parameters.
            Dim results() As Object = Me.Invoke("Project_Retrieve", New Object(-1) {})
            ' The whole collection comes back in one message, cast to an array of RemoteProject. A
            ' Nothing result passes through CType unchanged, so callers should allow for Nothing
            ' as well as an empty array.
            Return CType(results(0),RemoteProject())
        End Function
        
        Public Overloads Sub Project_RetrieveAsync()
            Me.Project_RetrieveAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Apart from its own callback field, handler and event, the async path sends the same
        ''' empty argument array as the blocking call.
        ''' </summary>
        Public Overloads Sub Project_RetrieveAsync(ByVal userState As Object)
            If (Me.Project_RetrieveOperationCompleted Is Nothing) Then
                Me.Project_RetrieveOperationCompleted = AddressOf Me.OnProject_RetrieveOperationCompleted
            End If
            ' The empty argument array here must match the blocking method, since both paths build
            ' the request from the same reflected operation description.
            Me.InvokeAsync("Project_Retrieve", New Object(-1) {}, Me.Project_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises Project_RetrieveCompleted, whose argument type holds the raw results
        ''' for its own typed access.
        ''' </summary>
        Private Sub OnProject_RetrieveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Project_RetrieveCompleted(Me, New Project_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ProjectRole_Retrieve also takes no parameters. It returns the project roles as an array
        ''' of RemoteProjectRole.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/ProjectRole_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProjectRole_Retrieve() As RemoteProjectRole()
            ' As with Project_Retrieve, the zero-element array stands for an empty parameter list.
            Dim results() As Object = Me.Invoke("ProjectRole_Retrieve", New Object(-1) {})
            ' The first result is cast to the role array. A Nothing result passes through as
            ' Nothing.
            Return CType(results(0),RemoteProjectRole())
        End Function
        
        Public Overloads Sub ProjectRole_RetrieveAsync()
            Me.ProjectRole_RetrieveAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The role callback is created once and reused. The only state kept between calls is that
        ''' one delegate field.
        ''' </summary>
        Public Overloads Sub ProjectRole_RetrieveAsync(ByVal userState As Object)
            If (Me.ProjectRole_RetrieveOperationCompleted Is Nothing) Then
                Me.ProjectRole_RetrieveOperationCompleted = AddressOf Me.OnProjectRole_RetrieveOperationCompleted
            End If
            Me.InvokeAsync("ProjectRole_Retrieve", New Object(-1) {}, Me.ProjectRole_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a subscriber exists. The role array reaches subscribers
        ''' through the typed event arguments.
        ''' </summary>
        Private Sub OnProjectRole_RetrieveOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProjectRole_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProjectRole_RetrieveCompleted(Me, New ProjectRole_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Project_RetrieveById fetches a single project by its integer id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Project_RetrieveById(ByVal projectId As Integer) As RemoteProject
            ' projectId is an Integer value, so it is boxed into the array and always sent as a
            ' number. It can never be omitted the way a Nothing reference could.
            Dim results() As Object = Me.Invoke("Project_RetrieveById", New Object() {projectId})
            Return CType(results(0),RemoteProject)
        End Function
        
        Public Overloads Sub Project_RetrieveByIdAsync(ByVal projectId As Integer)
            Me.Project_RetrieveByIdAsync(projectId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object and callback field follow the same lazy pattern as the other
        ''' operations.
        ''' </summary>
        Public Overloads Sub Project_RetrieveByIdAsync(ByVal projectId As Integer, ByVal userState As Object)
            If (Me.Project_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.Project_RetrieveByIdOperationCompleted = AddressOf Me.OnProject_RetrieveByIdOperationCompleted
            End If
            Me.InvokeAsync("Project_RetrieveById", New Object() {projectId}, Me.Project_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler wraps the single project result in the ById event arguments.
        ''' </summary>
        Private Sub OnProject_RetrieveByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Project_RetrieveByIdCompleted(Me, New Project_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Project_AddCustomList sends one custom list and returns the list deserialized from the
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_AddCustomList", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Project_AddCustomList(ByVal remoteCustomList As RemoteCustomList) As RemoteCustomList
            Dim results() As Object = Me.Invoke("Project_AddCustomList", New Object() {remoteCustomList})
            ' The returned RemoteCustomList is a new object built from the response, not the one
            ' passed in. Any values the service fills in appear only on the returned instance.
            Return CType(results(0),RemoteCustomList)
        End Function
        
        Public Overloads Sub Project_AddCustomListAsync(ByVal remoteCustomList As RemoteCustomList)
            Me.Project_AddCustomListAsync(remoteCustomList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion of an add-list call arrives through OnProject_AddCustomListOperationCompleted
        ''' on the captured context.
        ''' </summary>
        Public Overloads Sub Project_AddCustomListAsync(ByVal remoteCustomList As RemoteCustomList, ByVal userState As Object)
            If (Me.Project_AddCustomListOperationCompleted Is Nothing) Then
                Me.Project_AddCustomListOperationCompleted = AddressOf Me.OnProject_AddCustomListOperationCompleted
            End If
            Me.InvokeAsync("Project_AddCustomList", New Object() {remoteCustomList}, Me.Project_AddCustomListOperationCompleted, userState)
        End Sub
        
        Private Sub OnProject_AddCustomListOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_AddCustomListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Project_AddCustomListCompleted(Me, New Project_AddCustomListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Project_AddCustomListValue works like Project_AddCustomList, but for one value. The
        ''' value returned is likewise a fresh deserialized object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_AddCustomListValue", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Project_AddCustomListValue(ByVal remoteCustomListValue As RemoteCustomListValue) As RemoteCustomListValue
            Dim results() As Object = Me.Invoke("Project_AddCustomListValue", New Object() {remoteCustomListValue})
            Return CType(results(0),RemoteCustomListValue)
        End Function
        
        Public Overloads Sub Project_AddCustomListValueAsync(ByVal remoteCustomListValue As RemoteCustomListValue)
            Me.Project_AddCustomListValueAsync(remoteCustomListValue, Nothing)
        End Sub
        
        ''' <summary>
        ''' The value-adding async path keeps its own callback field, separate from the list-adding
        ''' one, so the two completions never share a handler.
        ''' </summary>
        Public Overloads Sub Project_AddCustomListValueAsync(ByVal remoteCustomListValue As RemoteCustomListValue, ByVal userState As Object)
            If (Me.Project_AddCustomListValueOperationCompleted Is Nothing) Then
                Me.Project_AddCustomListValueOperationCompleted = AddressOf Me.OnProject_AddCustomListValueOperationCompleted
            End If
            Me.InvokeAsync("Project_AddCustomListValue", New Object() {remoteCustomListValue}, Me.Project_AddCustomListValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnProject_AddCustomListValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_AddCustomListValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Project_AddCustomListValueCompleted(Me, New Project_AddCustomListValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' artifactTypeId is passed to the service unchanged and decides which set of custom
        ''' properties comes back as an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_RetrieveCustomProperties", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Project_RetrieveCustomProperties(ByVal artifactTypeId As Integer) As RemoteProjectCustomProperty()
            Dim results() As Object = Me.Invoke("Project_RetrieveCustomProperties", New Object() {artifactTypeId})
            ' The property array from the first result is returned as is, including Nothing when
            ' the response held no value.
            Return CType(results(0),RemoteProjectCustomProperty())
        End Function
        
        Public Overloads Sub Project_RetrieveCustomPropertiesAsync(ByVal artifactTypeId As Integer)
            Me.Project_RetrieveCustomPropertiesAsync(artifactTypeId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The retrieve-properties callback is kept in its own field and reused for later calls.
        ''' </summary>
        Public Overloads Sub Project_RetrieveCustomPropertiesAsync(ByVal artifactTypeId As Integer, ByVal userState As Object)
            If (Me.Project_RetrieveCustomPropertiesOperationCompleted Is Nothing) Then
                Me.Project_RetrieveCustomPropertiesOperationCompleted = AddressOf Me.OnProject_RetrieveCustomPropertiesOperationCompleted
            End If
            Me.InvokeAsync("Project_RetrieveCustomProperties", New Object() {artifactTypeId}, Me.Project_RetrieveCustomPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnProject_RetrieveCustomPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_RetrieveCustomPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Project_RetrieveCustomPropertiesCompleted(Me, New Project_RetrieveCustomPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Project_SaveCustomProperties sends the artifact type id together with the whole property
        ''' array in one message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Project_SaveCustomProperties", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub Project_SaveCustomProperties(ByVal artifactTypeId As Integer, ByVal remoteProjectCustomProperties() As RemoteProjectCustomProperty)
            ' The array is serialized element by element inside the request. The operation returns
            ' nothing, so the discarded result means failures surface only as exceptions from
            ' Invoke.
            Me.Invoke("Project_SaveCustomProperties", New Object() {artifactTypeId, remoteProjectCustomProperties})
        End Sub
        
        Public Overloads Sub Project_SaveCustomPropertiesAsync(ByVal artifactTypeId As Integer, ByVal remoteProjectCustomProperties() As RemoteProjectCustomProperty)
            Me.Project_SaveCustomPropertiesAsync(artifactTypeId, remoteProjectCustomProperties, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two values are placed in the array in the same order as the blocking call, since the
        ''' base class maps values to parameters by position.
        ''' </summary>
        Public Overloads Sub Project_SaveCustomPropertiesAsync(ByVal artifactTypeId As Integer, ByVal remoteProjectCustomProperties() As RemoteProjectCustomProperty, ByVal userState As Object)
            If (Me.Project_SaveCustomPropertiesOperationCompleted Is Nothing) Then
                Me.Project_SaveCustomPropertiesOperationCompleted = AddressOf Me.OnProject_SaveCustomPropertiesOperationCompleted
            End If
            Me.InvokeAsync("Project_SaveCustomProperties", New Object() {artifactTypeId, remoteProjectCustomProperties}, Me.Project_SaveCustomPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnProject_SaveCustomPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Project_SaveCustomPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A save has no result to report, so the completion event uses the plain
                ' AsyncCompletedEventArgs, just as Project_Delete does.
                RaiseEvent Project_SaveCustomPropertiesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary data type makes XmlSerializer encode binaryData as base64 text inside
        ''' the message. Every 3 bytes become 4 characters, so a 300-byte file is sent as 400
        ''' characters, and the whole file must be held in memory as one array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Document_AddFile", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Document_AddFile(ByVal remoteDocument As RemoteDocument, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal binaryData() As Byte) As RemoteDocument
            ' The document description and its bytes go out together in one request. The returned
            ' RemoteDocument is the service's version of the record.
            Dim results() As Object = Me.Invoke("Document_AddFile", New Object() {remoteDocument, binaryData})
            Return CType(results(0),RemoteDocument)
        End Function
        
        Public Overloads Sub Document_AddFileAsync(ByVal remoteDocument As RemoteDocument, ByVal binaryData() As Byte)
            Me.Document_AddFileAsync(remoteDocument, binaryData, Nothing)
        End Sub
        
        ''' <summary>
        ''' For a large binaryData array, the async call still sends the whole payload in one
        ''' message. It only keeps the caller's thread from waiting.
        ''' </summary>
        Public Overloads Sub Document_AddFileAsync(ByVal remoteDocument As RemoteDocument, ByVal binaryData() As Byte, ByVal userState As Object)
            If (Me.Document_AddFileOperationCompleted Is Nothing) Then
                Me.Document_AddFileOperationCompleted = AddressOf Me.OnDocument_AddFileOperationCompleted
            End If
            Me.InvokeAsync("Document_AddFile", New Object() {remoteDocument, binaryData}, Me.Document_AddFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnDocument_AddFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.Document_AddFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Document_AddFileCompleted(Me, New Document_AddFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document_AddUrl sends only the document description, with no byte payload, and returns
        ''' the stored document.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Document_AddUrl", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Document_AddUrl(ByVal remoteDocument As RemoteDocument) As RemoteDocument
            Dim results() As Object = Me.Invoke("Document_AddUrl", New Object() {remoteDocument})
            ' The cast follows the same first-result rule as Document_AddFile.
            Return CType(results(0),RemoteDocument)
        End Function
        
        Public Overloads Sub Document_AddUrlAsync(ByVal remoteDocument As RemoteDocument)
            Me.Document_AddUrlAsync(remoteDocument, Nothing)
        End Sub
        
        ''' <summary>
        ''' The URL variant has its own callback field and handler, separate from the file upload's.
        ''' </summary>
        Public Overloads Sub Document_AddUrlAsync(ByVal remoteDocument As RemoteDocument, ByVal userState As Object)
            If (Me.Document_AddUrlOperationCompleted Is Nothing) Then
                Me.Document_AddUrlOperationCompleted = AddressOf Me.OnDocument_AddUrlOperationCompleted
            End If
            Me.InvokeAsync("Document_AddUrl", New Object() {remoteDocument}, Me.Document_AddUrlOperationCompleted, userState)
        End Sub
        
        Private Sub OnDocument_AddUrlOperationCompleted(ByVal arg As Object)
            If (Not (Me.Document_AddUrlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Document_AddUrlCompleted(Me, New Document_AddUrlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' User_Create sends a user together with projectRoleId and returns the user as the service
        ''' stored it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/User_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function User_Create(ByVal remoteUser As RemoteUser, ByVal projectRoleId As Integer) As RemoteUser
            ' projectRoleId is an Integer and is always sent. The user object goes first, in the
            ' parameter order the base class expects.
            Dim results() As Object = Me.Invoke("User_Create", New Object() {remoteUser, projectRoleId})
            Return CType(results(0),RemoteUser)
        End Function
        
        Public Overloads Sub User_CreateAsync(ByVal remoteUser As RemoteUser, ByVal projectRoleId As Integer)
            Me.User_CreateAsync(remoteUser, projectRoleId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object and callback follow the shared lazy-initialization pattern. A completed
        ''' call raises User_CreateCompleted.
        ''' </summary>
        Public Overloads Sub User_CreateAsync(ByVal remoteUser As RemoteUser, ByVal projectRoleId As Integer, ByVal userState As Object)
            If (Me.User_CreateOperationCompleted Is Nothing) Then
                Me.User_CreateOperationCompleted = AddressOf Me.OnUser_CreateOperationCompleted
            End If
            Me.InvokeAsync("User_Create", New Object() {remoteUser, projectRoleId}, Me.User_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUser_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent User_CreateCompleted(Me, New User_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' User_RetrieveById looks up one user by integer id and returns it, or Nothing when the
        ''' response carries no user.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/User_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function User_RetrieveById(ByVal userId As Integer) As RemoteUser
            Dim results() As Object = Me.Invoke("User_RetrieveById", New Object() {userId})
            Return CType(results(0),RemoteUser)
        End Function
        
        Public Overloads Sub User_RetrieveByIdAsync(ByVal userId As Integer)
            Me.User_RetrieveByIdAsync(userId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The by-id lookup keeps its own callback field, distinct from the by-name lookup below.
        ''' </summary>
        Public Overloads Sub User_RetrieveByIdAsync(ByVal userId As Integer, ByVal userState As Object)
            If (Me.User_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.User_RetrieveByIdOperationCompleted = AddressOf Me.OnUser_RetrieveByIdOperationCompleted
            End If
            Me.InvokeAsync("User_RetrieveById", New Object() {userId}, Me.User_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUser_RetrieveByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent User_RetrieveByIdCompleted(Me, New User_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' User_RetrieveByUserName looks up one user by a string name instead of an id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/User_RetrieveByUserName", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function User_RetrieveByUserName(ByVal userName As String) As RemoteUser
            ' userName carries no IsNullable setting. If it is Nothing, XmlSerializer leaves its
            ' element out of the request instead of sending an empty one.
            Dim results() As Object = Me.Invoke("User_RetrieveByUserName", New Object() {userName})
            Return CType(results(0),RemoteUser)
        End Function
        
        Public Overloads Sub User_RetrieveByUserNameAsync(ByVal userName As String)
            Me.User_RetrieveByUserNameAsync(userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The by-name async path reuses its stored callback after the first call.
        ''' </summary>
        Public Overloads Sub User_RetrieveByUserNameAsync(ByVal userName As String, ByVal userState As Object)
            If (Me.User_RetrieveByUserNameOperationCompleted Is Nothing) Then
                Me.User_RetrieveByUserNameOperationCompleted = AddressOf Me.OnUser_RetrieveByUserNameOperationCompleted
            End If
            Me.InvokeAsync("User_RetrieveByUserName", New Object() {userName}, Me.User_RetrieveByUserNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The found user reaches subscribers through User_RetrieveByUserNameCompletedEventArgs,
        ''' and only when a handler is attached.
        ''' </summary>
        Private Sub OnUser_RetrieveByUserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_RetrieveByUserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent User_RetrieveByUserNameCompleted(Me, New User_RetrieveByUserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Incident_Retrieve passes filters, a sort, a starting row and a row count to the service
        ''' and returns the matching incidents as an array. The client does no filtering or paging
        ''' itself and forwards the two integers unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Incident_Retrieve(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteIncident()
            ' The four values follow the declared parameter order. Swapping startingRow and
            ' numberOfRows here would send each number under the other's element name.
            Dim results() As Object = Me.Invoke("Incident_Retrieve", New Object() {remoteFilters, remoteSort, startingRow, numberOfRows})
            ' The incident array is cast from the first result. A Nothing result reaches the
            ' caller as Nothing.
            Return CType(results(0),RemoteIncident())
        End Function
        
    End Class
    
End Namespace
