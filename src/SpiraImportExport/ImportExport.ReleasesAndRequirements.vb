' Exposes remote operations for incident statuses, releases and requirements as methods of a SOAP
' client, each in a blocking form and an event-based asynchronous form. The blocking form hands
' its arguments, in parameter order, to the base class Invoke, which sends the request, waits for
' the response and returns the response values; the first value is then cast to the declared
' return type. The asynchronous form stores one completion callback per operation on first use and
' starts the call through InvokeAsync. When that call finishes, a private handler wraps the
' base-class result in event arguments and raises the matching Completed event. A caller has to
' attach a Completed handler before starting an asynchronous call, because each handler raises
' nothing when no listener is attached.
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
        ''' Completion callback for the incident-type lookup. The base class calls it with an
        ''' InvokeCompletedEventArgs boxed as Object, which is why the parameter is untyped and is
        ''' cast on the next lines.
        ''' </summary>
        Private Sub OnIncident_RetrieveTypesOperationCompleted(ByVal arg As Object)
            ' Incident_RetrieveTypesCompletedEvent is the hidden delegate field that VB generates
            ' for the event. When nobody has subscribed it is Nothing, and the outcome is
            ' discarded without building event arguments.
            If (Not (Me.Incident_RetrieveTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so a SOAP fault
                ' or transport failure reaches the subscriber in Error instead of being thrown.
                RaiseEvent Incident_RetrieveTypesCompleted(Me, New Incident_RetrieveTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With Literal use and Wrapped parameter style, the request body is one element named
        ''' after the operation, with one child per parameter, all in the namespace given here. The
        ''' SOAP action and namespaces must match what the server expects, or the call fails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Incident_RetrieveStatuses", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Incident_RetrieveStatuses() As RemoteIncidentStatus()
            ' New Object(-1) {} is an empty array because the operation takes no parameters. The
            ' string passed to Invoke must be this method's own name, since the base class uses it
            ' to find the parameter list that the array has to match.
            Dim results() As Object = Me.Invoke("Incident_RetrieveStatuses", New Object(-1) {})
            ' Only the first entry of the response array carries the return value. A Nothing entry
            ' casts to Nothing, so callers should test for Nothing as well as for an empty array.
            Return CType(results(0),RemoteIncidentStatus())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so a subscriber cannot use UserState to tell two
        ''' concurrent calls of this operation apart.
        ''' </summary>
        Public Overloads Sub Incident_RetrieveStatusesAsync()
            Me.Incident_RetrieveStatusesAsync(Nothing)
        End Sub
        
        Public Overloads Sub Incident_RetrieveStatusesAsync(ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and reused for every
            ' later call, so all calls of this operation report through the same private handler.
            If (Me.Incident_RetrieveStatusesOperationCompleted Is Nothing) Then
                Me.Incident_RetrieveStatusesOperationCompleted = AddressOf Me.OnIncident_RetrieveStatusesOperationCompleted
            End If
            ' Returns at once. The base class performs the request in the background and then
            ' invokes the stored callback through the synchronization context that was captured
            ' when the call started.
            Me.InvokeAsync("Incident_RetrieveStatuses", New Object(-1) {}, Me.Incident_RetrieveStatusesOperationCompleted, userState)
        End Sub
        
        Private Sub OnIncident_RetrieveStatusesOperationCompleted(ByVal arg As Object)
            ' Same listener check as the other handlers: with no subscriber to
            ' Incident_RetrieveStatusesCompleted, the outcome, including any error, is silently
            ' dropped.
            If (Not (Me.Incident_RetrieveStatusesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Incident_RetrieveStatusesCompleted(Me, New Incident_RetrieveStatusesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the activeOnly flag as the single wrapped child element; how it narrows the
        ''' returned list is decided by the server, not here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Release_Retrieve(ByVal activeOnly As Boolean) As RemoteRelease()
            Dim results() As Object = Me.Invoke("Release_Retrieve", New Object() {activeOnly})
            ' A failed call throws out of Invoke before this cast runs, so reaching this line
            ' means a response was parsed. A Nothing entry yields Nothing rather than an empty
            ' array.
            Return CType(results(0),RemoteRelease())
        End Function
        
        Public Overloads Sub Release_RetrieveAsync(ByVal activeOnly As Boolean)
            Me.Release_RetrieveAsync(activeOnly, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState object travels untouched to the Release_RetrieveCompleted event arguments,
        ''' which lets one subscriber match several outstanding calls to their results.
        ''' </summary>
        Public Overloads Sub Release_RetrieveAsync(ByVal activeOnly As Boolean, ByVal userState As Object)
            If (Me.Release_RetrieveOperationCompleted Is Nothing) Then
                Me.Release_RetrieveOperationCompleted = AddressOf Me.OnRelease_RetrieveOperationCompleted
            End If
            ' The Boolean is boxed into the argument array. It must stay in first position because
            ' the base class maps array entries to parameters by index.
            Me.InvokeAsync("Release_Retrieve", New Object() {activeOnly}, Me.Release_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base-class outcome into Release_RetrieveCompletedEventArgs, handing over
        ''' the whole results array rather than only its first entry.
        ''' </summary>
        Private Sub OnRelease_RetrieveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Release_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Release_RetrieveCompleted(Me, New Release_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a filter array plus startingRow and numberOfRows. All three values are sent
        ''' exactly as given, so any check of the row range, or handling of an empty or Nothing
        ''' filter array, is left to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_Retrieve2", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Release_Retrieve2(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteRelease()
            ' The order remoteFilters, startingRow, numberOfRows must match this method's
            ' parameter order. Swapping the two integers would still compile and serialize, but
            ' each value would be sent under the other's element name.
            Dim results() As Object = Me.Invoke("Release_Retrieve2", New Object() {remoteFilters, startingRow, numberOfRows})
            Return CType(results(0),RemoteRelease())
        End Function
        
        Public Overloads Sub Release_Retrieve2Async(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            Me.Release_Retrieve2Async(remoteFilters, startingRow, numberOfRows, Nothing)
        End Sub
        
        Public Overloads Sub Release_Retrieve2Async(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            ' This callback field belongs to Release_Retrieve2 alone. Its completions therefore
            ' never arrive through the Release_Retrieve handler, even though both operations
            ' return release arrays.
            If (Me.Release_Retrieve2OperationCompleted Is Nothing) Then
                Me.Release_Retrieve2OperationCompleted = AddressOf Me.OnRelease_Retrieve2OperationCompleted
            End If
            ' Uses the same positional argument order as the synchronous call. Keeping the two
            ' arrays in step matters, because they are built separately.
            Me.InvokeAsync("Release_Retrieve2", New Object() {remoteFilters, startingRow, numberOfRows}, Me.Release_Retrieve2OperationCompleted, userState)
        End Sub
        
        Private Sub OnRelease_Retrieve2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Release_Retrieve2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Release_Retrieve2Completed(Me, New Release_Retrieve2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one release by its integer id. The id is not checked locally, so zero or
        ''' negative values go to the server as they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Release_RetrieveById(ByVal releaseId As Integer) As RemoteRelease
            Dim results() As Object = Me.Invoke("Release_RetrieveById", New Object() {releaseId})
            ' A Nothing entry in the response comes back as a Nothing release, so callers must
            ' check the result before dereferencing it.
            Return CType(results(0),RemoteRelease)
        End Function
        
        Public Overloads Sub Release_RetrieveByIdAsync(ByVal releaseId As Integer)
            Me.Release_RetrieveByIdAsync(releaseId, Nothing)
        End Sub
        
        Public Overloads Sub Release_RetrieveByIdAsync(ByVal releaseId As Integer, ByVal userState As Object)
            If (Me.Release_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.Release_RetrieveByIdOperationCompleted = AddressOf Me.OnRelease_RetrieveByIdOperationCompleted
            End If
            ' The release id is boxed into a one-element array, which the base class reads back by
            ' position when it builds the request.
            Me.InvokeAsync("Release_RetrieveById", New Object() {releaseId}, Me.Release_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnRelease_RetrieveByIdOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to Release_RetrieveByIdCompleted, the looked-up release is
            ' simply dropped.
            If (Not (Me.Release_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Release_RetrieveByIdCompleted(Me, New Release_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a release for update and declares no return value. The result array from Invoke is
        ''' ignored, and success is shown only by the absence of an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_Update", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Release_Update(ByVal remoteRelease As RemoteRelease)
            Me.Invoke("Release_Update", New Object() {remoteRelease})
        End Sub
        
        Public Overloads Sub Release_UpdateAsync(ByVal remoteRelease As RemoteRelease)
            Me.Release_UpdateAsync(remoteRelease, Nothing)
        End Sub
        
        Public Overloads Sub Release_UpdateAsync(ByVal remoteRelease As RemoteRelease, ByVal userState As Object)
            ' Like every asynchronous method here, this creates its callback only if the field is
            ' still Nothing, so repeated calls do not allocate new delegates.
            If (Me.Release_UpdateOperationCompleted Is Nothing) Then
                Me.Release_UpdateOperationCompleted = AddressOf Me.OnRelease_UpdateOperationCompleted
            End If
            Me.InvokeAsync("Release_Update", New Object() {remoteRelease}, Me.Release_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRelease_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Release_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Operations without a return value report through the plain
                ' AsyncCompletedEventArgs, which carries only Error, Cancelled and UserState;
                ' there is no result for a subscriber to read.
                RaiseEvent Release_UpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a release-to-test-case mapping object. Like Release_Update, it returns nothing, so
        ''' failure surfaces only as an exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_AddTestMapping", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Release_AddTestMapping(ByVal remoteReleaseTestCaseMapping As RemoteReleaseTestCaseMapping)
            Me.Invoke("Release_AddTestMapping", New Object() {remoteReleaseTestCaseMapping})
        End Sub
        
        Public Overloads Sub Release_AddTestMappingAsync(ByVal remoteReleaseTestCaseMapping As RemoteReleaseTestCaseMapping)
            Me.Release_AddTestMappingAsync(remoteReleaseTestCaseMapping, Nothing)
        End Sub
        
        Public Overloads Sub Release_AddTestMappingAsync(ByVal remoteReleaseTestCaseMapping As RemoteReleaseTestCaseMapping, ByVal userState As Object)
            If (Me.Release_AddTestMappingOperationCompleted Is Nothing) Then
                Me.Release_AddTestMappingOperationCompleted = AddressOf Me.OnRelease_AddTestMappingOperationCompleted
            End If
            ' The base class keeps userState for the duration of the call and hands it back in the
            ' event arguments when the handler runs.
            Me.InvokeAsync("Release_AddTestMapping", New Object() {remoteReleaseTestCaseMapping}, Me.Release_AddTestMappingOperationCompleted, userState)
        End Sub
        
        Private Sub OnRelease_AddTestMappingOperationCompleted(ByVal arg As Object)
            If (Not (Me.Release_AddTestMappingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the other void operations, invokeArgs.Results is not passed on, because
                ' there is no value to report.
                RaiseEvent Release_AddTestMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart of Release_AddTestMapping, with the same argument type and shape. Only the
        ''' operation name differs, so the attribute, the Invoke call and the InvokeAsync call must
        ''' all use the name Release_RemoveTestMapping.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_RemoveTestMapping", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Release_RemoveTestMapping(ByVal remoteReleaseTestCaseMapping As RemoteReleaseTestCaseMapping)
            Me.Invoke("Release_RemoveTestMapping", New Object() {remoteReleaseTestCaseMapping})
        End Sub
        
        Public Overloads Sub Release_RemoveTestMappingAsync(ByVal remoteReleaseTestCaseMapping As RemoteReleaseTestCaseMapping)
            Me.Release_RemoveTestMappingAsync(remoteReleaseTestCaseMapping, Nothing)
        End Sub
        
        Public Overloads Sub Release_RemoveTestMappingAsync(ByVal remoteReleaseTestCaseMapping As RemoteReleaseTestCaseMapping, ByVal userState As Object)
            If (Me.Release_RemoveTestMappingOperationCompleted Is Nothing) Then
                Me.Release_RemoveTestMappingOperationCompleted = AddressOf Me.OnRelease_RemoveTestMappingOperationCompleted
            End If
            ' A mismatch between this string and the method name would make the base class fail to
            ' find the operation, even though the code compiles.
            Me.InvokeAsync("Release_RemoveTestMapping", New Object() {remoteReleaseTestCaseMapping}, Me.Release_RemoveTestMappingOperationCompleted, userState)
        End Sub
        
        Private Sub OnRelease_RemoveTestMappingOperationCompleted(ByVal arg As Object)
            If (Not (Me.Release_RemoveTestMappingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Release_RemoveTestMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' parentReleaseId is a Nullable(Of Integer) marked IsNullable. When it has no value, the
        ''' XML serializer still writes the element and flags it as nil instead of leaving it out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Release_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Release_Create(ByVal remoteRelease As RemoteRelease, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal parentReleaseId As System.Nullable(Of Integer)) As RemoteRelease
            ' Both values are always placed in the array. A nullable without a value boxes to
            ' Nothing, which is what produces the nil element.
            Dim results() As Object = Me.Invoke("Release_Create", New Object() {remoteRelease, parentReleaseId})
            ' The created release comes back as a separate object. The remoteRelease passed in is
            ' not changed by this call, so callers should use the return value to see what the
            ' server filled in.
            Return CType(results(0),RemoteRelease)
        End Function
        
        Public Overloads Sub Release_CreateAsync(ByVal remoteRelease As RemoteRelease, ByVal parentReleaseId As System.Nullable(Of Integer))
            Me.Release_CreateAsync(remoteRelease, parentReleaseId, Nothing)
        End Sub
        
        Public Overloads Sub Release_CreateAsync(ByVal remoteRelease As RemoteRelease, ByVal parentReleaseId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.Release_CreateOperationCompleted Is Nothing) Then
                Me.Release_CreateOperationCompleted = AddressOf Me.OnRelease_CreateOperationCompleted
            End If
            ' The nullable parent id is boxed here as well: Nothing when it has no value,
            ' otherwise the boxed Integer.
            Me.InvokeAsync("Release_Create", New Object() {remoteRelease, parentReleaseId}, Me.Release_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRelease_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Release_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Release_CreateCompletedEventArgs receives the full results array, whose first
                ' entry is the created release when the call succeeded.
                RaiseEvent Release_CreateCompleted(Me, New Release_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a requirement with an integer indentPosition, whereas Requirement_Create2 takes
        ''' a nullable parent id instead. Both return the requirement object sent back by the
        ''' server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_Create1", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Requirement_Create1(ByVal remoteRequirement As RemoteRequirement, ByVal indentPosition As Integer) As RemoteRequirement
            ' indentPosition is a plain Integer, so unlike the parent id in Requirement_Create2 it
            ' always carries a value in the request, including zero.
            Dim results() As Object = Me.Invoke("Requirement_Create1", New Object() {remoteRequirement, indentPosition})
            Return CType(results(0),RemoteRequirement)
        End Function
        
        Public Overloads Sub Requirement_Create1Async(ByVal remoteRequirement As RemoteRequirement, ByVal indentPosition As Integer)
            Me.Requirement_Create1Async(remoteRequirement, indentPosition, Nothing)
        End Sub
        
        Public Overloads Sub Requirement_Create1Async(ByVal remoteRequirement As RemoteRequirement, ByVal indentPosition As Integer, ByVal userState As Object)
            If (Me.Requirement_Create1OperationCompleted Is Nothing) Then
                Me.Requirement_Create1OperationCompleted = AddressOf Me.OnRequirement_Create1OperationCompleted
            End If
            ' Argument order and count match the synchronous form, because the base class looks up
            ' Requirement_Create1's parameter list by this name.
            Me.InvokeAsync("Requirement_Create1", New Object() {remoteRequirement, indentPosition}, Me.Requirement_Create1OperationCompleted, userState)
        End Sub
        
        Private Sub OnRequirement_Create1OperationCompleted(ByVal arg As Object)
            If (Not (Me.Requirement_Create1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Event arguments are built only when a listener exists, so with no subscriber the
                ' created requirement returned by the server is never surfaced.
                RaiseEvent Requirement_Create1Completed(Me, New Requirement_Create1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same nil-element handling as parentReleaseId in Release_Create: a
        ''' parentRequirementId of Nothing is still sent, marked as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_Create2", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Requirement_Create2(ByVal remoteRequirement As RemoteRequirement, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal parentRequirementId As System.Nullable(Of Integer)) As RemoteRequirement
            Dim results() As Object = Me.Invoke("Requirement_Create2", New Object() {remoteRequirement, parentRequirementId})
            Return CType(results(0),RemoteRequirement)
        End Function
        
        Public Overloads Sub Requirement_Create2Async(ByVal remoteRequirement As RemoteRequirement, ByVal parentRequirementId As System.Nullable(Of Integer))
            Me.Requirement_Create2Async(remoteRequirement, parentRequirementId, Nothing)
        End Sub
        
        Public Overloads Sub Requirement_Create2Async(ByVal remoteRequirement As RemoteRequirement, ByVal parentRequirementId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.Requirement_Create2OperationCompleted Is Nothing) Then
                Me.Requirement_Create2OperationCompleted = AddressOf Me.OnRequirement_Create2OperationCompleted
            End If
            ' The second array entry is Nothing when parentRequirementId has no value, matching
            ' the boxing done in the synchronous call.
            Me.InvokeAsync("Requirement_Create2", New Object() {remoteRequirement, parentRequirementId}, Me.Requirement_Create2OperationCompleted, userState)
        End Sub
        
        Private Sub OnRequirement_Create2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Requirement_Create2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Requirement_Create2Completed(Me, New Requirement_Create2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a requirement-to-test-case mapping and returns nothing. Errors therefore come only
        ''' as exceptions, and the asynchronous completion uses AsyncCompletedEventArgs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_AddTestCoverage", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Requirement_AddTestCoverage(ByVal remoteReqTestCaseMapping As RemoteRequirementTestCaseMapping)
            Me.Invoke("Requirement_AddTestCoverage", New Object() {remoteReqTestCaseMapping})
        End Sub
        
        Public Overloads Sub Requirement_AddTestCoverageAsync(ByVal remoteReqTestCaseMapping As RemoteRequirementTestCaseMapping)
            Me.Requirement_AddTestCoverageAsync(remoteReqTestCaseMapping, Nothing)
        End Sub
        
        Public Overloads Sub Requirement_AddTestCoverageAsync(ByVal remoteReqTestCaseMapping As RemoteRequirementTestCaseMapping, ByVal userState As Object)
            If (Me.Requirement_AddTestCoverageOperationCompleted Is Nothing) Then
                Me.Requirement_AddTestCoverageOperationCompleted = AddressOf Me.OnRequirement_AddTestCoverageOperationCompleted
            End If
            ' The mapping object is the only argument; the base class serializes it under the
            ' parameter name remoteReqTestCaseMapping.
            Me.InvokeAsync("Requirement_AddTestCoverage", New Object() {remoteReqTestCaseMapping}, Me.Requirement_AddTestCoverageOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequirement_AddTestCoverageOperationCompleted(ByVal arg As Object)
            If (Not (Me.Requirement_AddTestCoverageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Requirement_AddTestCoverageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removal counterpart of Requirement_AddTestCoverage: the same mapping shape is sent under
        ''' a different operation name and SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_RemoveTestCoverage", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Requirement_RemoveTestCoverage(ByVal remoteReqTestCaseMapping As RemoteRequirementTestCaseMapping)
            Me.Invoke("Requirement_RemoveTestCoverage", New Object() {remoteReqTestCaseMapping})
        End Sub
        
        Public Overloads Sub Requirement_RemoveTestCoverageAsync(ByVal remoteReqTestCaseMapping As RemoteRequirementTestCaseMapping)
            Me.Requirement_RemoveTestCoverageAsync(remoteReqTestCaseMapping, Nothing)
        End Sub
        
        Public Overloads Sub Requirement_RemoveTestCoverageAsync(ByVal remoteReqTestCaseMapping As RemoteRequirementTestCaseMapping, ByVal userState As Object)
            If (Me.Requirement_RemoveTestCoverageOperationCompleted Is Nothing) Then
                Me.Requirement_RemoveTestCoverageOperationCompleted = AddressOf Me.OnRequirement_RemoveTestCoverageOperationCompleted
            End If
            ' Shares no callback with the add operation, so add and remove completions always
            ' arrive through their own events.
            Me.InvokeAsync("Requirement_RemoveTestCoverage", New Object() {remoteReqTestCaseMapping}, Me.Requirement_RemoveTestCoverageOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequirement_RemoveTestCoverageOperationCompleted(ByVal arg As Object)
            If (Not (Me.Requirement_RemoveTestCoverageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Requirement_RemoveTestCoverageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so nothing in the request names an owner; which requirements come
        ''' back is decided entirely by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_RetrieveForOwner", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Requirement_RetrieveForOwner() As RemoteRequirement()
            Dim results() As Object = Me.Invoke("Requirement_RetrieveForOwner", New Object(-1) {})
            ' The result is cast to a requirement array. A Nothing entry gives Nothing, not an
            ' empty array.
            Return CType(results(0),RemoteRequirement())
        End Function
        
        Public Overloads Sub Requirement_RetrieveForOwnerAsync()
            Me.Requirement_RetrieveForOwnerAsync(Nothing)
        End Sub
        
        Public Overloads Sub Requirement_RetrieveForOwnerAsync(ByVal userState As Object)
            If (Me.Requirement_RetrieveForOwnerOperationCompleted Is Nothing) Then
                Me.Requirement_RetrieveForOwnerOperationCompleted = AddressOf Me.OnRequirement_RetrieveForOwnerOperationCompleted
            End If
            ' Sends an empty argument array, matching the parameterless synchronous form.
            Me.InvokeAsync("Requirement_RetrieveForOwner", New Object(-1) {}, Me.Requirement_RetrieveForOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnRequirement_RetrieveForOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.Requirement_RetrieveForOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Requirement_RetrieveForOwnerCompletedEventArgs receives the raw results array;
                ' its first entry holds the requirements when the call succeeded.
                RaiseEvent Requirement_RetrieveForOwnerCompleted(Me, New Requirement_RetrieveForOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one requirement by id. The id is sent without local checks, and a Nothing entry
        ''' in the response yields a Nothing requirement.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Requirement_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Requirement_RetrieveById(ByVal requirementId As Integer) As RemoteRequirement
            Dim results() As Object = Me.Invoke("Requirement_RetrieveById", New Object() {requirementId})
            Return CType(results(0),RemoteRequirement)
        End Function
        
        Public Overloads Sub Requirement_RetrieveByIdAsync(ByVal requirementId As Integer)
            ' Forwards with Nothing as the user state, so completions started this way carry no
            ' identifying state.
            Me.Requirement_RetrieveByIdAsync(requirementId, Nothing)
        End Sub
        
    End Class
    
End Namespace
