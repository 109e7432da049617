' Client-side calls for the incident operations of a remote SOAP web service. Each operation has a
' blocking function that sends the request through Invoke and casts the first returned value, plus
' a pair of asynchronous overloads that start the same operation through InvokeAsync. Every
' asynchronous call takes one path: the short overload forwards a Nothing user state, the long
' overload lazily creates a completion delegate kept in a field and queues the call, and a private
' handler repackages the InvokeCompletedEventArgs into a typed event. The operation name string
' given to Invoke and InvokeAsync is what ties each call to the SOAP metadata on the class method
' of that exact name, so renaming a method without its string breaks the call.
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
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            ' Passing Nothing as the user state means handlers of the completion event cannot tell
            ' this call apart from other concurrent retrieve calls, and the call cannot be singled
            ' out later with CancelAsync.
            Me.Incident_RetrieveAsync(remoteFilters, remoteSort, startingRow, numberOfRows, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and stored in a field, so every later
            ' asynchronous retrieve reuses that one delegate instead of allocating a new one per
            ' call.
            If (Me.Incident_RetrieveOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveOperationCompleted = AddressOf Me.OnIncident_RetrieveOperationCompleted
            End If
            ' Arguments must follow the parameter order of the web method named by the string,
            ' because they are matched by position; for example startingRow 1 and numberOfRows 15
            ' become the third and fourth children of the wrapped request element. InvokeAsync
            ' returns at once and later calls the delegate, posting it through the synchronization
            ' context that was current when the call started.
            Me.InvokeAsync("Incident_Retrieve", New Object() {remoteFilters, remoteSort, startingRow, numberOfRows}, Me.Incident_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the queued call ends, whether it succeeded, failed or was cancelled; arg is
        ''' typed Object because InvokeAsync hands it over through a SendOrPostCallback.
        ''' </summary>
        Private Sub OnIncident_RetrieveOperationCompleted(ByVal arg As Object)
            ' Incident_RetrieveCompletedEvent is the hidden field Visual Basic creates behind the
            ' Incident_RetrieveCompleted event; it is Nothing while no handler is attached, and in
            ' that case the outcome of the call, including any Error, is dropped.
            If (Not (Me.Incident_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments carry the raw Results array together with the error, the
                ' cancellation flag and the caller's user state, so a handler should look at Error
                ' and Cancelled before relying on the result.
                RaiseEvent Incident_RetrieveCompleted(Me, New Incident_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveNew", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveNew(ByVal creationDate As Date) As RemoteIncident()
            ' Invoke wraps creationDate in a document/literal request element named after the
            ' operation, blocks until the response arrives and returns the deserialized return
            ' value as element 0; a SOAP fault sent back by the server surfaces here as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("Incident_RetrieveNew", New Object() {creationDate})
            ' The cast expects an array of RemoteIncident; if the response holds no result element
            ' at all, the serializer leaves element 0 as Nothing, so callers should allow for
            ' Nothing as well as an empty array.
            Return CType(results(0),RemoteIncident())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveNewAsync(ByVal creationDate As Date)
            ' Forwards with a Nothing user state, so completion events for overlapping calls of
            ' this operation cannot be told apart.
            Me.Incident_RetrieveNewAsync(creationDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveNewAsync(ByVal creationDate As Date, ByVal userState As Object)
            ' Same lazy, one-time creation of the completion delegate as for the other operations,
            ' here for the new-incidents query.
            If (Me.Incident_RetrieveNewOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveNewOperationCompleted = AddressOf Me.OnIncident_RetrieveNewOperationCompleted
            End If
            ' creationDate is a Date value type, so it is copied into the argument array; changing
            ' the caller's variable after this line does not alter the queued request.
            Me.InvokeAsync("Incident_RetrieveNew", New Object() {creationDate}, Me.Incident_RetrieveNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrieveNewOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to Incident_RetrieveNewCompleted, the retrieved incidents and
            ' any error are silently lost.
            If (Not (Me.Incident_RetrieveNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array from the completed call is handed over whole; element 0 holds
                ' the RemoteIncident array that the blocking version returns directly.
                RaiseEvent Incident_RetrieveNewCompleted(Me, New Incident_RetrieveNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveForOwner", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveForOwner() As RemoteIncident()
            ' New Object(-1) {} is a zero-length array, since -1 is its upper bound, matching an
            ' operation that takes no parameters; the request body is then only the empty wrapper
            ' element.
            Dim results() As Object = Me.Invoke("Incident_RetrieveForOwner", New Object(-1) {})
            ' Element 0 is the returned incident array; the operation sends no owner argument, so
            ' which incidents come back is decided entirely by the server for the current session.
            Return CType(results(0),RemoteIncident())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveForOwnerAsync()
            ' Parameterless overload that only supplies a Nothing user state.
            Me.Incident_RetrieveForOwnerAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveForOwnerAsync(ByVal userState As Object)
            ' Created once per proxy instance and then shared by every call of this operation.
            If (Me.Incident_RetrieveForOwnerOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveForOwnerOperationCompleted = AddressOf Me.OnIncident_RetrieveForOwnerOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call, so both versions send
            ' identical request bodies.
            Me.InvokeAsync("Incident_RetrieveForOwner", New Object(-1) {}, Me.Incident_RetrieveForOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrieveForOwnerOperationCompleted(ByVal arg As Object)
            ' Checked before casting so that no event arguments are built when nobody is
            ' listening.
            If (Not (Me.Incident_RetrieveForOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_RetrieveForOwnerCompleted(Me, New Incident_RetrieveForOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveResolutions", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveResolutions(ByVal incidentId As Integer) As RemoteIncidentResolution()
            ' The incident id is boxed into a one-element argument array; its value is sent as is
            ' and is not checked here, so an unknown id is left to the server to answer or fault.
            Dim results() As Object = Me.Invoke("Incident_RetrieveResolutions", New Object() {incidentId})
            ' Element 0 is cast to an array of RemoteIncidentResolution; every call deserializes
            ' fresh objects, so resolutions from earlier calls are not updated in place.
            Return CType(results(0),RemoteIncidentResolution())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveResolutionsAsync(ByVal incidentId As Integer)
            ' Forwards the incident id with a Nothing user state.
            Me.Incident_RetrieveResolutionsAsync(incidentId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveResolutionsAsync(ByVal incidentId As Integer, ByVal userState As Object)
            ' Same lazy creation of the shared completion delegate.
            If (Me.Incident_RetrieveResolutionsOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveResolutionsOperationCompleted = AddressOf Me.OnIncident_RetrieveResolutionsOperationCompleted
            End If
            ' Queues the request and returns at once; the resolutions only become available
            ' through Incident_RetrieveResolutionsCompleted.
            Me.InvokeAsync("Incident_RetrieveResolutions", New Object() {incidentId}, Me.Incident_RetrieveResolutionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrieveResolutionsOperationCompleted(ByVal arg As Object)
            ' Results are delivered only if a handler is attached to
            ' Incident_RetrieveResolutionsCompleted when the call finishes.
            If (Not (Me.Incident_RetrieveResolutionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_RetrieveResolutionsCompleted(Me, New Incident_RetrieveResolutionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_AddResolutions", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_AddResolutions(ByVal remoteIncidentResolutions() As RemoteIncidentResolution) As RemoteIncidentResolution()
            ' The whole array travels as a single argument and the server's array comes back as
            ' element 0; the returned items are new objects deserialized from the response, not
            ' the instances passed in, so values filled in by the server must be read from the
            ' return value.
            Dim results() As Object = Me.Invoke("Incident_AddResolutions", New Object() {remoteIncidentResolutions})
            ' Cast to the same element type that was sent, because the operation answers with
            ' resolution records of the same type.
            Return CType(results(0),RemoteIncidentResolution())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_AddResolutionsAsync(ByVal remoteIncidentResolutions() As RemoteIncidentResolution)
            ' Forwards the resolutions array with a Nothing user state.
            Me.Incident_AddResolutionsAsync(remoteIncidentResolutions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_AddResolutionsAsync(ByVal remoteIncidentResolutions() As RemoteIncidentResolution, ByVal userState As Object)
            ' Same one-time creation of the completion delegate for the add-resolutions operation.
            If (Me.Incident_AddResolutionsOperationCompleted Is Nothing) Then
                Me.Incident_AddResolutionsOperationCompleted = AddressOf Me.OnIncident_AddResolutionsOperationCompleted
            End If
            ' The array reference is placed in the argument array and serialized later on the
            ' worker path, so the caller should not modify the array or its items until the
            ' completion event fires.
            Me.InvokeAsync("Incident_AddResolutions", New Object() {remoteIncidentResolutions}, Me.Incident_AddResolutionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_AddResolutionsOperationCompleted(ByVal arg As Object)
            ' With no subscriber the server's copies of the added resolutions, and any error, are
            ' discarded.
            If (Not (Me.Incident_AddResolutionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_AddResolutionsCompleted(Me, New Incident_AddResolutionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveById(ByVal incidentId As Integer) As RemoteIncident
            ' Single-id lookup: one boxed Integer in, one RemoteIncident out through element 0 of
            ' the results.
            Dim results() As Object = Me.Invoke("Incident_RetrieveById", New Object() {incidentId})
            ' Cast to a single RemoteIncident rather than an array; when the response holds no
            ' result element the cast yields Nothing.
            Return CType(results(0),RemoteIncident)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveByIdAsync(ByVal incidentId As Integer)
            ' Forwards the id with a Nothing user state.
            Me.Incident_RetrieveByIdAsync(incidentId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveByIdAsync(ByVal incidentId As Integer, ByVal userState As Object)
            ' Same lazy completion-delegate creation as the other operations.
            If (Me.Incident_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveByIdOperationCompleted = AddressOf Me.OnIncident_RetrieveByIdOperationCompleted
            End If
            ' Queues the lookup; the incident reaches the caller only through
            ' Incident_RetrieveByIdCompleted.
            Me.InvokeAsync("Incident_RetrieveById", New Object() {incidentId}, Me.Incident_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrieveByIdOperationCompleted(ByVal arg As Object)
            ' Only raises the event when at least one handler is attached.
            If (Not (Me.Incident_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_RetrieveByIdCompleted(Me, New Incident_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_Update", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Incident_Update(ByVal remoteIncident As RemoteIncident)
            ' The operation returns nothing, so the array from Invoke is ignored; success is shown
            ' only by the call returning without an exception.
            Me.Invoke("Incident_Update", New Object() {remoteIncident})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_UpdateAsync(ByVal remoteIncident As RemoteIncident)
            ' Forwards the incident with a Nothing user state.
            Me.Incident_UpdateAsync(remoteIncident, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_UpdateAsync(ByVal remoteIncident As RemoteIncident, ByVal userState As Object)
            ' Same one-time creation of the completion delegate for updates.
            If (Me.Incident_UpdateOperationCompleted Is Nothing) Then
                Me.Incident_UpdateOperationCompleted = AddressOf Me.OnIncident_UpdateOperationCompleted
            End If
            ' As with the other object arguments, the incident is serialized later, so it should
            ' not be changed until the completion event is raised.
            Me.InvokeAsync("Incident_Update", New Object() {remoteIncident}, Me.Incident_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_UpdateOperationCompleted(ByVal arg As Object)
            ' A failed update reports its Error only through this event, so without a subscriber
            ' the failure goes unnoticed.
            If (Not (Me.Incident_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, the plain AsyncCompletedEventArgs is used instead of a
                ' typed subclass, and the Results array of the completed call is not passed on.
                RaiseEvent Incident_UpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_Create(ByVal remoteIncident As RemoteIncident) As RemoteIncident
            ' Sends the new incident and receives the server's version back; the returned object
            ' is a separate deserialized instance, so identifiers or other values the server fills
            ' in appear only on it, not on remoteIncident.
            Dim results() As Object = Me.Invoke("Incident_Create", New Object() {remoteIncident})
            ' Cast to a single RemoteIncident; callers should continue with this returned object
            ' rather than the one they passed in.
            Return CType(results(0),RemoteIncident)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_CreateAsync(ByVal remoteIncident As RemoteIncident)
            ' Forwards the incident with a Nothing user state.
            Me.Incident_CreateAsync(remoteIncident, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_CreateAsync(ByVal remoteIncident As RemoteIncident, ByVal userState As Object)
            ' Same lazy creation of the shared completion delegate.
            If (Me.Incident_CreateOperationCompleted Is Nothing) Then
                Me.Incident_CreateOperationCompleted = AddressOf Me.OnIncident_CreateOperationCompleted
            End If
            ' Queues the create request; the server's copy of the incident is reachable only
            ' through the Incident_CreateCompleted arguments.
            Me.InvokeAsync("Incident_Create", New Object() {remoteIncident}, Me.Incident_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_CreateOperationCompleted(ByVal arg As Object)
            ' If nothing handles Incident_CreateCompleted, the created incident, and any error,
            ' are lost to the caller.
            If (Not (Me.Incident_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_CreateCompleted(Me, New Incident_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_AddSeverity", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_AddSeverity(ByVal remoteIncidentSeverity As RemoteIncidentSeverity) As RemoteIncidentSeverity
            ' Same send-and-return pattern as Incident_Create, for a severity record; read
            ' server-assigned values from the returned object.
            Dim results() As Object = Me.Invoke("Incident_AddSeverity", New Object() {remoteIncidentSeverity})
            Return CType(results(0),RemoteIncidentSeverity)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_AddSeverityAsync(ByVal remoteIncidentSeverity As RemoteIncidentSeverity)
            ' Forwards the severity with a Nothing user state.
            Me.Incident_AddSeverityAsync(remoteIncidentSeverity, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_AddSeverityAsync(ByVal remoteIncidentSeverity As RemoteIncidentSeverity, ByVal userState As Object)
            ' Delegate created on first use and reused for every later asynchronous severity add.
            If (Me.Incident_AddSeverityOperationCompleted Is Nothing) Then
                Me.Incident_AddSeverityOperationCompleted = AddressOf Me.OnIncident_AddSeverityOperationCompleted
            End If
            ' Queues the add; the stored severity arrives through Incident_AddSeverityCompleted.
            Me.InvokeAsync("Incident_AddSeverity", New Object() {remoteIncidentSeverity}, Me.Incident_AddSeverityOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_AddSeverityOperationCompleted(ByVal arg As Object)
            ' Skips building the event arguments when no handler is attached.
            If (Not (Me.Incident_AddSeverityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_AddSeverityCompleted(Me, New Incident_AddSeverityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_AddType", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_AddType(ByVal remoteIncidentType As RemoteIncidentType) As RemoteIncidentType
            ' Sends one incident type and returns the server's copy from element 0 as a new
            ' RemoteIncidentType instance.
            Dim results() As Object = Me.Invoke("Incident_AddType", New Object() {remoteIncidentType})
            Return CType(results(0),RemoteIncidentType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_AddTypeAsync(ByVal remoteIncidentType As RemoteIncidentType)
            ' Forwards the type with a Nothing user state.
            Me.Incident_AddTypeAsync(remoteIncidentType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_AddTypeAsync(ByVal remoteIncidentType As RemoteIncidentType, ByVal userState As Object)
            ' Same one-time delegate creation as the other add operations.
            If (Me.Incident_AddTypeOperationCompleted Is Nothing) Then
                Me.Incident_AddTypeOperationCompleted = AddressOf Me.OnIncident_AddTypeOperationCompleted
            End If
            ' The queued request holds a reference to remoteIncidentType until it is serialized,
            ' so the object should stay unchanged until completion.
            Me.InvokeAsync("Incident_AddType", New Object() {remoteIncidentType}, Me.Incident_AddTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_AddTypeOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler has subscribed to Incident_AddTypeCompleted.
            If (Not (Me.Incident_AddTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_AddTypeCompleted(Me, New Incident_AddTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_AddStatus", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_AddStatus(ByVal remoteIncidentStatus As RemoteIncidentStatus) As RemoteIncidentStatus
            ' Sends one status record and returns the server's copy; as with the other add calls,
            ' the argument object itself is not updated.
            Dim results() As Object = Me.Invoke("Incident_AddStatus", New Object() {remoteIncidentStatus})
            Return CType(results(0),RemoteIncidentStatus)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_AddStatusAsync(ByVal remoteIncidentStatus As RemoteIncidentStatus)
            ' Forwards the status with a Nothing user state.
            Me.Incident_AddStatusAsync(remoteIncidentStatus, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_AddStatusAsync(ByVal remoteIncidentStatus As RemoteIncidentStatus, ByVal userState As Object)
            ' Same lazy creation of the completion delegate.
            If (Me.Incident_AddStatusOperationCompleted Is Nothing) Then
                Me.Incident_AddStatusOperationCompleted = AddressOf Me.OnIncident_AddStatusOperationCompleted
            End If
            ' Queues the add; results and errors reach the caller only through
            ' Incident_AddStatusCompleted.
            Me.InvokeAsync("Incident_AddStatus", New Object() {remoteIncidentStatus}, Me.Incident_AddStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_AddStatusOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the outcome of the status add is dropped.
            If (Not (Me.Incident_AddStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_AddStatusCompleted(Me, New Incident_AddStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_AddPriority", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_AddPriority(ByVal remoteIncidentPriority As RemoteIncidentPriority) As RemoteIncidentPriority
            ' Sends one priority record and returns the server's copy as element 0.
            Dim results() As Object = Me.Invoke("Incident_AddPriority", New Object() {remoteIncidentPriority})
            Return CType(results(0),RemoteIncidentPriority)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_AddPriorityAsync(ByVal remoteIncidentPriority As RemoteIncidentPriority)
            ' Forwards the priority with a Nothing user state.
            Me.Incident_AddPriorityAsync(remoteIncidentPriority, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_AddPriorityAsync(ByVal remoteIncidentPriority As RemoteIncidentPriority, ByVal userState As Object)
            ' Delegate created once and reused for every later asynchronous priority add.
            If (Me.Incident_AddPriorityOperationCompleted Is Nothing) Then
                Me.Incident_AddPriorityOperationCompleted = AddressOf Me.OnIncident_AddPriorityOperationCompleted
            End If
            ' Queues the add; the stored priority arrives through Incident_AddPriorityCompleted.
            Me.InvokeAsync("Incident_AddPriority", New Object() {remoteIncidentPriority}, Me.Incident_AddPriorityOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_AddPriorityOperationCompleted(ByVal arg As Object)
            ' Only raises the event when a handler is attached.
            If (Not (Me.Incident_AddPriorityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_AddPriorityCompleted(Me, New Incident_AddPriorityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrievePriorities", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrievePriorities() As RemoteIncidentPriority()
            ' Parameterless list call: the empty argument array sends a bare wrapper element, and
            ' element 0 of the reply is the priority array.
            Dim results() As Object = Me.Invoke("Incident_RetrievePriorities", New Object(-1) {})
            ' Each call returns newly deserialized objects, so a cached list must be refreshed by
            ' calling again rather than expecting earlier instances to change.
            Return CType(results(0),RemoteIncidentPriority())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrievePrioritiesAsync()
            ' Forwards a Nothing user state.
            Me.Incident_RetrievePrioritiesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrievePrioritiesAsync(ByVal userState As Object)
            ' Same one-time creation of the completion delegate.
            If (Me.Incident_RetrievePrioritiesOperationCompleted Is Nothing) Then
                Me.Incident_RetrievePrioritiesOperationCompleted = AddressOf Me.OnIncident_RetrievePrioritiesOperationCompleted
            End If
            ' Uses the same zero-length argument array as the blocking call.
            Me.InvokeAsync("Incident_RetrievePriorities", New Object(-1) {}, Me.Incident_RetrievePrioritiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrievePrioritiesOperationCompleted(ByVal arg As Object)
            ' The list is delivered only if Incident_RetrievePrioritiesCompleted has a subscriber.
            If (Not (Me.Incident_RetrievePrioritiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_RetrievePrioritiesCompleted(Me, New Incident_RetrievePrioritiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveSeverities", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveSeverities() As RemoteIncidentSeverity()
            ' Parameterless list call; element 0 of the reply is cast to an array of
            ' RemoteIncidentSeverity.
            Dim results() As Object = Me.Invoke("Incident_RetrieveSeverities", New Object(-1) {})
            Return CType(results(0),RemoteIncidentSeverity())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveSeveritiesAsync()
            ' Forwards a Nothing user state.
            Me.Incident_RetrieveSeveritiesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveSeveritiesAsync(ByVal userState As Object)
            ' Same lazy creation of the shared completion delegate.
            If (Me.Incident_RetrieveSeveritiesOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveSeveritiesOperationCompleted = AddressOf Me.OnIncident_RetrieveSeveritiesOperationCompleted
            End If
            ' Queues the request with no arguments; the severities arrive through
            ' Incident_RetrieveSeveritiesCompleted.
            Me.InvokeAsync("Incident_RetrieveSeverities", New Object(-1) {}, Me.Incident_RetrieveSeveritiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrieveSeveritiesOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody has subscribed, so results and errors are
            ' dropped in that case.
            If (Not (Me.Incident_RetrieveSeveritiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_RetrieveSeveritiesCompleted(Me, New Incident_RetrieveSeveritiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveTypes", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveTypes() As RemoteIncidentType()
            ' Parameterless list call; element 0 of the reply is cast to an array of
            ' RemoteIncidentType.
            Dim results() As Object = Me.Invoke("Incident_RetrieveTypes", New Object(-1) {})
            Return CType(results(0),RemoteIncidentType())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveTypesAsync()
            ' Forwards a Nothing user state.
            Me.Incident_RetrieveTypesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Incident_RetrieveTypesAsync(ByVal userState As Object)
            ' Builds the delegate from OnIncident_RetrieveTypesOperationCompleted on first use and
            ' keeps it for later calls.
            If (Me.Incident_RetrieveTypesOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveTypesOperationCompleted = AddressOf Me.OnIncident_RetrieveTypesOperationCompleted
            End If
            ' Queues the type list request with an empty argument array; as with every
            ' asynchronous call here, the result is only available once the completion handler
            ' runs.
            Me.InvokeAsync("Incident_RetrieveTypes", New Object(-1) {}, Me.Incident_RetrieveTypesOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
