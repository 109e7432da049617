' Exposes the test-set and task operations of a remote SOAP service as methods of the ImportExport
' client, each in a blocking form and an event-based form. A blocking method passes an operation
' name and an argument array to the inherited Invoke. Invoke serializes the request, waits for the
' reply and returns the reply values, of which element 0 is the return value. Each pair of
' asynchronous overloads funnels into one overload that lazily creates a cached callback delegate
' and hands it, with the caller's userState, to InvokeAsync. When the call ends, that callback
' unpacks InvokeCompletedEventArgs and raises the matching Completed event. The cached delegates
' and the hidden event backing fields are the per-instance state these operations rely on.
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
        ''' Each Event declaration also gives the class a hidden backing field named after the event
        ''' with an Event suffix. That field stays Nothing until a handler is attached with
        ''' AddHandler or Handles. The completion routines below test fields of this kind before
        ''' raising, so attach handlers before starting a call.
        ''' </summary>
        Public Event TestRun_CreateFromTestSetCompleted As TestRun_CreateFromTestSetCompletedEventHandler
        
        Public Event TestRun_RetrieveCompleted As TestRun_RetrieveCompletedEventHandler
        
        Public Event TestRun_RetrieveByIdCompleted As TestRun_RetrieveByIdCompletedEventHandler
        
        Public Event TestRun_RecordAutomated1Completed As TestRun_RecordAutomated1CompletedEventHandler
        
        Public Event TestRun_RecordAutomated2Completed As TestRun_RecordAutomated2CompletedEventHandler
        
        Public Event TestRun_SaveCompleted As TestRun_SaveCompletedEventHandler
        
        Public Event TestSet_CreateFolderCompleted As TestSet_CreateFolderCompletedEventHandler
        
        Public Event TestSet_CreateCompleted As TestSet_CreateCompletedEventHandler
        
        ''' <summary>
        ''' The action string is sent as the SOAPAction header. With the wrapped literal style, the
        ''' parameters travel inside a request element named after this method in the given
        ''' namespace, so renaming the method changes what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestSet_RetrieveById(ByVal testSetId As Integer) As RemoteTestSet
            ' Invoke looks up this method's SOAP metadata by the name passed as a string, so the
            ' string must equal the method name. The array must follow the parameter order. A SOAP
            ' fault is thrown here as a SoapException and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("TestSet_RetrieveById", New Object() {testSetId})
            ' Element 0 of the reply array is the deserialized return value. A Nothing there
            ' passes through CType unchanged, so callers get Nothing rather than an exception.
            Return CType(results(0),RemoteTestSet)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so its completion event carries no token that
        ''' would tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub TestSet_RetrieveByIdAsync(ByVal testSetId As Integer)
            Me.TestSet_RetrieveByIdAsync(testSetId, Nothing)
        End Sub
        
        Public Overloads Sub TestSet_RetrieveByIdAsync(ByVal testSetId As Integer, ByVal userState As Object)
            ' The callback delegate is created on first use and cached in an instance field, so
            ' every later call on this instance reuses the same delegate.
            If (Me.TestSet_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.TestSet_RetrieveByIdOperationCompleted = AddressOf Me.OnTestSet_RetrieveByIdOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. The cached
            ' callback later receives an InvokeCompletedEventArgs whose UserState is the value
            ' given here. The same value can be passed to the inherited CancelAsync to cancel this
            ' call.
            Me.InvokeAsync("TestSet_RetrieveById", New Object() {testSetId}, Me.TestSet_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestSet_RetrieveByIdOperationCompleted(ByVal arg As Object)
            ' The field tested here is the event's hidden backing field. With no subscriber, the
            ' results, including any error, are dropped without notice.
            If (Not (Me.TestSet_RetrieveByIdCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs typed as Object, so
                ' the cast recovers Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are handed on unchanged. When Error is set or Cancelled is True,
                ' Results holds no usable return value, so handlers must test those two first.
                RaiseEvent TestSet_RetrieveByIdCompleted(Me, New TestSet_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_Update", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub TestSet_Update(ByVal remoteTestSet As RemoteTestSet)
            ' The reply array is discarded for an operation without a return value; success shows
            ' only as returning without an exception.
            Me.Invoke("TestSet_Update", New Object() {remoteTestSet})
        End Sub
        
        Public Overloads Sub TestSet_UpdateAsync(ByVal remoteTestSet As RemoteTestSet)
            Me.TestSet_UpdateAsync(remoteTestSet, Nothing)
        End Sub
        
        Public Overloads Sub TestSet_UpdateAsync(ByVal remoteTestSet As RemoteTestSet, ByVal userState As Object)
            If (Me.TestSet_UpdateOperationCompleted Is Nothing) Then
                Me.TestSet_UpdateOperationCompleted = AddressOf Me.OnTestSet_UpdateOperationCompleted
            End If
            ' The argument array is built from the same single parameter as the blocking form, so
            ' the name and order rules of Invoke apply here as well.
            Me.InvokeAsync("TestSet_Update", New Object() {remoteTestSet}, Me.TestSet_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestSet_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestSet_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Operations without a return value use the plain AsyncCompletedEventArgs, so
                ' handlers get only Error, Cancelled and UserState.
                RaiseEvent TestSet_UpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_AddTestMapping", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub TestSet_AddTestMapping(ByVal remoteTestSetTestCaseMapping As RemoteTestSetTestCaseMapping)
            ' The mapping object is the sole element of the request; as with the other operations,
            ' a server fault surfaces as a thrown SoapException.
            Me.Invoke("TestSet_AddTestMapping", New Object() {remoteTestSetTestCaseMapping})
        End Sub
        
        Public Overloads Sub TestSet_AddTestMappingAsync(ByVal remoteTestSetTestCaseMapping As RemoteTestSetTestCaseMapping)
            Me.TestSet_AddTestMappingAsync(remoteTestSetTestCaseMapping, Nothing)
        End Sub
        
        Public Overloads Sub TestSet_AddTestMappingAsync(ByVal remoteTestSetTestCaseMapping As RemoteTestSetTestCaseMapping, ByVal userState As Object)
            If (Me.TestSet_AddTestMappingOperationCompleted Is Nothing) Then
                Me.TestSet_AddTestMappingOperationCompleted = AddressOf Me.OnTestSet_AddTestMappingOperationCompleted
            End If
            ' userState comes back unchanged in the completion event. It is the way to match this
            ' completion to the mapping that was sent when several mapping calls overlap.
            Me.InvokeAsync("TestSet_AddTestMapping", New Object() {remoteTestSetTestCaseMapping}, Me.TestSet_AddTestMappingOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestSet_AddTestMappingOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestSet_AddTestMappingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result is carried forward, so a handler can only check Error and Cancelled to
                ' learn whether the mapping was added.
                RaiseEvent TestSet_AddTestMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_RemoveTestMapping", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub TestSet_RemoveTestMapping(ByVal remoteTestSetTestCaseMapping As RemoteTestSetTestCaseMapping)
            ' This mirrors the add-mapping call but names a different operation. A mapping object
            ' built for one can be passed to the other unchanged.
            Me.Invoke("TestSet_RemoveTestMapping", New Object() {remoteTestSetTestCaseMapping})
        End Sub
        
        Public Overloads Sub TestSet_RemoveTestMappingAsync(ByVal remoteTestSetTestCaseMapping As RemoteTestSetTestCaseMapping)
            Me.TestSet_RemoveTestMappingAsync(remoteTestSetTestCaseMapping, Nothing)
        End Sub
        
        Public Overloads Sub TestSet_RemoveTestMappingAsync(ByVal remoteTestSetTestCaseMapping As RemoteTestSetTestCaseMapping, ByVal userState As Object)
            If (Me.TestSet_RemoveTestMappingOperationCompleted Is Nothing) Then
                Me.TestSet_RemoveTestMappingOperationCompleted = AddressOf Me.OnTestSet_RemoveTestMappingOperationCompleted
            End If
            Me.InvokeAsync("TestSet_RemoveTestMapping", New Object() {remoteTestSetTestCaseMapping}, Me.TestSet_RemoveTestMappingOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestSet_RemoveTestMappingOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestSet_RemoveTestMappingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the add-mapping completion, only Error, Cancelled and UserState reach
                ' the handler.
                RaiseEvent TestSet_RemoveTestMappingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Task_RetrieveNew", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Task_RetrieveNew(ByVal creationDate As Date) As RemoteTask()
            ' creationDate travels as an xsd:dateTime. XmlSerializer writes a Local value with its
            ' offset, a Utc value with a Z suffix and an Unspecified value with neither, so the
            ' Date's Kind decides which instant the service sees.
            Dim results() As Object = Me.Invoke("Task_RetrieveNew", New Object() {creationDate})
            ' The reply is cast straight to RemoteTask(). An empty result can arrive as an empty
            ' array or as Nothing, depending on the reply, so callers should handle both.
            Return CType(results(0),RemoteTask())
        End Function
        
        Public Overloads Sub Task_RetrieveNewAsync(ByVal creationDate As Date)
            Me.Task_RetrieveNewAsync(creationDate, Nothing)
        End Sub
        
        Public Overloads Sub Task_RetrieveNewAsync(ByVal creationDate As Date, ByVal userState As Object)
            If (Me.Task_RetrieveNewOperationCompleted Is Nothing) Then
                Me.Task_RetrieveNewOperationCompleted = AddressOf Me.OnTask_RetrieveNewOperationCompleted
            End If
            ' The date is boxed into the argument array here. Its Kind is kept, so the
            ' serialization rule described for the blocking form applies unchanged.
            Me.InvokeAsync("Task_RetrieveNew", New Object() {creationDate}, Me.Task_RetrieveNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnTask_RetrieveNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Task_RetrieveNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Task_RetrieveNewCompleted(Me, New Task_RetrieveNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Task_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Task_Retrieve(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteTask()
            ' The four values go into the array in the order of this method's parameters, which is
            ' how Invoke pairs them with the wrapped request elements. startingRow and
            ' numberOfRows are sent as given, with no range check on this side.
            Dim results() As Object = Me.Invoke("Task_Retrieve", New Object() {remoteFilters, remoteSort, startingRow, numberOfRows})
            Return CType(results(0),RemoteTask())
        End Function
        
        Public Overloads Sub Task_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            Me.Task_RetrieveAsync(remoteFilters, remoteSort, startingRow, numberOfRows, Nothing)
        End Sub
        
        Public Overloads Sub Task_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            If (Me.Task_RetrieveOperationCompleted Is Nothing) Then
                Me.Task_RetrieveOperationCompleted = AddressOf Me.OnTask_RetrieveOperationCompleted
            End If
            ' This builds the same four-element array in the same order as the blocking form;
            ' reordering it in only one place would send mismatched values.
            Me.InvokeAsync("Task_Retrieve", New Object() {remoteFilters, remoteSort, startingRow, numberOfRows}, Me.Task_RetrieveOperationCompleted, userState)
        End Sub
        
        Private Sub OnTask_RetrieveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Task_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The task array reaches the handler through Results; Error and Cancelled should
                ' be checked before reading it.
                RaiseEvent Task_RetrieveCompleted(Me, New Task_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Task_RetrieveForOwner", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Task_RetrieveForOwner() As RemoteTask()
            ' New Object(-1) {} has upper bound -1, so its length is 0: this operation takes no
            ' parameters and the request carries only the empty wrapper element.
            Dim results() As Object = Me.Invoke("Task_RetrieveForOwner", New Object(-1) {})
            Return CType(results(0),RemoteTask())
        End Function
        
        Public Overloads Sub Task_RetrieveForOwnerAsync()
            Me.Task_RetrieveForOwnerAsync(Nothing)
        End Sub
        
        Public Overloads Sub Task_RetrieveForOwnerAsync(ByVal userState As Object)
            If (Me.Task_RetrieveForOwnerOperationCompleted Is Nothing) Then
                Me.Task_RetrieveForOwnerOperationCompleted = AddressOf Me.OnTask_RetrieveForOwnerOperationCompleted
            End If
            ' The same zero-length array is used for the asynchronous form, so userState is the
            ' only value supplied by the caller.
            Me.InvokeAsync("Task_RetrieveForOwner", New Object(-1) {}, Me.Task_RetrieveForOwnerOperationCompleted, userState)
        End Sub
        
        Private Sub OnTask_RetrieveForOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.Task_RetrieveForOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Task_RetrieveForOwnerCompleted(Me, New Task_RetrieveForOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Task_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Task_RetrieveById(ByVal taskId As Integer) As RemoteTask
            ' The id is boxed into a one-element array; Integer always serializes as a plain
            ' number, so no conversion rule applies.
            Dim results() As Object = Me.Invoke("Task_RetrieveById", New Object() {taskId})
            Return CType(results(0),RemoteTask)
        End Function
        
        Public Overloads Sub Task_RetrieveByIdAsync(ByVal taskId As Integer)
            Me.Task_RetrieveByIdAsync(taskId, Nothing)
        End Sub
        
        Public Overloads Sub Task_RetrieveByIdAsync(ByVal taskId As Integer, ByVal userState As Object)
            If (Me.Task_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.Task_RetrieveByIdOperationCompleted = AddressOf Me.OnTask_RetrieveByIdOperationCompleted
            End If
            ' The id and userState are captured per call, so several lookups may run at once on
            ' one instance, each identified by its own userState.
            Me.InvokeAsync("Task_RetrieveById", New Object() {taskId}, Me.Task_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnTask_RetrieveByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.Task_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Task_RetrieveByIdCompleted(Me, New Task_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Task_Update", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Task_Update(ByVal remoteTask As RemoteTask)
            ' The whole RemoteTask object is serialized into the request, so each field it holds
            ' at call time is sent.
            Me.Invoke("Task_Update", New Object() {remoteTask})
        End Sub
        
        Public Overloads Sub Task_UpdateAsync(ByVal remoteTask As RemoteTask)
            Me.Task_UpdateAsync(remoteTask, Nothing)
        End Sub
        
        Public Overloads Sub Task_UpdateAsync(ByVal remoteTask As RemoteTask, ByVal userState As Object)
            If (Me.Task_UpdateOperationCompleted Is Nothing) Then
                Me.Task_UpdateOperationCompleted = AddressOf Me.OnTask_UpdateOperationCompleted
            End If
            ' The task object is stored in the argument array, not copied, when the request is
            ' queued.
            Me.InvokeAsync("Task_Update", New Object() {remoteTask}, Me.Task_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTask_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Task_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the other update completions, this carries no result, only Error, Cancelled
                ' and UserState.
                RaiseEvent Task_UpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/Task_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Task_Create(ByVal remoteTask As RemoteTask) As RemoteTask
            ' The task passed in is serialized as the request body; the reply holds a task object
            ' as its return value.
            Dim results() As Object = Me.Invoke("Task_Create", New Object() {remoteTask})
            ' The returned RemoteTask is a new object built from the reply, not the argument
            ' passed in, so values the service fills in appear only on the returned instance.
            Return CType(results(0),RemoteTask)
        End Function
        
        Public Overloads Sub Task_CreateAsync(ByVal remoteTask As RemoteTask)
            Me.Task_CreateAsync(remoteTask, Nothing)
        End Sub
        
        Public Overloads Sub Task_CreateAsync(ByVal remoteTask As RemoteTask, ByVal userState As Object)
            If (Me.Task_CreateOperationCompleted Is Nothing) Then
                Me.Task_CreateOperationCompleted = AddressOf Me.OnTask_CreateOperationCompleted
            End If
            ' The completion event, not this Sub, delivers the created task, so the caller must
            ' read it from the handler.
            Me.InvokeAsync("Task_Create", New Object() {remoteTask}, Me.Task_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTask_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Task_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The created task reaches the handler through Results. Error and Cancelled should
                ' be checked before reading it, because a failed call carries no task.
                RaiseEvent Task_CreateCompleted(Me, New Task_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
