' Exposes SOAP operations for data mappings, custom properties and system information, both as
' blocking methods and as event-based async calls. Each operation has three cooperating parts: a
' blocking method that passes its arguments to Invoke and casts the first result, Async overloads
' that start the same request through InvokeAsync, and a private handler that turns the completion
' callback into a typed Completed event. Each Async overload stores its handler delegate in an
' instance field on first use. The operation name string must equal the attributed synchronous
' method's name, and the argument order must match its parameters.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RetrieveFieldValueM"& _ 
            "appings", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataMapping_RetrieveFieldValueMappings(ByVal dataSyncSystemId As Integer, ByVal artifactFieldId As Integer) As RemoteDataMapping()
            ' Invoke finds this method by the name string to read its SOAP attribute, so renaming
            ' the method without changing the string breaks the call. The array order (system id,
            ' then field id) fixes the order of the wrapped request elements. A server fault comes
            ' back from Invoke as an exception, not as a result.
            Dim results() As Object = Me.Invoke("DataMapping_RetrieveFieldValueMappings", New Object() {dataSyncSystemId, artifactFieldId})
            ' Element 0 of the results array holds the return value. If it is Nothing, CType
            ' yields Nothing rather than an empty array, so callers should test for both.
            Return CType(results(0),RemoteDataMapping())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveFieldValueMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactFieldId As Integer)
            ' Passing Nothing as the user state means the Completed event cannot tell this call
            ' apart from other calls that also used no state.
            Me.DataMapping_RetrieveFieldValueMappingsAsync(dataSyncSystemId, artifactFieldId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveFieldValueMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactFieldId As Integer, ByVal userState As Object)
            ' The delegate is created only once and then reused, so repeated async calls do not
            ' allocate a new callback each time.
            If (Me.DataMapping_RetrieveFieldValueMappingsOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance's private handler, so the event is raised on
                ' the same proxy object that started the call.
                Me.DataMapping_RetrieveFieldValueMappingsOperationCompleted = AddressOf Me.OnDataMapping_RetrieveFieldValueMappingsOperationCompleted
            End If
            ' The base class runs the request in the background and then calls the stored delegate
            ' with an InvokeCompletedEventArgs. It passes userState through unchanged so the
            ' caller can match the completion to this request.
            Me.InvokeAsync("DataMapping_RetrieveFieldValueMappings", New Object() {dataSyncSystemId, artifactFieldId}, Me.DataMapping_RetrieveFieldValueMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback is the only link between the base async machinery and the public Completed
        ''' event for this operation; arg is always the base class's completion object.
        ''' </summary>
        Private Sub OnDataMapping_RetrieveFieldValueMappingsOperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed, the handler skips the cast and the allocation entirely,
            ' so the result of that async call is silently dropped.
            If (Not (Me.DataMapping_RetrieveFieldValueMappingsCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to the
                ' callback; another argument type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are all forwarded. A failed or cancelled
                ' call still raises the event, so handlers should check Error and Cancelled before
                ' using the result.
                RaiseEvent DataMapping_RetrieveFieldValueMappingsCompleted(Me, New DataMapping_RetrieveFieldValueMappingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RetrieveCustomPropertyM"& _ 
            "apping", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataMapping_RetrieveCustomPropertyMapping(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer) As RemoteDataMapping
            ' Three arguments are sent in the order system id, artifact type id, custom property
            ' id; swapping two integers would still compile but would query the wrong mapping.
            Dim results() As Object = Me.Invoke("DataMapping_RetrieveCustomPropertyMapping", New Object() {dataSyncSystemId, artifactTypeId, customPropertyId})
            ' Unlike the neighbouring methods, this one returns a single mapping, not an array. A
            ' response with no value gives Nothing.
            Return CType(results(0),RemoteDataMapping)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveCustomPropertyMappingAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer)
            ' This overload only forwards to the four-argument version with no user state.
            Me.DataMapping_RetrieveCustomPropertyMappingAsync(dataSyncSystemId, artifactTypeId, customPropertyId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveCustomPropertyMappingAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer, ByVal userState As Object)
            ' The first call on a proxy instance wires up the handler; later calls find the field
            ' already set.
            If (Me.DataMapping_RetrieveCustomPropertyMappingOperationCompleted Is Nothing) Then
                Me.DataMapping_RetrieveCustomPropertyMappingOperationCompleted = AddressOf Me.OnDataMapping_RetrieveCustomPropertyMappingOperationCompleted
            End If
            ' The argument array here must stay in the same order as the one the synchronous
            ' method sends, because both target the same operation name.
            Me.InvokeAsync("DataMapping_RetrieveCustomPropertyMapping", New Object() {dataSyncSystemId, artifactTypeId, customPropertyId}, Me.DataMapping_RetrieveCustomPropertyMappingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler is reached only through the delegate cached above, and it raises the
        ''' single-mapping Completed event.
        ''' </summary>
        Private Sub OnDataMapping_RetrieveCustomPropertyMappingOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_RetrieveCustomPropertyMappingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataMapping_RetrieveCustomPropertyMappingCompleted(Me, New DataMapping_RetrieveCustomPropertyMappingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RetrieveCustomPropertyV"& _ 
            "alueMappings", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataMapping_RetrieveCustomPropertyValueMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer) As RemoteDataMapping()
            ' The arguments match those of the single custom property lookup, but this operation
            ' returns an array of mappings for the property's values.
            Dim results() As Object = Me.Invoke("DataMapping_RetrieveCustomPropertyValueMappings", New Object() {dataSyncSystemId, artifactTypeId, customPropertyId})
            Return CType(results(0),RemoteDataMapping())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveCustomPropertyValueMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer)
            ' This overload forwards with a Nothing user state.
            Me.DataMapping_RetrieveCustomPropertyValueMappingsAsync(dataSyncSystemId, artifactTypeId, customPropertyId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveCustomPropertyValueMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer, ByVal userState As Object)
            ' The delegate is assigned lazily here, so the handler exists before InvokeAsync can
            ' call it back.
            If (Me.DataMapping_RetrieveCustomPropertyValueMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_RetrieveCustomPropertyValueMappingsOperationCompleted = AddressOf Me.OnDataMapping_RetrieveCustomPropertyValueMappingsOperationCompleted
            End If
            ' The request runs in the background, and its outcome reaches callers only through the
            ' Completed event raised by the handler below.
            Me.InvokeAsync("DataMapping_RetrieveCustomPropertyValueMappings", New Object() {dataSyncSystemId, artifactTypeId, customPropertyId}, Me.DataMapping_RetrieveCustomPropertyValueMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When the event has subscribers, this handler repackages the base completion data into
        ''' the typed value-mappings event arguments.
        ''' </summary>
        Private Sub OnDataMapping_RetrieveCustomPropertyValueMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_RetrieveCustomPropertyValueMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataMapping_RetrieveCustomPropertyValueMappingsCompleted(Me, New DataMapping_RetrieveCustomPropertyValueMappingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RetrieveProjectMappin"& _ 
            "gs", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataMapping_RetrieveProjectMappings(ByVal dataSyncSystemId As Integer) As RemoteDataMapping()
            ' Only the system id is sent, in a one-element array.
            Dim results() As Object = Me.Invoke("DataMapping_RetrieveProjectMappings", New Object() {dataSyncSystemId})
            Return CType(results(0),RemoteDataMapping())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveProjectMappingsAsync(ByVal dataSyncSystemId As Integer)
            ' This overload forwards with no user state, so completions of overlapping
            ' project-mapping calls look the same.
            Me.DataMapping_RetrieveProjectMappingsAsync(dataSyncSystemId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveProjectMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal userState As Object)
            If (Me.DataMapping_RetrieveProjectMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_RetrieveProjectMappingsOperationCompleted = AddressOf Me.OnDataMapping_RetrieveProjectMappingsOperationCompleted
            End If
            ' The parameter array built here has one element, the same shape the synchronous
            ' method sends.
            Me.InvokeAsync("DataMapping_RetrieveProjectMappings", New Object() {dataSyncSystemId}, Me.DataMapping_RetrieveProjectMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the project-mappings Completed event with the base results array, from which the
        ''' typed arguments read the mappings.
        ''' </summary>
        Private Sub OnDataMapping_RetrieveProjectMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_RetrieveProjectMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataMapping_RetrieveProjectMappingsCompleted(Me, New DataMapping_RetrieveProjectMappingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RetrieveUserMappings"& _ 
            "", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataMapping_RetrieveUserMappings(ByVal dataSyncSystemId As Integer) As RemoteDataMapping()
            ' The request has the same one-argument shape as the project-mappings request but uses
            ' a different operation name; the name string alone selects the server operation.
            Dim results() As Object = Me.Invoke("DataMapping_RetrieveUserMappings", New Object() {dataSyncSystemId})
            Return CType(results(0),RemoteDataMapping())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveUserMappingsAsync(ByVal dataSyncSystemId As Integer)
            Me.DataMapping_RetrieveUserMappingsAsync(dataSyncSystemId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveUserMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal userState As Object)
            ' This check ensures one delegate is reused for every user-mapping async call on this
            ' proxy.
            If (Me.DataMapping_RetrieveUserMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_RetrieveUserMappingsOperationCompleted = AddressOf Me.OnDataMapping_RetrieveUserMappingsOperationCompleted
            End If
            ' Starts the user-mapping request in the background; its success or failure reaches
            ' callers only through the Completed event.
            Me.InvokeAsync("DataMapping_RetrieveUserMappings", New Object() {dataSyncSystemId}, Me.DataMapping_RetrieveUserMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion of the user-mapping request to its typed event when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnDataMapping_RetrieveUserMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_RetrieveUserMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataMapping_RetrieveUserMappingsCompleted(Me, New DataMapping_RetrieveUserMappingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_AddUserMappings", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DataMapping_AddUserMappings(ByVal dataSyncSystemId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
            ' The operation returns nothing, so the results array from Invoke is discarded;
            ' failure shows up only as an exception. The mappings array is serialized as sent,
            ' including a Nothing or empty array.
            Me.Invoke("DataMapping_AddUserMappings", New Object() {dataSyncSystemId, remoteDataMappings})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_AddUserMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
            ' This overload forwards with no user state.
            Me.DataMapping_AddUserMappingsAsync(dataSyncSystemId, remoteDataMappings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_AddUserMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal remoteDataMappings() As RemoteDataMapping, ByVal userState As Object)
            If (Me.DataMapping_AddUserMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_AddUserMappingsOperationCompleted = AddressOf Me.OnDataMapping_AddUserMappingsOperationCompleted
            End If
            ' The mappings array is put into the argument array by reference. Changing it before
            ' the background request serializes it could change what is sent.
            Me.InvokeAsync("DataMapping_AddUserMappings", New Object() {dataSyncSystemId, remoteDataMappings}, Me.DataMapping_AddUserMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Because the operation has no return value, this handler raises the general
        ''' async-completed arguments and does not build a typed result wrapper.
        ''' </summary>
        Private Sub OnDataMapping_AddUserMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_AddUserMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The base Results array is dropped here and only Error, Cancelled and UserState
                ' are forwarded, so handlers learn only whether the add succeeded.
                RaiseEvent DataMapping_AddUserMappingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RetrieveArtifactMappin"& _ 
            "gs", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataMapping_RetrieveArtifactMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer) As RemoteDataMapping()
            ' Sends the system id and artifact type id in that order. The return value is an array
            ' of mappings for that artifact type.
            Dim results() As Object = Me.Invoke("DataMapping_RetrieveArtifactMappings", New Object() {dataSyncSystemId, artifactTypeId})
            Return CType(results(0),RemoteDataMapping())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveArtifactMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer)
            ' This overload forwards with no user state.
            Me.DataMapping_RetrieveArtifactMappingsAsync(dataSyncSystemId, artifactTypeId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RetrieveArtifactMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal userState As Object)
            If (Me.DataMapping_RetrieveArtifactMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_RetrieveArtifactMappingsOperationCompleted = AddressOf Me.OnDataMapping_RetrieveArtifactMappingsOperationCompleted
            End If
            ' The argument order must match the synchronous method's order, because the server
            ' matches wrapped elements to its own parameter names.
            Me.InvokeAsync("DataMapping_RetrieveArtifactMappings", New Object() {dataSyncSystemId, artifactTypeId}, Me.DataMapping_RetrieveArtifactMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the artifact-mappings Completed event with typed arguments built from the base
        ''' completion data.
        ''' </summary>
        Private Sub OnDataMapping_RetrieveArtifactMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_RetrieveArtifactMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DataMapping_RetrieveArtifactMappingsCompleted(Me, New DataMapping_RetrieveArtifactMappingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_AddArtifactMappings",  _
            RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DataMapping_AddArtifactMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
            ' A three-part request: system id, artifact type id, then the mappings array. There is
            ' no return value, so errors arrive only as exceptions.
            Me.Invoke("DataMapping_AddArtifactMappings", New Object() {dataSyncSystemId, artifactTypeId, remoteDataMappings})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_AddArtifactMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
            ' This overload forwards with no user state.
            Me.DataMapping_AddArtifactMappingsAsync(dataSyncSystemId, artifactTypeId, remoteDataMappings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_AddArtifactMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping, ByVal userState As Object)
            ' The handler delegate is created once per proxy instance and then reused for later
            ' add-artifact calls.
            If (Me.DataMapping_AddArtifactMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_AddArtifactMappingsOperationCompleted = AddressOf Me.OnDataMapping_AddArtifactMappingsOperationCompleted
            End If
            ' The same three arguments are sent, in the same order as the synchronous add call.
            Me.InvokeAsync("DataMapping_AddArtifactMappings", New Object() {dataSyncSystemId, artifactTypeId, remoteDataMappings}, Me.DataMapping_AddArtifactMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other operations with no return value, this handler forwards only status
        ''' information.
        ''' </summary>
        Private Sub OnDataMapping_AddArtifactMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_AddArtifactMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result payload is passed on; a handler can see only Error, Cancelled and
                ' UserState.
                RaiseEvent DataMapping_AddArtifactMappingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/DataMapping_RemoveArtifactMapping"& _ 
            "s", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DataMapping_RemoveArtifactMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
            ' Uses the same argument shape as the add operation; only the operation name decides
            ' whether mappings are added or removed, so a wrong name string here would reverse the
            ' effect.
            Me.Invoke("DataMapping_RemoveArtifactMappings", New Object() {dataSyncSystemId, artifactTypeId, remoteDataMappings})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RemoveArtifactMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
            ' This overload forwards with no user state.
            Me.DataMapping_RemoveArtifactMappingsAsync(dataSyncSystemId, artifactTypeId, remoteDataMappings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DataMapping_RemoveArtifactMappingsAsync(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping, ByVal userState As Object)
            ' The delegate is assigned lazily, matching the pattern of every other async operation
            ' in this class.
            If (Me.DataMapping_RemoveArtifactMappingsOperationCompleted Is Nothing) Then
                Me.DataMapping_RemoveArtifactMappingsOperationCompleted = AddressOf Me.OnDataMapping_RemoveArtifactMappingsOperationCompleted
            End If
            ' Starts the removal in the background. The mappings array goes into the argument
            ' array by reference, so it should not be changed until the event fires.
            Me.InvokeAsync("DataMapping_RemoveArtifactMappings", New Object() {dataSyncSystemId, artifactTypeId, remoteDataMappings}, Me.DataMapping_RemoveArtifactMappingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports completion of the removal through its own event, separate from the add event, so
        ''' handlers for one never see the other.
        ''' </summary>
        Private Sub OnDataMapping_RemoveArtifactMappingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DataMapping_RemoveArtifactMappingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only status is forwarded, because the remove operation has no return value.
                RaiseEvent DataMapping_RemoveArtifactMappingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/CustomProperty_RetrieveProjectProp"& _ 
            "erties", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CustomProperty_RetrieveProjectProperties(ByVal artifactTypeId As Integer) As RemoteCustomProperty()
            ' This is the only operation here whose sole argument is an artifact type id, with no
            ' system id. It returns custom property definitions, not mappings.
            Dim results() As Object = Me.Invoke("CustomProperty_RetrieveProjectProperties", New Object() {artifactTypeId})
            ' The cast targets the custom property array type; a Nothing element gives Nothing.
            Return CType(results(0),RemoteCustomProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CustomProperty_RetrieveProjectPropertiesAsync(ByVal artifactTypeId As Integer)
            ' This overload forwards with no user state.
            Me.CustomProperty_RetrieveProjectPropertiesAsync(artifactTypeId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CustomProperty_RetrieveProjectPropertiesAsync(ByVal artifactTypeId As Integer, ByVal userState As Object)
            ' The first custom property async call on a proxy stores the handler delegate; later
            ' calls reuse it.
            If (Me.CustomProperty_RetrieveProjectPropertiesOperationCompleted Is Nothing) Then
                Me.CustomProperty_RetrieveProjectPropertiesOperationCompleted = AddressOf Me.OnCustomProperty_RetrieveProjectPropertiesOperationCompleted
            End If
            ' Sends a one-element argument array holding the artifact type id.
            Me.InvokeAsync("CustomProperty_RetrieveProjectProperties", New Object() {artifactTypeId}, Me.CustomProperty_RetrieveProjectPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed custom property event so subscribers receive the property array through
        ''' the event arguments.
        ''' </summary>
        Private Sub OnCustomProperty_RetrieveProjectPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CustomProperty_RetrieveProjectPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CustomProperty_RetrieveProjectPropertiesCompleted(Me, New CustomProperty_RetrieveProjectPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/System_GetProductVersion", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function System_GetProductVersion() As RemoteVersion
            ' New Object(-1) {} creates a zero-length array, because this operation takes no
            ' arguments; passing Nothing instead of an empty array is not the same thing.
            Dim results() As Object = Me.Invoke("System_GetProductVersion", New Object(-1) {})
            ' The version object is cast from element 0; a response with no value gives Nothing.
            Return CType(results(0),RemoteVersion)
        End Function
        
        '''<remarks/>
        Public Overloads Sub System_GetProductVersionAsync()
            ' The parameterless overload forwards with a Nothing user state.
            Me.System_GetProductVersionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub System_GetProductVersionAsync(ByVal userState As Object)
            ' The handler delegate is stored lazily, as in every other operation of this class.
            If (Me.System_GetProductVersionOperationCompleted Is Nothing) Then
                Me.System_GetProductVersionOperationCompleted = AddressOf Me.OnSystem_GetProductVersionOperationCompleted
            End If
            ' Like the synchronous call, the async request sends an empty argument array.
            Me.InvokeAsync("System_GetProductVersion", New Object(-1) {}, Me.System_GetProductVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the version result through its typed Completed event when someone is
        ''' subscribed.
        ''' </summary>
        Private Sub OnSystem_GetProductVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.System_GetProductVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed version event arguments are built from the base Results array together
                ' with the error, cancel and state values.
                RaiseEvent System_GetProductVersionCompleted(Me, New System_GetProductVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/System_GetSettings", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function System_GetSettings() As RemoteSetting()
            ' Sends an empty argument array. The return value is an array of setting objects.
            Dim results() As Object = Me.Invoke("System_GetSettings", New Object(-1) {})
            ' If the response has no value, the cast gives Nothing rather than an empty settings
            ' array.
            Return CType(results(0),RemoteSetting())
        End Function
        
        '''<remarks/>
        Public Overloads Sub System_GetSettingsAsync()
            ' This overload forwards with no user state.
            Me.System_GetSettingsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub System_GetSettingsAsync(ByVal userState As Object)
            ' The delegate field is filled on first use so that the base class always has a
            ' callback to call.
            If (Me.System_GetSettingsOperationCompleted Is Nothing) Then
                Me.System_GetSettingsOperationCompleted = AddressOf Me.OnSystem_GetSettingsOperationCompleted
            End If
            ' An empty argument array is sent, as in the synchronous settings call.
            Me.InvokeAsync("System_GetSettings", New Object(-1) {}, Me.System_GetSettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the settings result to its typed event only when a handler is attached.
        ''' </summary>
        Private Sub OnSystem_GetSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.System_GetSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded together with Results, so handlers should
                ' check them before reading the settings.
                RaiseEvent System_GetSettingsCompleted(Me, New System_GetSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
