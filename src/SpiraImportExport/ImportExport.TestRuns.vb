' Exposes test-step, test-run and test-set operations of a remote SOAP service as methods on the
' client proxy, each in a blocking form and an event-based asynchronous form. The blocking form
' hands the operation name and an argument array to Invoke and casts the first result element to
' the declared return type. The asynchronous form creates a per-operation SendOrPostCallback on
' first use, starts InvokeAsync with it, and that callback raises the matching Completed event
' with the results, error, cancel flag and caller state. The callback fields and event handlers
' belong to the proxy instance, so every call of one operation through the same proxy shares them.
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
        ''' Runs when an asynchronous step-creation call finishes. It repackages the generic
        ''' InvokeCompletedEventArgs into the operation's own event-args type, so handlers can read
        ''' a typed result, and reading that result rethrows any stored error.
        ''' </summary>
        Private Sub OnTestStep_CreateOperationCompleted(ByVal arg As Object)
            ' VB gives each event a hidden delegate field named after it with an Event suffix;
            ' when it is Nothing no handler is attached, so the wrapping is skipped and a finished
            ' call goes unreported.
            If (Not (Me.TestStep_CreateCompletedEvent) Is Nothing) Then
                ' The framework passes the completion data as Object because SendOrPostCallback
                ' takes Object, so it is cast back before its parts are read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so a handler should check
                ' Error and Cancelled before it reads the result.
                RaiseEvent TestStep_CreateCompleted(Me, New TestStep_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Links another test case into a test case as a step at the given position with parameter
        ''' values, and returns the service's integer result. The attribute fixes the SOAP action
        ''' and wrapped literal format, and Invoke reads this metadata by operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestStep_CreateLink", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestStep_CreateLink(ByVal testCaseId As Integer, ByVal position As Integer, ByVal linkedTestCaseId As Integer, ByVal parameters() As RemoteTestStepParameter) As Integer
            ' The argument array is matched to the declared parameters by position, so its order
            ' must stay the same as the signature: swapping position and linkedTestCaseId here
            ' would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("TestStep_CreateLink", New Object() {testCaseId, position, linkedTestCaseId, parameters})
            ' The return value is always at index 0 of the result array. If the response carries
            ' no value, CType of Nothing to Integer yields 0 rather than throwing.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state, so handlers cannot tell its
        ''' calls apart from others by state.
        ''' </summary>
        Public Overloads Sub TestStep_CreateLinkAsync(ByVal testCaseId As Integer, ByVal position As Integer, ByVal linkedTestCaseId As Integer, ByVal parameters() As RemoteTestStepParameter)
            Me.TestStep_CreateLinkAsync(testCaseId, position, linkedTestCaseId, parameters, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state comes back untouched in the Completed event args. InvokeAsync rejects a
        ''' state object that is already in use by an outstanding call, so concurrent calls need
        ''' distinct states.
        ''' </summary>
        Public Overloads Sub TestStep_CreateLinkAsync(ByVal testCaseId As Integer, ByVal position As Integer, ByVal linkedTestCaseId As Integer, ByVal parameters() As RemoteTestStepParameter, ByVal userState As Object)
            ' The callback is created only once per proxy and then reused, so repeated calls do
            ' not allocate a new delegate each time.
            If (Me.TestStep_CreateLinkOperationCompleted Is Nothing) Then
                Me.TestStep_CreateLinkOperationCompleted = AddressOf Me.OnTestStep_CreateLinkOperationCompleted
            End If
            ' Returns at once; the request runs in the background and the result arrives only
            ' through the TestStep_CreateLinkCompleted event.
            Me.InvokeAsync("TestStep_CreateLink", New Object() {testCaseId, position, linkedTestCaseId, parameters}, Me.TestStep_CreateLinkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for link creation; it follows the same pattern as the other handlers
        ''' in this class, and the typed args expose the integer returned by the service.
        ''' </summary>
        Private Sub OnTestStep_CreateLinkOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestStep_CreateLinkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestStep_CreateLinkCompleted(Me, New TestStep_CreateLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the steps of one test case as an array. The array is whatever the service sends
        ''' back; an absent result casts to Nothing, so callers should not assume a non-null,
        ''' possibly empty array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestStep_RetrieveByTestCaseId", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestStep_RetrieveByTestCaseId(ByVal testCaseId As Integer) As RemoteTestStep()
            Dim results() As Object = Me.Invoke("TestStep_RetrieveByTestCaseId", New Object() {testCaseId})
            ' CType on an array type checks the reference type only; the deserializer has already
            ' built a RemoteTestStep array from the response element.
            Return CType(results(0),RemoteTestStep())
        End Function
        
        ''' <summary>
        ''' Forwards with no user state, so the result can be matched only by the event itself.
        ''' </summary>
        Public Overloads Sub TestStep_RetrieveByTestCaseIdAsync(ByVal testCaseId As Integer)
            Me.TestStep_RetrieveByTestCaseIdAsync(testCaseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other asynchronous starters; the delegate field is per
        ''' operation, so each operation keeps its own callback.
        ''' </summary>
        Public Overloads Sub TestStep_RetrieveByTestCaseIdAsync(ByVal testCaseId As Integer, ByVal userState As Object)
            If (Me.TestStep_RetrieveByTestCaseIdOperationCompleted Is Nothing) Then
                Me.TestStep_RetrieveByTestCaseIdOperationCompleted = AddressOf Me.OnTestStep_RetrieveByTestCaseIdOperationCompleted
            End If
            ' A single-element argument array, matching the one declared parameter.
            Me.InvokeAsync("TestStep_RetrieveByTestCaseId", New Object() {testCaseId}, Me.TestStep_RetrieveByTestCaseIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TestStep_RetrieveByTestCaseIdCompleted; the typed args carry the step array from
        ''' index 0 of the results.
        ''' </summary>
        Private Sub OnTestStep_RetrieveByTestCaseIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestStep_RetrieveByTestCaseIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestStep_RetrieveByTestCaseIdCompleted(Me, New TestStep_RetrieveByTestCaseIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Starts a test run from a list of test case ids, optionally tied to a release. The
        ''' IsNullable attribute makes a Nothing releaseId go out as an explicit nil element instead
        ''' of being left out of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_CreateFromTestCases", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_CreateFromTestCases(ByVal testCaseIds() As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal releaseId As System.Nullable(Of Integer)) As RemoteTestRun
            ' The Nullable(Of Integer) is boxed into the array: a value boxes as a plain Integer
            ' and an empty Nullable boxes as Nothing, which the serializer then writes as nil.
            Dim results() As Object = Me.Invoke("TestRun_CreateFromTestCases", New Object() {testCaseIds, releaseId})
            Return CType(results(0),RemoteTestRun)
        End Function
        
        ''' <summary>
        ''' The asynchronous overloads carry no IsNullable attribute, but serialization follows the
        ''' metadata of the blocking method with the same operation name, so a missing releaseId is
        ''' still sent as nil.
        ''' </summary>
        Public Overloads Sub TestRun_CreateFromTestCasesAsync(ByVal testCaseIds() As Integer, ByVal releaseId As System.Nullable(Of Integer))
            Me.TestRun_CreateFromTestCasesAsync(testCaseIds, releaseId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as the blocking form; the user state travels separately and is never
        ''' sent to the service.
        ''' </summary>
        Public Overloads Sub TestRun_CreateFromTestCasesAsync(ByVal testCaseIds() As Integer, ByVal releaseId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.TestRun_CreateFromTestCasesOperationCompleted Is Nothing) Then
                Me.TestRun_CreateFromTestCasesOperationCompleted = AddressOf Me.OnTestRun_CreateFromTestCasesOperationCompleted
            End If
            ' Both the ids array and the nullable release id go into the request in declared
            ' order.
            Me.InvokeAsync("TestRun_CreateFromTestCases", New Object() {testCaseIds, releaseId}, Me.TestRun_CreateFromTestCasesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the created RemoteTestRun to handlers; if the call failed, Error is set and
        ''' reading the typed result throws instead.
        ''' </summary>
        Private Sub OnTestRun_CreateFromTestCasesOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_CreateFromTestCasesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_CreateFromTestCasesCompleted(Me, New TestRun_CreateFromTestCasesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a run from a whole test set identified by its id, returning the run object the
        ''' service builds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_CreateFromTestSet", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_CreateFromTestSet(ByVal testSetId As Integer) As RemoteTestRun
            ' Invoke throws a SoapException when the service answers with a fault, so failures
            ' surface as exceptions here instead of as a null result.
            Dim results() As Object = Me.Invoke("TestRun_CreateFromTestSet", New Object() {testSetId})
            Return CType(results(0),RemoteTestRun)
        End Function
        
        ''' <summary>
        ''' Parameterless-state shortcut for the set-based run creation.
        ''' </summary>
        Public Overloads Sub TestRun_CreateFromTestSetAsync(ByVal testSetId As Integer)
            Me.TestRun_CreateFromTestSetAsync(testSetId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps a separate callback field, so finishing this call never raises
        ''' another operation's event.
        ''' </summary>
        Public Overloads Sub TestRun_CreateFromTestSetAsync(ByVal testSetId As Integer, ByVal userState As Object)
            If (Me.TestRun_CreateFromTestSetOperationCompleted Is Nothing) Then
                Me.TestRun_CreateFromTestSetOperationCompleted = AddressOf Me.OnTestRun_CreateFromTestSetOperationCompleted
            End If
            ' The callback is handed to InvokeAsync, which invokes it through the caller's
            ' synchronization context when one is present, so handlers in a UI app run on the UI
            ' thread.
            Me.InvokeAsync("TestRun_CreateFromTestSet", New Object() {testSetId}, Me.TestRun_CreateFromTestSetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the results for TestRun_CreateFromTestSetCompleted; nothing is raised when no
        ''' handler is attached.
        ''' </summary>
        Private Sub OnTestRun_CreateFromTestSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_CreateFromTestSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_CreateFromTestSetCompleted(Me, New TestRun_CreateFromTestSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Queries runs with filters, an optional sort and a row window. The four values are passed
        ''' on as given; the window semantics belong to the service, for example startingRow 1 with
        ''' numberOfRows 50 simply sends those two integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_Retrieve(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteTestRun()
            ' Filters and sort are complex types, serialized through their own XML mappings; a
            ' Nothing filter array or sort is passed along as Nothing.
            Dim results() As Object = Me.Invoke("TestRun_Retrieve", New Object() {remoteFilters, remoteSort, startingRow, numberOfRows})
            ' The reply is cast to an array of runs; how many rows come back is up to the service,
            ' not this proxy.
            Return CType(results(0),RemoteTestRun())
        End Function
        
        ''' <summary>
        ''' Forwards the same query with no user state.
        ''' </summary>
        Public Overloads Sub TestRun_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            Me.TestRun_RetrieveAsync(remoteFilters, remoteSort, startingRow, numberOfRows, Nothing)
        End Sub
        
        ''' <summary>
        ''' Paging several queries at once needs a distinct user state per outstanding call, such as
        ''' the starting row boxed as an object.
        ''' </summary>
        Public Overloads Sub TestRun_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal remoteSort As RemoteSort, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            If (Me.TestRun_RetrieveOperationCompleted Is Nothing) Then
                Me.TestRun_RetrieveOperationCompleted = AddressOf Me.OnTestRun_RetrieveOperationCompleted
            End If
            ' The argument array keeps the order filters, sort, starting row, row count, matching
            ' the blocking method.
            Me.InvokeAsync("TestRun_Retrieve", New Object() {remoteFilters, remoteSort, startingRow, numberOfRows}, Me.TestRun_RetrieveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the retrieved run array to TestRun_RetrieveCompleted handlers through the typed
        ''' args.
        ''' </summary>
        Private Sub OnTestRun_RetrieveOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_RetrieveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_RetrieveCompleted(Me, New TestRun_RetrieveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loads a single run by id. The proxy adds no null check on the reply, so an empty answer
        ''' would come back as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_RetrieveById", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_RetrieveById(ByVal testRunId As Integer) As RemoteTestRun
            Dim results() As Object = Me.Invoke("TestRun_RetrieveById", New Object() {testRunId})
            ' Index 0 again holds the return value; any later elements would belong to out
            ' parameters, which this operation does not declare.
            Return CType(results(0),RemoteTestRun)
        End Function
        
        ''' <summary>
        ''' State-free overload; it relies entirely on the event for the answer.
        ''' </summary>
        Public Overloads Sub TestRun_RetrieveByIdAsync(ByVal testRunId As Integer)
            Me.TestRun_RetrieveByIdAsync(testRunId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the by-id completion callback before the first asynchronous call.
        ''' </summary>
        Public Overloads Sub TestRun_RetrieveByIdAsync(ByVal testRunId As Integer, ByVal userState As Object)
            If (Me.TestRun_RetrieveByIdOperationCompleted Is Nothing) Then
                Me.TestRun_RetrieveByIdOperationCompleted = AddressOf Me.OnTestRun_RetrieveByIdOperationCompleted
            End If
            ' Sends only the run id; the reply arrives through TestRun_RetrieveByIdCompleted.
            Me.InvokeAsync("TestRun_RetrieveById", New Object() {testRunId}, Me.TestRun_RetrieveByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the by-id event with the single run as the typed result.
        ''' </summary>
        Private Sub OnTestRun_RetrieveByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_RetrieveByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_RetrieveByIdCompleted(Me, New TestRun_RetrieveByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Records an automated run from a filled-in run object and returns the run as the service
        ''' stores it, which may carry values the service assigned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_RecordAutomated1", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_RecordAutomated1(ByVal remoteTestRun As RemoteTestRun) As RemoteTestRun
            ' The object is serialized into the request as it stands at call time, so changing it
            ' after this line does not affect what was sent.
            Dim results() As Object = Me.Invoke("TestRun_RecordAutomated1", New Object() {remoteTestRun})
            Return CType(results(0),RemoteTestRun)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub TestRun_RecordAutomated1Async(ByVal remoteTestRun As RemoteTestRun)
            Me.TestRun_RecordAutomated1Async(remoteTestRun, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup; the run object is the only request argument.
        ''' </summary>
        Public Overloads Sub TestRun_RecordAutomated1Async(ByVal remoteTestRun As RemoteTestRun, ByVal userState As Object)
            If (Me.TestRun_RecordAutomated1OperationCompleted Is Nothing) Then
                Me.TestRun_RecordAutomated1OperationCompleted = AddressOf Me.OnTestRun_RecordAutomated1OperationCompleted
            End If
            ' The run is serialized on the background request, so the caller should not change it
            ' until the Completed event fires.
            Me.InvokeAsync("TestRun_RecordAutomated1", New Object() {remoteTestRun}, Me.TestRun_RecordAutomated1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the stored run to TestRun_RecordAutomated1Completed handlers.
        ''' </summary>
        Private Sub OnTestRun_RecordAutomated1OperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_RecordAutomated1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_RecordAutomated1Completed(Me, New TestRun_RecordAutomated1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Records an automated run from separate fields, including credentials and runner output,
        ''' and returns an integer from the service. releaseId and testSetId are nullable and go out
        ''' as nil elements when empty; dates and the assert count are value types and are always
        ''' sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_RecordAutomated2", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_RecordAutomated2( _
                        ByVal userName As String,  _
                        ByVal password As String,  _
                        ByVal projectId As Integer,  _
                        ByVal testerUserId As Integer,  _
                        ByVal testCaseId As Integer,  _
                        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal releaseId As System.Nullable(Of Integer),  _
                        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal testSetId As System.Nullable(Of Integer),  _
                        ByVal startDate As Date,  _
                        ByVal endDate As Date,  _
                        ByVal executionStatusId As Integer,  _
                        ByVal runnerName As String,  _
                        ByVal runnerTestName As String,  _
                        ByVal runnerAssertCount As Integer,  _
                        ByVal runnerMessage As String,  _
                        ByVal runnerStackTrace As String) As Integer
            ' Fifteen arguments in exactly the declared order; adding or reordering a parameter
            ' requires the same change in this array and in both asynchronous overloads.
            Dim results() As Object = Me.Invoke("TestRun_RecordAutomated2", New Object() {userName, password, projectId, testerUserId, testCaseId, releaseId, testSetId, startDate, endDate, executionStatusId, runnerName, runnerTestName, runnerAssertCount, runnerMessage, runnerStackTrace})
            ' CType turns the boxed reply into an Integer, with 0 if the service returns no value.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' State-free variant; its parameter list must stay identical in order to the blocking
        ''' method's.
        ''' </summary>
        Public Overloads Sub TestRun_RecordAutomated2Async( _
                    ByVal userName As String,  _
                    ByVal password As String,  _
                    ByVal projectId As Integer,  _
                    ByVal testerUserId As Integer,  _
                    ByVal testCaseId As Integer,  _
                    ByVal releaseId As System.Nullable(Of Integer),  _
                    ByVal testSetId As System.Nullable(Of Integer),  _
                    ByVal startDate As Date,  _
                    ByVal endDate As Date,  _
                    ByVal executionStatusId As Integer,  _
                    ByVal runnerName As String,  _
                    ByVal runnerTestName As String,  _
                    ByVal runnerAssertCount As Integer,  _
                    ByVal runnerMessage As String,  _
                    ByVal runnerStackTrace As String)
            ' Appends Nothing as the sixteenth argument to reach the overload that takes a user
            ' state.
            Me.TestRun_RecordAutomated2Async(userName, password, projectId, testerUserId, testCaseId, releaseId, testSetId, startDate, endDate, executionStatusId, runnerName, runnerTestName, runnerAssertCount, runnerMessage, runnerStackTrace, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is the last parameter and is kept apart from the request, so it never
        ''' reaches the service.
        ''' </summary>
        Public Overloads Sub TestRun_RecordAutomated2Async( _
                    ByVal userName As String,  _
                    ByVal password As String,  _
                    ByVal projectId As Integer,  _
                    ByVal testerUserId As Integer,  _
                    ByVal testCaseId As Integer,  _
                    ByVal releaseId As System.Nullable(Of Integer),  _
                    ByVal testSetId As System.Nullable(Of Integer),  _
                    ByVal startDate As Date,  _
                    ByVal endDate As Date,  _
                    ByVal executionStatusId As Integer,  _
                    ByVal runnerName As String,  _
                    ByVal runnerTestName As String,  _
                    ByVal runnerAssertCount As Integer,  _
                    ByVal runnerMessage As String,  _
                    ByVal runnerStackTrace As String,  _
                    ByVal userState As Object)
            ' The delegate is built once per proxy and shared by later calls of this operation.
            If (Me.TestRun_RecordAutomated2OperationCompleted Is Nothing) Then
                Me.TestRun_RecordAutomated2OperationCompleted = AddressOf Me.OnTestRun_RecordAutomated2OperationCompleted
            End If
            ' The array lists the same fifteen values in the same order as the blocking call, with
            ' the callback and state passed beside it.
            Me.InvokeAsync("TestRun_RecordAutomated2", New Object() {userName, password, projectId, testerUserId, testCaseId, releaseId, testSetId, startDate, endDate, executionStatusId, runnerName, runnerTestName, runnerAssertCount, runnerMessage, runnerStackTrace}, Me.TestRun_RecordAutomated2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TestRun_RecordAutomated2Completed; the integer reply is read through the typed
        ''' args.
        ''' </summary>
        Private Sub OnTestRun_RecordAutomated2OperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_RecordAutomated2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_RecordAutomated2Completed(Me, New TestRun_RecordAutomated2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves a run together with an end date passed as a separate argument and returns the run
        ''' as stored.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestRun_Save", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestRun_Save(ByVal remoteTestRun As RemoteTestRun, ByVal endDate As Date) As RemoteTestRun
            ' The end date is sent as its own element next to the run object, not inside it.
            Dim results() As Object = Me.Invoke("TestRun_Save", New Object() {remoteTestRun, endDate})
            Return CType(results(0),RemoteTestRun)
        End Function
        
        ''' <summary>
        ''' Forwards both values with no user state.
        ''' </summary>
        Public Overloads Sub TestRun_SaveAsync(ByVal remoteTestRun As RemoteTestRun, ByVal endDate As Date)
            Me.TestRun_SaveAsync(remoteTestRun, endDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback pattern; the run and end date go into the request in that order.
        ''' </summary>
        Public Overloads Sub TestRun_SaveAsync(ByVal remoteTestRun As RemoteTestRun, ByVal endDate As Date, ByVal userState As Object)
            If (Me.TestRun_SaveOperationCompleted Is Nothing) Then
                Me.TestRun_SaveOperationCompleted = AddressOf Me.OnTestRun_SaveOperationCompleted
            End If
            ' The run object and date are serialized when the background request is sent, so the
            ' caller should not change the run until the event fires.
            Me.InvokeAsync("TestRun_Save", New Object() {remoteTestRun, endDate}, Me.TestRun_SaveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the saved run to TestRun_SaveCompleted handlers, or the stored error if the call
        ''' failed.
        ''' </summary>
        Private Sub OnTestRun_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestRun_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestRun_SaveCompleted(Me, New TestRun_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a test-set folder, optionally under a parent folder. A Nothing parent id is sent
        ''' as an explicit nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_CreateFolder", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestSet_CreateFolder(ByVal remoteTestSet As RemoteTestSet, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal parentTestSetFolderId As System.Nullable(Of Integer)) As RemoteTestSet
            ' The returned RemoteTestSet is a new object built from the response, not the instance
            ' that was passed in.
            Dim results() As Object = Me.Invoke("TestSet_CreateFolder", New Object() {remoteTestSet, parentTestSetFolderId})
            Return CType(results(0),RemoteTestSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state; the nullable parent id is passed through unchanged.
        ''' </summary>
        Public Overloads Sub TestSet_CreateFolderAsync(ByVal remoteTestSet As RemoteTestSet, ByVal parentTestSetFolderId As System.Nullable(Of Integer))
            Me.TestSet_CreateFolderAsync(remoteTestSet, parentTestSetFolderId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the folder-creation callback before starting the request.
        ''' </summary>
        Public Overloads Sub TestSet_CreateFolderAsync(ByVal remoteTestSet As RemoteTestSet, ByVal parentTestSetFolderId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.TestSet_CreateFolderOperationCompleted Is Nothing) Then
                Me.TestSet_CreateFolderOperationCompleted = AddressOf Me.OnTestSet_CreateFolderOperationCompleted
            End If
            ' Argument order is the set object and then the parent folder id, as in the blocking
            ' method.
            Me.InvokeAsync("TestSet_CreateFolder", New Object() {remoteTestSet, parentTestSetFolderId}, Me.TestSet_CreateFolderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TestSet_CreateFolderCompleted with the folder the service returned.
        ''' </summary>
        Private Sub OnTestSet_CreateFolderOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestSet_CreateFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestSet_CreateFolderCompleted(Me, New TestSet_CreateFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a test set, optionally inside a folder; same shape and nil handling as folder
        ''' creation but a different SOAP operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_Create", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestSet_Create(ByVal remoteTestSet As RemoteTestSet, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal parentTestSetFolderId As System.Nullable(Of Integer)) As RemoteTestSet
            ' Only the operation name differs from TestSet_CreateFolder, so sending the wrong name
            ' here would create a folder instead of a set.
            Dim results() As Object = Me.Invoke("TestSet_Create", New Object() {remoteTestSet, parentTestSetFolderId})
            Return CType(results(0),RemoteTestSet)
        End Function
        
        ''' <summary>
        ''' State-free overload of set creation.
        ''' </summary>
        Public Overloads Sub TestSet_CreateAsync(ByVal remoteTestSet As RemoteTestSet, ByVal parentTestSetFolderId As System.Nullable(Of Integer))
            Me.TestSet_CreateAsync(remoteTestSet, parentTestSetFolderId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps a callback separate from the folder operation, so each raises only its own event.
        ''' </summary>
        Public Overloads Sub TestSet_CreateAsync(ByVal remoteTestSet As RemoteTestSet, ByVal parentTestSetFolderId As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.TestSet_CreateOperationCompleted Is Nothing) Then
                Me.TestSet_CreateOperationCompleted = AddressOf Me.OnTestSet_CreateOperationCompleted
            End If
            ' Starts the background set-creation request; the result arrives through
            ' TestSet_CreateCompleted.
            Me.InvokeAsync("TestSet_Create", New Object() {remoteTestSet, parentTestSetFolderId}, Me.TestSet_CreateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the created set to handlers through the typed args.
        ''' </summary>
        Private Sub OnTestSet_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestSet_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestSet_CreateCompleted(Me, New TestSet_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Queries test sets with filters and a row window; unlike run retrieval it takes no sort
        ''' argument, so its array has three elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.branonor.com/SpiraTest/Services/v2.2/TestSet_Retrieve", RequestNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", ResponseNamespace:="http://www.branonor.com/SpiraTest/Services/v2.2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestSet_Retrieve(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer) As RemoteTestSet()
            ' The three values are sent in declared order; whether out-of-range row numbers are
            ' accepted is decided by the service.
            Dim results() As Object = Me.Invoke("TestSet_Retrieve", New Object() {remoteFilters, startingRow, numberOfRows})
            Return CType(results(0),RemoteTestSet())
        End Function
        
        ''' <summary>
        ''' Forwards the set query with no user state.
        ''' </summary>
        Public Overloads Sub TestSet_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer)
            Me.TestSet_RetrieveAsync(remoteFilters, startingRow, numberOfRows, Nothing)
        End Sub
        
        ''' <summary>
        ''' Entry point for asynchronous set queries. Its completion raises
        ''' TestSet_RetrieveCompleted through the handler set up on first use.
        ''' </summary>
        Public Overloads Sub TestSet_RetrieveAsync(ByVal remoteFilters() As RemoteFilter, ByVal startingRow As Integer, ByVal numberOfRows As Integer, ByVal userState As Object)
            ' The first call stores the delegate; later calls reuse it.
            If (Me.TestSet_RetrieveOperationCompleted Is Nothing) Then
                Me.TestSet_RetrieveOperationCompleted = AddressOf Me.OnTestSet_RetrieveOperationCompleted
            End If
            ' The query runs in the background, and the callback fires when it completes, with
            ' results, error or cancellation.
            Me.InvokeAsync("TestSet_Retrieve", New Object() {remoteFilters, startingRow, numberOfRows}, Me.TestSet_RetrieveOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
