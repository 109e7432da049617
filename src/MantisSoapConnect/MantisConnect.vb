Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MantisSoapConnect
    
    ''' <summary>
    ''' The binding name and namespace have to match the service description, because requests are
    ''' built under this namespace. The SoapInclude entries register these data types with the
    ''' SOAP-encoded serializer ahead of time, so it can handle them wherever a message names them
    ''' by type. DebuggerStepThrough makes the debugger step over every member of this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MantisConnectBinding", [Namespace]:="http://futureware.biz/mantisconnect"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CustomFieldValueForIssueData)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(IssueHeaderData)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ProjectAttachmentData)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CustomFieldDefinitionData)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(FilterData)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AttachmentData))>  _
    Public Class MantisConnect
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There is one completion callback field per operation. Each stays Nothing until that
        ''' operation is first called asynchronously.
        ''' </summary>
        Private mc_versionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only mc_enum_statusAsync assigns this field, so it stays Nothing while the client is
        ''' used only through blocking calls such as mc_enum_status. No code in the class ever sets
        ''' it back to Nothing once it holds a delegate.
        ''' </summary>
        Private mc_enum_statusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each client instance builds and keeps its own priority-lookup delegate here. The
        ''' delegate is bound to that instance's handler, so completions from one client never reach
        ''' another client's events.
        ''' </summary>
        Private mc_enum_prioritiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_severitiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_reproducibilitiesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Fields pair one to one with operations. mc_enum_projectionsAsync is the only method that
        ''' assigns this one, and Onmc_enum_projectionsOperationCompleted is the only method it ever
        ''' points to.
        ''' </summary>
        Private mc_enum_projectionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_etasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_resolutionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_access_levelsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_project_statusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_project_view_statesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_view_statesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_enum_custom_field_typesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This backs mc_enum_getAsync. The field's type does not depend on an operation's
        ''' arguments or result type, which is why three-argument and two-argument operations all
        ''' use the same SendOrPostCallback type.
        ''' </summary>
        Private mc_enum_getOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This backs mc_issue_existsAsync. The Boolean answer is not kept here; it travels inside
        ''' the InvokeCompletedEventArgs that the stored delegate receives, and from there into the
        ''' event args.
        ''' </summary>
        Private mc_issue_existsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_getOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_get_biggest_idOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_get_id_from_summaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This backs mc_issue_addAsync. Because each operation keeps its own delegate, an
        ''' mc_issue_add completion can only reach the mc_issue_addCompleted event, never the update
        ''' or delete events.
        ''' </summary>
        Private mc_issue_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_updateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_note_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_note_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_relationship_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_relationship_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_attachment_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_issue_attachment_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This backs mc_issue_attachment_getAsync. The downloaded byte array reaches the event
        ''' args through the delegate stored here, but the field holds only the delegate, never the
        ''' data.
        ''' </summary>
        Private mc_issue_attachment_getOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_issuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_issue_headersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_usersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This operation name starts with projects, plural, unlike the other project operations.
        ''' The field, both Async overloads, the handler, the event and both Invoke strings use that
        ''' exact spelling and must keep matching one another.
        ''' </summary>
        Private mc_projects_get_user_accessibleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_categoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_versionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_version_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_version_updateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_version_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_released_versionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_unreleased_versionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_attachmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_get_custom_fieldsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_attachment_getOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_attachment_addOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_project_attachment_deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This backs mc_filter_getAsync. The filter operations each keep a separate field, even
        ''' mc_filter_get_issues and mc_filter_get_issue_headers, which take identical arguments but
        ''' must raise different events.
        ''' </summary>
        Private mc_filter_getOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_filter_get_issuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_filter_get_issue_headersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private mc_config_get_stringOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last callback field. Each operation here is made of one such field, one
        ''' Completed event, a blocking function, two Async overloads and an On...OperationCompleted
        ''' handler, all tied together by the same operation name string.
        ''' </summary>
        Private mc_issue_checkinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is false only while default credentials were turned on automatically for a local
        ''' endpoint. The Url setter relies on it to tell that automatic setting apart from one the
        ''' caller made.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' Base construction has to finish before the Url assignment below, because the
            ' shadowed setter reads MyBase.Url and may write MyBase.UseDefaultCredentials.
            MyBase.New
            ' The address goes through the shadowed Url setter. No URL is set yet, so the
            ' credential check there cannot fire and this acts as a plain assignment. Every call,
            ' blocking or asynchronous, goes to this address until Url is changed.
            Me.Url = "http://tracker.example/mantis/api/soap/mantisconnect.php"
            ' Default credentials are enabled automatically only when IsLocalFileSystemWebService
            ' accepts the starting address.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' With the address assigned above, the host is not localhost, so this branch does
                ' not run and the Else branch does. It takes effect only if that starting address
                ' is changed to a localhost one on port 1024 or higher.
                Me.UseDefaultCredentials = true
                ' This line must come after the property assignment above, because that assignment
                ' sets the flag to true. Resetting it marks the setting as automatic, so a later
                ' move to a remote Url can undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote starting address, the flag is set as if the caller had chosen. As a
                ' result, Url changes never alter UseDefaultCredentials for this instance unless
                ' the constructor saw a local address.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides. Code that holds this client through a
        ''' SoapHttpClientProtocol or WebClientProtocol reference sets the base Url directly and
        ''' skips the credential handling in this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' MyBase is required here. Writing Me.Url inside this getter would call the same
                ' getter again and never return.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when three things hold: the current
                ' endpoint is local, the caller never set UseDefaultCredentials, and the new
                ' endpoint is not local. This stops credentials that the constructor enabled for a
                ' localhost service from following the client to a remote host, while any setting
                ' the caller made is left alone. The old URL is read from MyBase before the
                ' assignment below, so this test has to stay ahead of it.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly so the explicit-choice flag stays false. Going
                    ' through the shadowed property would record this automatic change as if the
                    ' caller had made it.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment comes last because the check above compares against the previous
                ' URL.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Shadows caveat as Url. Setting the base property through a base-typed reference
        ''' leaves the explicit-choice flag unchanged, so a later Url change may still switch the
        ''' setting off.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading MyBase keeps the value the same whether the client is held as this type
                ' or as a base type. Only writes behave differently between the two views.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base property is written, not Me.UseDefaultCredentials. Assigning the
                ' shadowed property inside its own setter would re-enter this Set block without
                ' end.
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, true or false, counts as the caller's choice. From then
                ' on, changing Url never touches UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event mc_versionCompleted As mc_versionCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_statusCompleted As mc_enum_statusCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_prioritiesCompleted As mc_enum_prioritiesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_severitiesCompleted As mc_enum_severitiesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_reproducibilitiesCompleted As mc_enum_reproducibilitiesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_projectionsCompleted As mc_enum_projectionsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_etasCompleted As mc_enum_etasCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_resolutionsCompleted As mc_enum_resolutionsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_access_levelsCompleted As mc_enum_access_levelsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_project_statusCompleted As mc_enum_project_statusCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_project_view_statesCompleted As mc_enum_project_view_statesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_view_statesCompleted As mc_enum_view_statesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_custom_field_typesCompleted As mc_enum_custom_field_typesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_enum_getCompleted As mc_enum_getCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_existsCompleted As mc_issue_existsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_getCompleted As mc_issue_getCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_get_biggest_idCompleted As mc_issue_get_biggest_idCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_get_id_from_summaryCompleted As mc_issue_get_id_from_summaryCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_addCompleted As mc_issue_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_updateCompleted As mc_issue_updateCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_deleteCompleted As mc_issue_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_note_addCompleted As mc_issue_note_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_note_deleteCompleted As mc_issue_note_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_relationship_addCompleted As mc_issue_relationship_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_relationship_deleteCompleted As mc_issue_relationship_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_attachment_addCompleted As mc_issue_attachment_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_attachment_deleteCompleted As mc_issue_attachment_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_attachment_getCompleted As mc_issue_attachment_getCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_addCompleted As mc_project_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_deleteCompleted As mc_project_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_issuesCompleted As mc_project_get_issuesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_issue_headersCompleted As mc_project_get_issue_headersCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_usersCompleted As mc_project_get_usersCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_projects_get_user_accessibleCompleted As mc_projects_get_user_accessibleCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_categoriesCompleted As mc_project_get_categoriesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_versionsCompleted As mc_project_get_versionsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_version_addCompleted As mc_project_version_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_version_updateCompleted As mc_project_version_updateCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_version_deleteCompleted As mc_project_version_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_released_versionsCompleted As mc_project_get_released_versionsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_unreleased_versionsCompleted As mc_project_get_unreleased_versionsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_attachmentsCompleted As mc_project_get_attachmentsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_get_custom_fieldsCompleted As mc_project_get_custom_fieldsCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_attachment_getCompleted As mc_project_attachment_getCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_attachment_addCompleted As mc_project_attachment_addCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_project_attachment_deleteCompleted As mc_project_attachment_deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_filter_getCompleted As mc_filter_getCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_filter_get_issuesCompleted As mc_filter_get_issuesCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_filter_get_issue_headersCompleted As mc_filter_get_issue_headersCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_config_get_stringCompleted As mc_config_get_stringCompletedEventHandler
        
        '''<remarks/>
        Public Event mc_issue_checkinCompleted As mc_issue_checkinCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_version", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_version() As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' The SoapRpcMethod attribute on each operation fixes the SOAPAction header to a URI
            ' under the built-in address. Assigning a different Url changes where the request is
            ' sent but not that header value. This operation takes no credentials and no
            ' arguments; New Object(-1) {} is an empty argument array. The value named "return" in
            ' the reply is element 0 of results.
            Dim results() As Object = Me.Invoke("mc_version", New Object(-1) {})
            ' CType to String turns a nil reply into Nothing, not an empty string. Code that
            ' prints, concatenates or compares the version must allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_versionAsync()
            ' This overload passes Nothing as the state. Calls started this way cannot be told
            ' apart in the completed event and cannot be targeted one by one through CancelAsync.
            Me.mc_versionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_versionAsync(ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call of this operation
            ' and reused afterwards. Every later call routes through the same handler.
            If (Me.mc_versionOperationCompleted Is Nothing) Then
                ' AddressOf binds the private handler to Me, so the base class can call it later
                ' without the handler being visible outside. Its single Object parameter matches
                ' the SendOrPostCallback signature the base class requires.
                Me.mc_versionOperationCompleted = AddressOf Me.Onmc_versionOperationCompleted
            End If
            ' InvokeAsync returns at once; the outcome arrives only through the completed event.
            ' userState is handed back in that event and is the key CancelAsync uses, so give each
            ' concurrent call its own state object to tell the calls apart.
            Me.InvokeAsync("mc_version", New Object(-1) {}, Me.mc_versionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the only place mc_versionCompleted is raised. The blocking mc_version returns
        ''' its value directly, so handlers of this event see only asynchronous results.
        ''' </summary>
        Private Sub Onmc_versionOperationCompleted(ByVal arg As Object)
            ' The test reads the hidden backing field that VB creates for the event. With no
            ' handler attached, the event args are never built, and the result, including any
            ' error, is discarded without notice.
            If (Not (Me.mc_versionCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs the base class hands to the callback. In the
                ' event-based pattern, the base class posts this callback through the context
                ' captured when the call started. In an application with a UI context, handlers
                ' therefore run on that thread.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. A failed or
                ' cancelled call still raises the event, so handlers need to look at Error and
                ' Cancelled before using the result.
                RaiseEvent mc_versionCompleted(Me, New mc_versionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_status", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_status(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' Every operation except mc_version takes the username and password as its first two
            ' RPC arguments. They travel inside the message body, separately from the HTTP-level
            ' credentials that UseDefaultCredentials controls. New Object(1) holds two elements,
            ' because VB array bounds give the last index, not the length. Argument order must
            ' match the order the service declares.
            Dim results() As Object = Me.Invoke("mc_enum_status", New Object(1) {username, password})
            ' A nil return stays Nothing through CType, so an absent list reaches the caller as
            ' Nothing rather than an empty array. Check for Nothing before iterating. A blocking
            ' call throws SoapException when the server answers with a fault, and WebException
            ' when the request cannot be completed.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_statusAsync(ByVal username As String, ByVal password As String)
            ' Nothing is forwarded as userState, so UserState in the matching
            ' mc_enum_statusCompleted event is Nothing for every call started through this
            ' overload.
            Me.mc_enum_statusAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_statusAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            ' Only this overload sets the field, and the two-argument overload always comes
            ' through here. As a result, InvokeAsync below never receives a Nothing callback for
            ' this operation.
            If (Me.mc_enum_statusOperationCompleted Is Nothing) Then
                Me.mc_enum_statusOperationCompleted = AddressOf Me.Onmc_enum_statusOperationCompleted
            End If
            ' The argument array must list the same values in the same order as the blocking
            ' mc_enum_status builds. The two methods have to stay in step.
            Me.InvokeAsync("mc_enum_status", New Object(1) {username, password}, Me.mc_enum_statusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler is reached only through the delegate that mc_enum_statusAsync stores. The
        ''' blocking mc_enum_status returns its list directly and never passes through here.
        ''' </summary>
        Private Sub Onmc_enum_statusOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_statusCompletedEvent) Is Nothing) Then
                ' SendOrPostCallback types its argument as Object, so the cast is needed. If
                ' anything other than InvokeCompletedEventArgs arrived, CType would throw
                ' InvalidCastException here, before any handler ran.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args type is specific to this operation; its results come from
                ' invokeArgs.Results as delivered by the base class.
                RaiseEvent mc_enum_statusCompleted(Me, New mc_enum_statusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_priorities", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_priorities(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' Like the other enum lookups, this fetches the list from the server on every call.
            ' Nothing in this class caches the result, so repeated calls cost one round trip each.
            Dim results() As Object = Me.Invoke("mc_enum_priorities", New Object(1) {username, password})
            ' Invoke returns the return value first, followed by any out parameters. This
            ' operation has none, so results(0) is the whole answer and no other element is read.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_prioritiesAsync(ByVal username As String, ByVal password As String)
            ' Both Async overloads send the same two credential arguments. This one exists only so
            ' that callers need not pass a state object.
            Me.mc_enum_prioritiesAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_prioritiesAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_prioritiesOperationCompleted Is Nothing) Then
                ' The delegate must point to this operation's own handler. If it pointed to
                ' another operation's handler, priority results would be raised through the wrong
                ' event and wrapped in that event's args type.
                Me.mc_enum_prioritiesOperationCompleted = AddressOf Me.Onmc_enum_prioritiesOperationCompleted
            End If
            ' The name string is the blocking function's name, mc_enum_priorities, not this Async
            ' method's name. The base class looks up the SOAP attributes on the function with that
            ' name.
            Me.InvokeAsync("mc_enum_priorities", New Object(1) {username, password}, Me.mc_enum_prioritiesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_prioritiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_prioritiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_enum_prioritiesCompleted(Me, New mc_enum_prioritiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_severities", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_severities(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' Same request shape as the other enum lookups: two credential arguments and an
            ' ObjectRef array or Nothing back.
            Dim results() As Object = Me.Invoke("mc_enum_severities", New Object(1) {username, password})
            ' A nil list comes back as Nothing, while an empty list comes back as a zero-length
            ' array. Length = 0 and Nothing are therefore two different outcomes a caller may have
            ' to handle.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_severitiesAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_severitiesAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_severitiesAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_severitiesOperationCompleted Is Nothing) Then
                Me.mc_enum_severitiesOperationCompleted = AddressOf Me.Onmc_enum_severitiesOperationCompleted
            End If
            ' username fills slot 0 and password fills slot 1, the same order the blocking
            ' mc_enum_severities uses. The base class matches slots to parameters by position, so
            ' swapping them would send the password as the username.
            Me.InvokeAsync("mc_enum_severities", New Object(1) {username, password}, Me.mc_enum_severitiesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_severitiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_severitiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' One mc_enum_severitiesCompletedEventArgs is built per completion and passed to
                ' every attached handler in turn. Each handler sees that same instance, so a
                ' change one handler makes to it is visible to the next.
                RaiseEvent mc_enum_severitiesCompleted(Me, New mc_enum_severitiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_reproducibilities", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_reproducibilities(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' The string names the function mc_enum_reproducibilities in this class. The base
            ' class finds the method by this name and reads its SoapRpcMethod attribute to build
            ' the request, so renaming the function without changing the string makes the call
            ' fail.
            Dim results() As Object = Me.Invoke("mc_enum_reproducibilities", New Object(1) {username, password})
            ' Each call deserializes a new array from its own reply. The array returned here
            ' belongs to the caller and is not shared with later calls.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_reproducibilitiesAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_reproducibilitiesAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_reproducibilitiesAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_reproducibilitiesOperationCompleted Is Nothing) Then
                Me.mc_enum_reproducibilitiesOperationCompleted = AddressOf Me.Onmc_enum_reproducibilitiesOperationCompleted
            End If
            ' The asynchronous path looks up the same function, mc_enum_reproducibilities, by
            ' name. That function's attributes control this request too, which is why the Async
            ' overloads carry no SOAP attributes of their own.
            Me.InvokeAsync("mc_enum_reproducibilities", New Object(1) {username, password}, Me.mc_enum_reproducibilitiesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_reproducibilitiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_reproducibilitiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed as the whole Object array. Picking out the ObjectRef list is
                ' left to the event args type, so this line does no casting of its own.
                RaiseEvent mc_enum_reproducibilitiesCompleted(Me, New mc_enum_reproducibilitiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_projections", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_projections(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' Invoke blocks the calling thread for the whole round trip. The wait is bounded by
            ' the inherited Timeout property, 100,000 milliseconds unless changed. On a UI thread
            ' the window stops responding until the reply arrives or the timeout fires.
            Dim results() As Object = Me.Invoke("mc_enum_projections", New Object(1) {username, password})
            ' CType here is a reference conversion, so the array returned is the same object
            ' deserialized from the reply. No copy is made.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_projectionsAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_projectionsAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_projectionsAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_projectionsOperationCompleted Is Nothing) Then
                Me.mc_enum_projectionsOperationCompleted = AddressOf Me.Onmc_enum_projectionsOperationCompleted
            End If
            ' A fresh argument array is built here. Reassigning the caller's username or password
            ' variables after this call does not change what is sent.
            Me.InvokeAsync("mc_enum_projections", New Object(1) {username, password}, Me.mc_enum_projectionsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_projectionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_projectionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_enum_projectionsCompleted(Me, New mc_enum_projectionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_etas", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_etas(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' This class stores no credentials. Every operation except mc_version needs the
            ' username and password passed again, on each call.
            Dim results() As Object = Me.Invoke("mc_enum_etas", New Object(1) {username, password})
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_etasAsync(ByVal username As String, ByVal password As String)
            ' Like every shorter Async overload here, this one only adds a Nothing state. All
            ' request building happens in the overload it calls.
            Me.mc_enum_etasAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_etasAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_etasOperationCompleted Is Nothing) Then
                Me.mc_enum_etasOperationCompleted = AddressOf Me.Onmc_enum_etasOperationCompleted
            End If
            Me.InvokeAsync("mc_enum_etas", New Object(1) {username, password}, Me.mc_enum_etasOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_etasOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_etasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Nothing in this class catches exceptions from handlers. If a handler throws, the
                ' exception leaves this method and enters the base class's completion path.
                RaiseEvent mc_enum_etasCompleted(Me, New mc_enum_etasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_resolutions", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_resolutions(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' The element names username and password come from this function's parameter names.
            ' Keeping those names unchanged keeps the request identical in shape to every other
            ' enum lookup.
            Dim results() As Object = Me.Invoke("mc_enum_resolutions", New Object(1) {username, password})
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_resolutionsAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_resolutionsAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_resolutionsAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_resolutionsOperationCompleted Is Nothing) Then
                Me.mc_enum_resolutionsOperationCompleted = AddressOf Me.Onmc_enum_resolutionsOperationCompleted
            End If
            Me.InvokeAsync("mc_enum_resolutions", New Object(1) {username, password}, Me.mc_enum_resolutionsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_resolutionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_resolutionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is copied through exactly as the base class reports it. The only
                ' cancellation logic in this class is the CancelAsync pass-through at the end.
                RaiseEvent mc_enum_resolutionsCompleted(Me, New mc_enum_resolutionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_access_levels", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_access_levels(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' Access levels come from the server as an ObjectRef list. The access argument of
            ' mc_project_get_users is sent separately as integer text.
            Dim results() As Object = Me.Invoke("mc_enum_access_levels", New Object(1) {username, password})
            ' CType throws InvalidCastException only if results(0) holds something other than an
            ' ObjectRef array or Nothing. A nil reply passes through as Nothing.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_access_levelsAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_access_levelsAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_access_levelsAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_access_levelsOperationCompleted Is Nothing) Then
                Me.mc_enum_access_levelsOperationCompleted = AddressOf Me.Onmc_enum_access_levelsOperationCompleted
            End If
            ' No project id goes into this array, only the two credentials. The list requested
            ' here does not depend on any project.
            Me.InvokeAsync("mc_enum_access_levels", New Object(1) {username, password}, Me.mc_enum_access_levelsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_access_levelsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_access_levelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_enum_access_levelsCompleted(Me, New mc_enum_access_levelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_project_status", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_project_status(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' The argument list is identical to mc_enum_status; only the operation name differs. A
            ' wrong name string here would fetch the other list without any error.
            Dim results() As Object = Me.Invoke("mc_enum_project_status", New Object(1) {username, password})
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_project_statusAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_project_statusAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_project_statusAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_project_statusOperationCompleted Is Nothing) Then
                Me.mc_enum_project_statusOperationCompleted = AddressOf Me.Onmc_enum_project_statusOperationCompleted
            End If
            Me.InvokeAsync("mc_enum_project_status", New Object(1) {username, password}, Me.mc_enum_project_statusOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_project_statusOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_project_statusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_enum_project_statusCompleted(Me, New mc_enum_project_statusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_project_view_states", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_project_view_states(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' The two arguments go out as elements named username and password, inside a request
            ' element named after this function and placed in the namespace that the SoapRpcMethod
            ' attribute gives.
            Dim results() As Object = Me.Invoke("mc_enum_project_view_states", New Object(1) {username, password})
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_project_view_statesAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_project_view_statesAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_project_view_statesAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_project_view_statesOperationCompleted Is Nothing) Then
                Me.mc_enum_project_view_statesOperationCompleted = AddressOf Me.Onmc_enum_project_view_statesOperationCompleted
            End If
            ' The argument array is built fresh on each call. Two pending calls of this operation
            ' therefore never share one array.
            Me.InvokeAsync("mc_enum_project_view_states", New Object(1) {username, password}, Me.mc_enum_project_view_statesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_project_view_statesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_project_view_statesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_enum_project_view_statesCompleted(Me, New mc_enum_project_view_statesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_view_states", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_view_states(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' Invoke throws on a SOAP fault before the Return line runs. Reaching the CType below
            ' means the server answered without a fault.
            Dim results() As Object = Me.Invoke("mc_enum_view_states", New Object(1) {username, password})
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_view_statesAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_view_statesAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_view_statesAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_view_statesOperationCompleted Is Nothing) Then
                Me.mc_enum_view_statesOperationCompleted = AddressOf Me.Onmc_enum_view_statesOperationCompleted
            End If
            ' Each call sends its own request. Calling this twice before either completes produces
            ' two requests and, later, two separate mc_enum_view_statesCompleted events.
            Me.InvokeAsync("mc_enum_view_states", New Object(1) {username, password}, Me.mc_enum_view_statesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_view_statesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_view_statesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_enum_view_statesCompleted(Me, New mc_enum_view_statesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_custom_field_types", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_custom_field_types(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ObjectRef()
            ' The custom field types list is fetched as ObjectRef items. The definitions
            ' themselves come from mc_project_get_custom_fields.
            Dim results() As Object = Me.Invoke("mc_enum_custom_field_types", New Object(1) {username, password})
            ' CType yields Nothing for a nil reply, so a caller that iterates the custom field
            ' types must check for Nothing first.
            Return CType(results(0),ObjectRef())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_custom_field_typesAsync(ByVal username As String, ByVal password As String)
            Me.mc_enum_custom_field_typesAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_custom_field_typesAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_enum_custom_field_typesOperationCompleted Is Nothing) Then
                Me.mc_enum_custom_field_typesOperationCompleted = AddressOf Me.Onmc_enum_custom_field_typesOperationCompleted
            End If
            Me.InvokeAsync("mc_enum_custom_field_types", New Object(1) {username, password}, Me.mc_enum_custom_field_typesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_custom_field_typesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_custom_field_typesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args are built only when a handler is attached. Without one, the
                ' custom field types list arrives and is dropped here.
                RaiseEvent mc_enum_custom_field_typesCompleted(Me, New mc_enum_custom_field_typesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_enum_get", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_enum_get(ByVal username As String, ByVal password As String, ByVal enumeration As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' Unlike the other enum calls, mc_enum_get returns a single String, not an ObjectRef
            ' array. The enumeration name is passed to the server as plain text.
            Dim results() As Object = Me.Invoke("mc_enum_get", New Object(2) {username, password, enumeration})
            ' The single String comes back unparsed. Any splitting of it into parts is left to the
            ' caller, and a nil reply gives Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_enum_getAsync(ByVal username As String, ByVal password As String, ByVal enumeration As String)
            Me.mc_enum_getAsync(username, password, enumeration, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_enum_getAsync(ByVal username As String, ByVal password As String, ByVal enumeration As String, ByVal userState As Object)
            If (Me.mc_enum_getOperationCompleted Is Nothing) Then
                Me.mc_enum_getOperationCompleted = AddressOf Me.Onmc_enum_getOperationCompleted
            End If
            ' There are three slots here: username, password, then the enumeration name. This
            ' matches the order in the blocking mc_enum_get, and the server matches the name
            ' against its own list.
            Me.InvokeAsync("mc_enum_get", New Object(2) {username, password, enumeration}, Me.mc_enum_getOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_enum_getOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_enum_getCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' mc_enum_getCompletedEventArgs receives the raw results array. The String result
                ' sits in its first element, just as in the blocking call.
                RaiseEvent mc_enum_getCompleted(Me, New mc_enum_getCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_exists", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_exists(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' issue_id is a String sent as xsd:integer. The serializer maps xsd:integer to String
            ' because that schema type has no fixed size, so no Int32 range applies on the client
            ' side. A nil Boolean return converts to False through CType, which reads the same as
            ' "does not exist".
            Dim results() As Object = Me.Invoke("mc_issue_exists", New Object(2) {username, password, issue_id})
            ' Invoke returns the Boolean boxed as Object, and CType unboxes it. The answer
            ' reflects the server at the moment of the call and may be out of date by the time a
            ' later call uses the same id.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_existsAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String)
            Me.mc_issue_existsAsync(username, password, issue_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_existsAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal userState As Object)
            If (Me.mc_issue_existsOperationCompleted Is Nothing) Then
                Me.mc_issue_existsOperationCompleted = AddressOf Me.Onmc_issue_existsOperationCompleted
            End If
            ' issue_id goes out as the text given. 42.ToString() gives "42", which is valid
            ' integer text; "4.2" and "" are not xsd:integer values.
            Me.InvokeAsync("mc_issue_exists", New Object(2) {username, password, issue_id}, Me.mc_issue_existsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_existsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_existsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer reaches handlers only inside
                ' mc_issue_existsCompletedEventArgs. Unless Error is Nothing and Cancelled is
                ' False, that answer does not come from the server.
                RaiseEvent mc_issue_existsCompleted(Me, New mc_issue_existsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_get", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_get(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> IssueData
            ' Returns the full IssueData for one issue, or Nothing when the reply carries no
            ' value.
            Dim results() As Object = Me.Invoke("mc_issue_get", New Object(2) {username, password, issue_id})
            ' CType to IssueData throws only when results(0) holds another type. Nothing passes
            ' through, so check for Nothing before reading any field of the returned issue.
            Return CType(results(0),IssueData)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_getAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String)
            Me.mc_issue_getAsync(username, password, issue_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_getAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal userState As Object)
            If (Me.mc_issue_getOperationCompleted Is Nothing) Then
                Me.mc_issue_getOperationCompleted = AddressOf Me.Onmc_issue_getOperationCompleted
            End If
            ' The id is sent as text, exactly as in the blocking mc_issue_get. The IssueData
            ' arrives only inside the mc_issue_getCompleted event args.
            Me.InvokeAsync("mc_issue_get", New Object(2) {username, password, issue_id}, Me.mc_issue_getOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_getOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_getCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_getCompleted(Me, New mc_issue_getCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_get_biggest_id", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_get_biggest_id(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' project_id goes out as integer text, and the largest id comes back as integer text
            ' too. Parse it before comparing, because comparing as strings puts "99" after "100".
            Dim results() As Object = Me.Invoke("mc_issue_get_biggest_id", New Object(2) {username, password, project_id})
            ' Parse the returned text as Long, not Integer. For example, "3000000000" overflows
            ' Integer.Parse but Long.Parse gives 3000000000, because xsd:integer text has no size
            ' limit.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_get_biggest_idAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_issue_get_biggest_idAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_get_biggest_idAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_issue_get_biggest_idOperationCompleted Is Nothing) Then
                Me.mc_issue_get_biggest_idOperationCompleted = AddressOf Me.Onmc_issue_get_biggest_idOperationCompleted
            End If
            ' project_id is the third slot here, as in the blocking mc_issue_get_biggest_id. The
            ' largest id text arrives only through the completed event.
            Me.InvokeAsync("mc_issue_get_biggest_id", New Object(2) {username, password, project_id}, Me.mc_issue_get_biggest_idOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_get_biggest_idOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_get_biggest_idCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_get_biggest_idCompleted(Me, New mc_issue_get_biggest_idCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_get_id_from_summary", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_get_id_from_summary(ByVal username As String, ByVal password As String, ByVal summary As String) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' The summary is sent as plain text and the matching id comes back as integer text.
            Dim results() As Object = Me.Invoke("mc_issue_get_id_from_summary", New Object(2) {username, password, summary})
            ' The result is integer text or Nothing. Long.TryParse covers both cases: it returns
            ' False for Nothing, and it accepts numbers beyond the Int32 range.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_get_id_from_summaryAsync(ByVal username As String, ByVal password As String, ByVal summary As String)
            Me.mc_issue_get_id_from_summaryAsync(username, password, summary, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_get_id_from_summaryAsync(ByVal username As String, ByVal password As String, ByVal summary As String, ByVal userState As Object)
            If (Me.mc_issue_get_id_from_summaryOperationCompleted Is Nothing) Then
                Me.mc_issue_get_id_from_summaryOperationCompleted = AddressOf Me.Onmc_issue_get_id_from_summaryOperationCompleted
            End If
            ' The serializer escapes the summary, including characters such as < and &. The caller
            ' passes the summary as ordinary unescaped text.
            Me.InvokeAsync("mc_issue_get_id_from_summary", New Object(2) {username, password, summary}, Me.mc_issue_get_id_from_summaryOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_get_id_from_summaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_get_id_from_summaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_get_id_from_summaryCompleted(Me, New mc_issue_get_id_from_summaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_add(ByVal username As String, ByVal password As String, ByVal issue As IssueData) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' The new issue's id comes back as integer text. With the asynchronous overload, it is
            ' only available in the completed event.
            Dim results() As Object = Me.Invoke("mc_issue_add", New Object(2) {username, password, issue})
            ' Parse the returned text for a numeric id; for example, "1024" becomes 1024. The text
            ' itself is already valid integer text, so it can be passed unchanged as issue_id to
            ' mc_issue_get.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_addAsync(ByVal username As String, ByVal password As String, ByVal issue As IssueData)
            Me.mc_issue_addAsync(username, password, issue, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_addAsync(ByVal username As String, ByVal password As String, ByVal issue As IssueData, ByVal userState As Object)
            If (Me.mc_issue_addOperationCompleted Is Nothing) Then
                Me.mc_issue_addOperationCompleted = AddressOf Me.Onmc_issue_addOperationCompleted
            End If
            ' The issue object is referenced from the argument array until the request is
            ' serialized. Avoid changing it from another thread while the call is pending.
            Me.InvokeAsync("mc_issue_add", New Object(2) {username, password, issue}, Me.mc_issue_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new issue's id reaches handlers inside mc_issue_addCompletedEventArgs. If
                ' Error is set, no id was assigned by this call as far as the client can tell.
                RaiseEvent mc_issue_addCompleted(Me, New mc_issue_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_update", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_update(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issueId As String, ByVal issue As IssueData) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' In the RPC request, parameter names become element names. issueId here goes out
            ' under that exact name, unlike issue_id in the other issue operations, so renaming a
            ' VB parameter changes the message the server receives. The element names are the ones
            ' the service must recognise. A nil return reads as False.
            Dim results() As Object = Me.Invoke("mc_issue_update", New Object(3) {username, password, issueId, issue})
            ' The reply is a Boolean only; the updated IssueData is not returned. To see what the
            ' server stored, read the issue again with mc_issue_get.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_updateAsync(ByVal username As String, ByVal password As String, ByVal issueId As String, ByVal issue As IssueData)
            Me.mc_issue_updateAsync(username, password, issueId, issue, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_updateAsync(ByVal username As String, ByVal password As String, ByVal issueId As String, ByVal issue As IssueData, ByVal userState As Object)
            If (Me.mc_issue_updateOperationCompleted Is Nothing) Then
                Me.mc_issue_updateOperationCompleted = AddressOf Me.Onmc_issue_updateOperationCompleted
            End If
            ' There are four slots: username, password, issueId, issue. issueId is sent as its own
            ' integer element next to the IssueData structure, and the server receives both.
            Me.InvokeAsync("mc_issue_update", New Object(3) {username, password, issueId, issue}, Me.mc_issue_updateOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_updateOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_updateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_updateCompleted(Me, New mc_issue_updateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' A nil Boolean return reads as False, the same as a refused delete.
            Dim results() As Object = Me.Invoke("mc_issue_delete", New Object(2) {username, password, issue_id})
            ' CType unboxes the Boolean reply. The issue id sent is the only thing that picks the
            ' record, so a wrong but valid id text deletes a different issue.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String)
            Me.mc_issue_deleteAsync(username, password, issue_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal userState As Object)
            If (Me.mc_issue_deleteOperationCompleted Is Nothing) Then
                Me.mc_issue_deleteOperationCompleted = AddressOf Me.Onmc_issue_deleteOperationCompleted
            End If
            ' The delete is only requested here. Whether it succeeded is known only from the
            ' Boolean, or from Error, in mc_issue_deleteCompleted.
            Me.InvokeAsync("mc_issue_delete", New Object(2) {username, password, issue_id}, Me.mc_issue_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_deleteCompleted(Me, New mc_issue_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_note_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_note_add(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String, ByVal note As IssueNoteData) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' issue_id identifies the parent issue. The returned value is the new note's id as
            ' integer text.
            Dim results() As Object = Me.Invoke("mc_issue_note_add", New Object(3) {username, password, issue_id, note})
            ' The returned text parses like any id; "7" becomes 7 with Long.Parse. A nil reply
            ' gives Nothing, which Long.Parse rejects, so TryParse is the choice when Nothing is
            ' possible.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_note_addAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal note As IssueNoteData)
            Me.mc_issue_note_addAsync(username, password, issue_id, note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_note_addAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal note As IssueNoteData, ByVal userState As Object)
            If (Me.mc_issue_note_addOperationCompleted Is Nothing) Then
                Me.mc_issue_note_addOperationCompleted = AddressOf Me.Onmc_issue_note_addOperationCompleted
            End If
            ' There are four slots, with issue_id third and the IssueNoteData fourth. The note
            ' object stays referenced from this array until the request is written, so leave it
            ' unchanged until then.
            Me.InvokeAsync("mc_issue_note_add", New Object(3) {username, password, issue_id, note}, Me.mc_issue_note_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_note_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_note_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_note_addCompleted(Me, New mc_issue_note_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_note_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_note_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_note_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' This takes the note id, not the id of the issue that owns the note.
            Dim results() As Object = Me.Invoke("mc_issue_note_delete", New Object(2) {username, password, issue_note_id})
            ' The only argument besides the credentials is the note id. No issue id is sent, so
            ' the server has to find the note's owner by itself.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_note_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_note_id As String)
            Me.mc_issue_note_deleteAsync(username, password, issue_note_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_note_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_note_id As String, ByVal userState As Object)
            If (Me.mc_issue_note_deleteOperationCompleted Is Nothing) Then
                Me.mc_issue_note_deleteOperationCompleted = AddressOf Me.Onmc_issue_note_deleteOperationCompleted
            End If
            ' There are three slots: username, password, issue_note_id. The Boolean outcome
            ' arrives in mc_issue_note_deleteCompleted.
            Me.InvokeAsync("mc_issue_note_delete", New Object(2) {username, password, issue_note_id}, Me.mc_issue_note_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_note_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_note_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_note_deleteCompleted(Me, New mc_issue_note_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_relationship_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_relationship_add(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String, ByVal relationship As RelationshipData) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' The relationship is attached to issue_id, and the new relationship id comes back as
            ' integer text.
            Dim results() As Object = Me.Invoke("mc_issue_relationship_add", New Object(3) {username, password, issue_id, relationship})
            ' A nil reply gives Nothing instead of an id. Parse with Long.TryParse to handle that
            ' case along with ids larger than Int32.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_relationship_addAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal relationship As RelationshipData)
            Me.mc_issue_relationship_addAsync(username, password, issue_id, relationship, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_relationship_addAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal relationship As RelationshipData, ByVal userState As Object)
            If (Me.mc_issue_relationship_addOperationCompleted Is Nothing) Then
                Me.mc_issue_relationship_addOperationCompleted = AddressOf Me.Onmc_issue_relationship_addOperationCompleted
            End If
            ' The RelationshipData object is referenced from this array, not copied. Changing it
            ' before the request is written changes what the server receives.
            Me.InvokeAsync("mc_issue_relationship_add", New Object(3) {username, password, issue_id, relationship}, Me.mc_issue_relationship_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_relationship_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_relationship_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_relationship_addCompleted(Me, New mc_issue_relationship_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_relationship_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_relationship_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal relationship_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' Two integer-text ids of the same type: issue_id first, then relationship_id.
            ' Swapping them still compiles and only fails, or hits the wrong record, on the
            ' server.
            Dim results() As Object = Me.Invoke("mc_issue_relationship_delete", New Object(3) {username, password, issue_id, relationship_id})
            ' The Boolean reply is unboxed by CType. False covers both a nil reply and a refusal,
            ' and nothing in the reply separates the two.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_relationship_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal relationship_id As String)
            Me.mc_issue_relationship_deleteAsync(username, password, issue_id, relationship_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_relationship_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal relationship_id As String, ByVal userState As Object)
            If (Me.mc_issue_relationship_deleteOperationCompleted Is Nothing) Then
                Me.mc_issue_relationship_deleteOperationCompleted = AddressOf Me.Onmc_issue_relationship_deleteOperationCompleted
            End If
            ' The two ids sit in the third and fourth slots, in the same order as the blocking
            ' call. The outcome arrives as a Boolean in mc_issue_relationship_deleteCompleted.
            Me.InvokeAsync("mc_issue_relationship_delete", New Object(3) {username, password, issue_id, relationship_id}, Me.mc_issue_relationship_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_relationship_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_relationship_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_relationship_deleteCompleted(Me, New mc_issue_relationship_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_attachment_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_attachment_add(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String, ByVal name As String, ByVal file_type As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary")> ByVal content() As Byte) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' Six arguments go out, hence New Object(5). name and file_type are both Strings, so
            ' swapping them compiles and sends wrong values without error. content is encoded as
            ' base64 inside the request, which grows the data by a third: 3,000,000 bytes become
            ' 4,000,000 characters of base64 text.
            Dim results() As Object = Me.Invoke("mc_issue_attachment_add", New Object(5) {username, password, issue_id, name, file_type, content})
            ' Base64 pads to whole four-character groups, so the encoded size is 4 × ceil(n / 3).
            ' For example, 10 bytes become 16 characters. The returned id text parses as in the
            ' other add calls.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_attachment_addAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal name As String, ByVal file_type As String, ByVal content() As Byte)
            ' The whole file has to be loaded into the content array before this call. There is no
            ' streaming overload.
            Me.mc_issue_attachment_addAsync(username, password, issue_id, name, file_type, content, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_attachment_addAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal name As String, ByVal file_type As String, ByVal content() As Byte, ByVal userState As Object)
            If (Me.mc_issue_attachment_addOperationCompleted Is Nothing) Then
                Me.mc_issue_attachment_addOperationCompleted = AddressOf Me.Onmc_issue_attachment_addOperationCompleted
            End If
            ' The argument array holds a reference to content, not a copy. Keep the byte array
            ' unchanged until mc_issue_attachment_addCompleted is raised.
            Me.InvokeAsync("mc_issue_attachment_add", New Object(5) {username, password, issue_id, name, file_type, content}, Me.mc_issue_attachment_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_attachment_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_attachment_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new attachment id reaches handlers only through
                ' mc_issue_attachment_addCompletedEventArgs. When Error is set there, that id is
                ' not available.
                RaiseEvent mc_issue_attachment_addCompleted(Me, New mc_issue_attachment_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_attachment_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_attachment_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_attachment_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' The id goes out under the element name issue_attachment_id.
            ' mc_project_attachment_delete sends project_attachment_id instead, so the two
            ' operations cannot stand in for each other.
            Dim results() As Object = Me.Invoke("mc_issue_attachment_delete", New Object(2) {username, password, issue_attachment_id})
            ' A nil reply and a refusal both reach the caller as False, since CType maps a missing
            ' Boolean to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_attachment_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_attachment_id As String)
            Me.mc_issue_attachment_deleteAsync(username, password, issue_attachment_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_attachment_deleteAsync(ByVal username As String, ByVal password As String, ByVal issue_attachment_id As String, ByVal userState As Object)
            If (Me.mc_issue_attachment_deleteOperationCompleted Is Nothing) Then
                Me.mc_issue_attachment_deleteOperationCompleted = AddressOf Me.Onmc_issue_attachment_deleteOperationCompleted
            End If
            ' There are three slots: username, password, issue_attachment_id. The Boolean outcome
            ' is available only in mc_issue_attachment_deleteCompleted.
            Me.InvokeAsync("mc_issue_attachment_delete", New Object(2) {username, password, issue_attachment_id}, Me.mc_issue_attachment_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_attachment_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_attachment_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_attachment_deleteCompleted(Me, New mc_issue_attachment_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_attachment_get", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_attachment_get(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_attachment_id As String) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="base64Binary")> Byte()
            ' The attachment comes back whole as one byte array decoded from base64, so its full
            ' size is held in memory at once. A nil reply gives Nothing, not an empty array.
            Dim results() As Object = Me.Invoke("mc_issue_attachment_get", New Object(2) {username, password, issue_attachment_id})
            ' 4,000,000 base64 characters decode to at most 3,000,000 bytes, and all of them are
            ' held in the one array this line returns.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_attachment_getAsync(ByVal username As String, ByVal password As String, ByVal issue_attachment_id As String)
            Me.mc_issue_attachment_getAsync(username, password, issue_attachment_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_attachment_getAsync(ByVal username As String, ByVal password As String, ByVal issue_attachment_id As String, ByVal userState As Object)
            If (Me.mc_issue_attachment_getOperationCompleted Is Nothing) Then
                Me.mc_issue_attachment_getOperationCompleted = AddressOf Me.Onmc_issue_attachment_getOperationCompleted
            End If
            ' The whole attachment arrives at once inside the completed event args. No partial
            ' data or progress reaches this class before that.
            Me.InvokeAsync("mc_issue_attachment_get", New Object(2) {username, password, issue_attachment_id}, Me.mc_issue_attachment_getOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_attachment_getOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_attachment_getCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_issue_attachment_getCompleted(Me, New mc_issue_attachment_getCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_add(ByVal username As String, ByVal password As String, ByVal project As ProjectData) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' The project data is sent as one structure, and the new project's id comes back as
            ' integer text.
            Dim results() As Object = Me.Invoke("mc_project_add", New Object(2) {username, password, project})
            ' The id text comes back unbounded like every xsd:integer. "2147483648" overflows
            ' Integer.Parse, while Long.Parse gives 2147483648.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_addAsync(ByVal username As String, ByVal password As String, ByVal project As ProjectData)
            Me.mc_project_addAsync(username, password, project, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_addAsync(ByVal username As String, ByVal password As String, ByVal project As ProjectData, ByVal userState As Object)
            If (Me.mc_project_addOperationCompleted Is Nothing) Then
                Me.mc_project_addOperationCompleted = AddressOf Me.Onmc_project_addOperationCompleted
            End If
            ' The ProjectData object is referenced from the argument array until the request is
            ' written, so leave it unchanged until the completed event.
            Me.InvokeAsync("mc_project_add", New Object(2) {username, password, project}, Me.mc_project_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_addCompleted(Me, New mc_project_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' A nil return reads as False.
            Dim results() As Object = Me.Invoke("mc_project_delete", New Object(2) {username, password, project_id})
            ' CType unboxes the reply. Only project_id picks the project, so a wrong but valid id
            ' text removes a different project.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_deleteAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_deleteAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_deleteAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_deleteOperationCompleted Is Nothing) Then
                Me.mc_project_deleteOperationCompleted = AddressOf Me.Onmc_project_deleteOperationCompleted
            End If
            ' The Boolean outcome of the project delete is delivered in
            ' mc_project_deleteCompleted. This call itself returns before the server has acted.
            Me.InvokeAsync("mc_project_delete", New Object(2) {username, password, project_id}, Me.mc_project_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_deleteCompleted(Me, New mc_project_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_issues", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_issues(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal page_number As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal per_page As String) As <System.Xml.Serialization.SoapElementAttribute("return")> IssueData()
            ' page_number and per_page are integer text like the ids. Their meaning, first page
            ' and size limits, is defined by the server. Fetching a whole project means repeating
            ' the call with further page numbers until the server returns no more issues.
            Dim results() As Object = Me.Invoke("mc_project_get_issues", New Object(4) {username, password, project_id, page_number, per_page})
            ' page_number and per_page are Strings like the ids; 2 and 50 are passed as "2" and
            ' "50". The reply is Nothing for a nil list and a zero-length array for an empty one.
            Return CType(results(0),IssueData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_issuesAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal page_number As String, ByVal per_page As String)
            Me.mc_project_get_issuesAsync(username, password, project_id, page_number, per_page, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_issuesAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal page_number As String, ByVal per_page As String, ByVal userState As Object)
            If (Me.mc_project_get_issuesOperationCompleted Is Nothing) Then
                Me.mc_project_get_issuesOperationCompleted = AddressOf Me.Onmc_project_get_issuesOperationCompleted
            End If
            ' There are five slots: username, password, project_id, page_number, per_page. The
            ' three integer texts share one type, so their order is not checked by the compiler.
            Me.InvokeAsync("mc_project_get_issues", New Object(4) {username, password, project_id, page_number, per_page}, Me.mc_project_get_issuesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_issuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_issuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_issuesCompleted(Me, New mc_project_get_issuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_issue_headers", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_issue_headers(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal page_number As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal per_page As String) As <System.Xml.Serialization.SoapElementAttribute("return")> IssueHeaderData()
            ' Same paging arguments as mc_project_get_issues, but each item is an IssueHeaderData
            ' instead of the full IssueData.
            Dim results() As Object = Me.Invoke("mc_project_get_issue_headers", New Object(4) {username, password, project_id, page_number, per_page})
            ' CType yields IssueHeaderData(), or Nothing for a nil list. The paging arguments are
            ' sent exactly as the text given.
            Return CType(results(0),IssueHeaderData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_issue_headersAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal page_number As String, ByVal per_page As String)
            Me.mc_project_get_issue_headersAsync(username, password, project_id, page_number, per_page, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_issue_headersAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal page_number As String, ByVal per_page As String, ByVal userState As Object)
            If (Me.mc_project_get_issue_headersOperationCompleted Is Nothing) Then
                Me.mc_project_get_issue_headersOperationCompleted = AddressOf Me.Onmc_project_get_issue_headersOperationCompleted
            End If
            ' The argument order is the same as mc_project_get_issuesAsync, and only the operation
            ' name differs. Swapping the name would return full issues to a handler that expects
            ' headers.
            Me.InvokeAsync("mc_project_get_issue_headers", New Object(4) {username, password, project_id, page_number, per_page}, Me.mc_project_get_issue_headersOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_issue_headersOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_issue_headersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_issue_headersCompleted(Me, New mc_project_get_issue_headersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_users", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_users(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal access As String) As <System.Xml.Serialization.SoapElementAttribute("return")> AccountData()
            ' access is integer text that the server uses as its access-level threshold for the
            ' user list.
            Dim results() As Object = Me.Invoke("mc_project_get_users", New Object(3) {username, password, project_id, access})
            ' access is integer text like the ids; an access level of 25 is passed as "25". CType
            ' gives AccountData(), or Nothing for a nil list.
            Return CType(results(0),AccountData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_usersAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal access As String)
            Me.mc_project_get_usersAsync(username, password, project_id, access, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_usersAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal access As String, ByVal userState As Object)
            If (Me.mc_project_get_usersOperationCompleted Is Nothing) Then
                Me.mc_project_get_usersOperationCompleted = AddressOf Me.Onmc_project_get_usersOperationCompleted
            End If
            ' There are four slots: username, password, project_id, access. project_id and access
            ' are both Strings, so swapping them compiles and sends wrong values.
            Me.InvokeAsync("mc_project_get_users", New Object(3) {username, password, project_id, access}, Me.mc_project_get_usersOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_usersOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_usersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_usersCompleted(Me, New mc_project_get_usersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_projects_get_user_accessible", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_projects_get_user_accessible(ByVal username As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ProjectData()
            ' There is no project argument. The result depends only on the account given by the
            ' two credential arguments.
            Dim results() As Object = Me.Invoke("mc_projects_get_user_accessible", New Object(1) {username, password})
            ' The ProjectData array is cast with CType. A nil reply gives Nothing, so check before
            ' iterating.
            Return CType(results(0),ProjectData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_projects_get_user_accessibleAsync(ByVal username As String, ByVal password As String)
            Me.mc_projects_get_user_accessibleAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_projects_get_user_accessibleAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.mc_projects_get_user_accessibleOperationCompleted Is Nothing) Then
                Me.mc_projects_get_user_accessibleOperationCompleted = AddressOf Me.Onmc_projects_get_user_accessibleOperationCompleted
            End If
            ' Only the two credentials go out here. Which projects come back depends on the
            ' account those two strings name.
            Me.InvokeAsync("mc_projects_get_user_accessible", New Object(1) {username, password}, Me.mc_projects_get_user_accessibleOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_projects_get_user_accessibleOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_projects_get_user_accessibleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_projects_get_user_accessibleCompleted(Me, New mc_projects_get_user_accessibleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_categories", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_categories(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String()
            ' Categories come back as plain names in a String array. Nothing stands for an absent
            ' list.
            Dim results() As Object = Me.Invoke("mc_project_get_categories", New Object(2) {username, password, project_id})
            ' A nil list gives Nothing and an empty one gives a zero-length String array. The
            ' category names come back as plain text, already unescaped by the serializer.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_categoriesAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_get_categoriesAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_categoriesAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_get_categoriesOperationCompleted Is Nothing) Then
                Me.mc_project_get_categoriesOperationCompleted = AddressOf Me.Onmc_project_get_categoriesOperationCompleted
            End If
            ' There are three slots: username, password, project_id. The category names reach
            ' handlers inside mc_project_get_categoriesCompletedEventArgs.
            Me.InvokeAsync("mc_project_get_categories", New Object(2) {username, password, project_id}, Me.mc_project_get_categoriesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_categoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_categoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_categoriesCompleted(Me, New mc_project_get_categoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_versions", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_versions(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ProjectVersionData()
            ' Returns every version of the project. The released and unreleased calls below each
            ' return a subset.
            Dim results() As Object = Me.Invoke("mc_project_get_versions", New Object(2) {username, password, project_id})
            ' CType gives ProjectVersionData(), or Nothing for a nil list. Each call fetches a new
            ' array from the server.
            Return CType(results(0),ProjectVersionData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_versionsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_get_versionsAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_versionsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_get_versionsOperationCompleted Is Nothing) Then
                Me.mc_project_get_versionsOperationCompleted = AddressOf Me.Onmc_project_get_versionsOperationCompleted
            End If
            ' The project_id text is the only argument besides the credentials. The version list
            ' reaches handlers inside the completed event args.
            Me.InvokeAsync("mc_project_get_versions", New Object(2) {username, password, project_id}, Me.mc_project_get_versionsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_versionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_versionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_versionsCompleted(Me, New mc_project_get_versionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_version_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_version_add(ByVal username As String, ByVal password As String, ByVal version As ProjectVersionData) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' There is no separate project id argument here, so the version data itself has to
            ' identify the project. The new version id comes back as integer text.
            Dim results() As Object = Me.Invoke("mc_project_version_add", New Object(2) {username, password, version})
            ' A nil reply gives Nothing rather than an id, so parse with Long.TryParse when that
            ' case has to be handled.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_version_addAsync(ByVal username As String, ByVal password As String, ByVal version As ProjectVersionData)
            Me.mc_project_version_addAsync(username, password, version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_version_addAsync(ByVal username As String, ByVal password As String, ByVal version As ProjectVersionData, ByVal userState As Object)
            If (Me.mc_project_version_addOperationCompleted Is Nothing) Then
                Me.mc_project_version_addOperationCompleted = AddressOf Me.Onmc_project_version_addOperationCompleted
            End If
            ' The ProjectVersionData object is referenced, not copied, until the request is
            ' written. Changing it before the completed event can change what is sent.
            Me.InvokeAsync("mc_project_version_add", New Object(2) {username, password, version}, Me.mc_project_version_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_version_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_version_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_version_addCompleted(Me, New mc_project_version_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_version_update", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_version_update(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal version_id As String, ByVal version As ProjectVersionData) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' version_id selects the record and version carries the new values. A nil return reads
            ' as False.
            Dim results() As Object = Me.Invoke("mc_project_version_update", New Object(3) {username, password, version_id, version})
            ' The reply is only True or False. The stored version is not returned, so read it back
            ' with mc_project_get_versions to see the result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_version_updateAsync(ByVal username As String, ByVal password As String, ByVal version_id As String, ByVal version As ProjectVersionData)
            Me.mc_project_version_updateAsync(username, password, version_id, version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_version_updateAsync(ByVal username As String, ByVal password As String, ByVal version_id As String, ByVal version As ProjectVersionData, ByVal userState As Object)
            If (Me.mc_project_version_updateOperationCompleted Is Nothing) Then
                Me.mc_project_version_updateOperationCompleted = AddressOf Me.Onmc_project_version_updateOperationCompleted
            End If
            ' There are four slots, with version_id third and version fourth. version_id is its
            ' own integer element, separate from anything inside the ProjectVersionData.
            Me.InvokeAsync("mc_project_version_update", New Object(3) {username, password, version_id, version}, Me.mc_project_version_updateOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_version_updateOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_version_updateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_version_updateCompleted(Me, New mc_project_version_updateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_version_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_version_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal version_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' A nil return reads as False.
            Dim results() As Object = Me.Invoke("mc_project_version_delete", New Object(2) {username, password, version_id})
            ' CType unboxes the reply. Only version_id picks the record, so a wrong but valid id
            ' text removes a different version.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_version_deleteAsync(ByVal username As String, ByVal password As String, ByVal version_id As String)
            Me.mc_project_version_deleteAsync(username, password, version_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_version_deleteAsync(ByVal username As String, ByVal password As String, ByVal version_id As String, ByVal userState As Object)
            If (Me.mc_project_version_deleteOperationCompleted Is Nothing) Then
                Me.mc_project_version_deleteOperationCompleted = AddressOf Me.Onmc_project_version_deleteOperationCompleted
            End If
            ' There are three slots: username, password, version_id. The outcome is known only
            ' from mc_project_version_deleteCompleted.
            Me.InvokeAsync("mc_project_version_delete", New Object(2) {username, password, version_id}, Me.mc_project_version_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_version_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_version_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_version_deleteCompleted(Me, New mc_project_version_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_released_versions", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_released_versions(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ProjectVersionData()
            ' Same shape as mc_project_get_versions, limited to released versions.
            Dim results() As Object = Me.Invoke("mc_project_get_released_versions", New Object(2) {username, password, project_id})
            ' The reply is cast like mc_project_get_versions: Nothing for a nil list, otherwise a
            ' ProjectVersionData array.
            Return CType(results(0),ProjectVersionData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_released_versionsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_get_released_versionsAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_released_versionsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_get_released_versionsOperationCompleted Is Nothing) Then
                Me.mc_project_get_released_versionsOperationCompleted = AddressOf Me.Onmc_project_get_released_versionsOperationCompleted
            End If
            ' The request matches mc_project_get_versionsAsync except for the operation name. That
            ' name decides which subset the server returns.
            Me.InvokeAsync("mc_project_get_released_versions", New Object(2) {username, password, project_id}, Me.mc_project_get_released_versionsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_released_versionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_released_versionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_released_versionsCompleted(Me, New mc_project_get_released_versionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_unreleased_versions", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_unreleased_versions(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ProjectVersionData()
            ' Same shape as mc_project_get_versions, limited to unreleased versions.
            Dim results() As Object = Me.Invoke("mc_project_get_unreleased_versions", New Object(2) {username, password, project_id})
            ' Nothing for a nil list, otherwise a ProjectVersionData array, exactly as in the
            ' released-versions call.
            Return CType(results(0),ProjectVersionData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_unreleased_versionsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_get_unreleased_versionsAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_unreleased_versionsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_get_unreleased_versionsOperationCompleted Is Nothing) Then
                Me.mc_project_get_unreleased_versionsOperationCompleted = AddressOf Me.Onmc_project_get_unreleased_versionsOperationCompleted
            End If
            ' Only the operation name separates this request from the released-versions request.
            ' Both send the same three slots.
            Me.InvokeAsync("mc_project_get_unreleased_versions", New Object(2) {username, password, project_id}, Me.mc_project_get_unreleased_versionsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_unreleased_versionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_unreleased_versionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_unreleased_versionsCompleted(Me, New mc_project_get_unreleased_versionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_attachments", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_attachments(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> ProjectAttachmentData()
            ' Lists project-level attachments. Issue attachments are reached through the issue
            ' operations instead.
            Dim results() As Object = Me.Invoke("mc_project_get_attachments", New Object(2) {username, password, project_id})
            ' CType gives ProjectAttachmentData(), or Nothing for a nil list. No attachment
            ' content comes with this call.
            Return CType(results(0),ProjectAttachmentData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_attachmentsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_get_attachmentsAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_attachmentsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_get_attachmentsOperationCompleted Is Nothing) Then
                Me.mc_project_get_attachmentsOperationCompleted = AddressOf Me.Onmc_project_get_attachmentsOperationCompleted
            End If
            ' The project_id text is the only argument besides the credentials. The attachment
            ' list arrives in the completed event args.
            Me.InvokeAsync("mc_project_get_attachments", New Object(2) {username, password, project_id}, Me.mc_project_get_attachmentsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_attachmentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_attachmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_attachmentsCompleted(Me, New mc_project_get_attachmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_get_custom_fields", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_get_custom_fields(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> CustomFieldDefinitionData()
            ' Returns the definitions of the custom fields attached to the project.
            Dim results() As Object = Me.Invoke("mc_project_get_custom_fields", New Object(2) {username, password, project_id})
            ' A nil reply gives Nothing and an empty reply gives a zero-length
            ' CustomFieldDefinitionData array. Callers should handle both before iterating.
            Return CType(results(0),CustomFieldDefinitionData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_custom_fieldsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_project_get_custom_fieldsAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_get_custom_fieldsAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_project_get_custom_fieldsOperationCompleted Is Nothing) Then
                Me.mc_project_get_custom_fieldsOperationCompleted = AddressOf Me.Onmc_project_get_custom_fieldsOperationCompleted
            End If
            ' There are three slots: username, password, project_id. The definitions reach
            ' handlers inside mc_project_get_custom_fieldsCompletedEventArgs.
            Me.InvokeAsync("mc_project_get_custom_fields", New Object(2) {username, password, project_id}, Me.mc_project_get_custom_fieldsOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_get_custom_fieldsOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_get_custom_fieldsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_get_custom_fieldsCompleted(Me, New mc_project_get_custom_fieldsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_attachment_get", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_attachment_get(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_attachment_id As String) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="base64Binary")> Byte()
            ' The project attachment comes back whole as one byte array, or Nothing.
            Dim results() As Object = Me.Invoke("mc_project_attachment_get", New Object(2) {username, password, project_attachment_id})
            ' The decoded size is at most three quarters of the base64 text. For example, 16
            ' characters give at most 12 bytes, all in the single array returned.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_attachment_getAsync(ByVal username As String, ByVal password As String, ByVal project_attachment_id As String)
            Me.mc_project_attachment_getAsync(username, password, project_attachment_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_attachment_getAsync(ByVal username As String, ByVal password As String, ByVal project_attachment_id As String, ByVal userState As Object)
            If (Me.mc_project_attachment_getOperationCompleted Is Nothing) Then
                Me.mc_project_attachment_getOperationCompleted = AddressOf Me.Onmc_project_attachment_getOperationCompleted
            End If
            ' The download is requested by project_attachment_id alone. The whole byte array
            ' arrives at once inside the completed event args.
            Me.InvokeAsync("mc_project_attachment_get", New Object(2) {username, password, project_attachment_id}, Me.mc_project_attachment_getOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_attachment_getOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_attachment_getCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_attachment_getCompleted(Me, New mc_project_attachment_getCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_attachment_add", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_attachment_add(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String, ByVal name As String, ByVal title As String, ByVal description As String, ByVal file_type As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary")> ByVal content() As Byte) As <System.Xml.Serialization.SoapElementAttribute("return", DataType:="integer")> String
            ' Eight arguments go out, hence New Object(7). name, title, description and file_type
            ' are four Strings in a row, so a misordered call compiles and sends the values to the
            ' wrong fields. content is base64-encoded in the body, adding a third to its size.
            Dim results() As Object = Me.Invoke("mc_project_attachment_add", New Object(7) {username, password, project_id, name, title, description, file_type, content})
            ' Base64 pads to whole four-character groups, so 1,500 bytes become exactly 2,000
            ' characters and 1 byte becomes 4. The returned id text parses like the other add
            ' calls.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_attachment_addAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal name As String, ByVal title As String, ByVal description As String, ByVal file_type As String, ByVal content() As Byte)
            Me.mc_project_attachment_addAsync(username, password, project_id, name, title, description, file_type, content, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_attachment_addAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal name As String, ByVal title As String, ByVal description As String, ByVal file_type As String, ByVal content() As Byte, ByVal userState As Object)
            If (Me.mc_project_attachment_addOperationCompleted Is Nothing) Then
                Me.mc_project_attachment_addOperationCompleted = AddressOf Me.Onmc_project_attachment_addOperationCompleted
            End If
            ' There are eight slots in the same order as the blocking call. The array holds a
            ' reference to content, so keep those bytes unchanged until
            ' mc_project_attachment_addCompleted.
            Me.InvokeAsync("mc_project_attachment_add", New Object(7) {username, password, project_id, name, title, description, file_type, content}, Me.mc_project_attachment_addOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_attachment_addOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_attachment_addCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_attachment_addCompleted(Me, New mc_project_attachment_addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_project_attachment_delete", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_project_attachment_delete(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_attachment_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' Takes a project attachment id, not an issue attachment id. A nil return reads as
            ' False.
            Dim results() As Object = Me.Invoke("mc_project_attachment_delete", New Object(2) {username, password, project_attachment_id})
            ' CType unboxes the Boolean. Only the attachment id picks the record, so a wrong but
            ' valid id text removes a different attachment.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_project_attachment_deleteAsync(ByVal username As String, ByVal password As String, ByVal project_attachment_id As String)
            Me.mc_project_attachment_deleteAsync(username, password, project_attachment_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_project_attachment_deleteAsync(ByVal username As String, ByVal password As String, ByVal project_attachment_id As String, ByVal userState As Object)
            If (Me.mc_project_attachment_deleteOperationCompleted Is Nothing) Then
                Me.mc_project_attachment_deleteOperationCompleted = AddressOf Me.Onmc_project_attachment_deleteOperationCompleted
            End If
            ' There are three slots: username, password, project_attachment_id. The outcome
            ' arrives in mc_project_attachment_deleteCompleted.
            Me.InvokeAsync("mc_project_attachment_delete", New Object(2) {username, password, project_attachment_id}, Me.mc_project_attachment_deleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_project_attachment_deleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_project_attachment_deleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_project_attachment_deleteCompleted(Me, New mc_project_attachment_deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_filter_get", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_filter_get(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String) As <System.Xml.Serialization.SoapElementAttribute("return")> FilterData()
            ' Returns the filters the server offers for this project. Their ids feed the filter_id
            ' argument of the two calls below.
            Dim results() As Object = Me.Invoke("mc_filter_get", New Object(2) {username, password, project_id})
            ' CType gives FilterData(), or Nothing for a nil list. Each filter list is fetched
            ' fresh, since this class keeps no copy.
            Return CType(results(0),FilterData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_filter_getAsync(ByVal username As String, ByVal password As String, ByVal project_id As String)
            Me.mc_filter_getAsync(username, password, project_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_filter_getAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal userState As Object)
            If (Me.mc_filter_getOperationCompleted Is Nothing) Then
                Me.mc_filter_getOperationCompleted = AddressOf Me.Onmc_filter_getOperationCompleted
            End If
            ' The project_id text is the only argument besides the credentials. The filter list
            ' reaches handlers in the completed event args.
            Me.InvokeAsync("mc_filter_get", New Object(2) {username, password, project_id}, Me.mc_filter_getOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_filter_getOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_filter_getCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_filter_getCompleted(Me, New mc_filter_getCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_filter_get_issues", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_filter_get_issues(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal filter_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal page_number As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal per_page As String) As <System.Xml.Serialization.SoapElementAttribute("return")> IssueData()
            ' Six arguments, all integer text except the credentials. project_id comes before
            ' filter_id, and both have the same type, so swapping them is not caught by the
            ' compiler.
            Dim results() As Object = Me.Invoke("mc_filter_get_issues", New Object(5) {username, password, project_id, filter_id, page_number, per_page})
            ' A nil reply gives Nothing and an empty page gives a zero-length IssueData array.
            ' Both reach the caller unchanged.
            Return CType(results(0),IssueData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_filter_get_issuesAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal filter_id As String, ByVal page_number As String, ByVal per_page As String)
            Me.mc_filter_get_issuesAsync(username, password, project_id, filter_id, page_number, per_page, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_filter_get_issuesAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal filter_id As String, ByVal page_number As String, ByVal per_page As String, ByVal userState As Object)
            If (Me.mc_filter_get_issuesOperationCompleted Is Nothing) Then
                Me.mc_filter_get_issuesOperationCompleted = AddressOf Me.Onmc_filter_get_issuesOperationCompleted
            End If
            ' There are six slots: username, password, project_id, filter_id, page_number,
            ' per_page. The four integer texts share one type, so only their order separates them.
            Me.InvokeAsync("mc_filter_get_issues", New Object(5) {username, password, project_id, filter_id, page_number, per_page}, Me.mc_filter_get_issuesOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_filter_get_issuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_filter_get_issuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_filter_get_issuesCompleted(Me, New mc_filter_get_issuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_filter_get_issue_headers", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_filter_get_issue_headers(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal project_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal filter_id As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal page_number As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal per_page As String) As <System.Xml.Serialization.SoapElementAttribute("return")> IssueHeaderData()
            ' Same arguments as mc_filter_get_issues, but returns header records instead of full
            ' issues.
            Dim results() As Object = Me.Invoke("mc_filter_get_issue_headers", New Object(5) {username, password, project_id, filter_id, page_number, per_page})
            ' CType gives IssueHeaderData(), or Nothing for a nil list, as in
            ' mc_project_get_issue_headers.
            Return CType(results(0),IssueHeaderData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_filter_get_issue_headersAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal filter_id As String, ByVal page_number As String, ByVal per_page As String)
            Me.mc_filter_get_issue_headersAsync(username, password, project_id, filter_id, page_number, per_page, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_filter_get_issue_headersAsync(ByVal username As String, ByVal password As String, ByVal project_id As String, ByVal filter_id As String, ByVal page_number As String, ByVal per_page As String, ByVal userState As Object)
            If (Me.mc_filter_get_issue_headersOperationCompleted Is Nothing) Then
                Me.mc_filter_get_issue_headersOperationCompleted = AddressOf Me.Onmc_filter_get_issue_headersOperationCompleted
            End If
            ' The slots are the same as in mc_filter_get_issuesAsync and only the operation name
            ' differs. That name decides whether headers or full issues come back.
            Me.InvokeAsync("mc_filter_get_issue_headers", New Object(5) {username, password, project_id, filter_id, page_number, per_page}, Me.mc_filter_get_issue_headersOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_filter_get_issue_headersOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_filter_get_issue_headersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_filter_get_issue_headersCompleted(Me, New mc_filter_get_issue_headersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_config_get_string", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_config_get_string(ByVal username As String, ByVal password As String, ByVal config_var As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' config_var is passed as plain text and the value comes back as a String, or Nothing.
            Dim results() As Object = Me.Invoke("mc_config_get_string", New Object(2) {username, password, config_var})
            ' The value comes back as a String, or Nothing for a nil reply. Numbers or flags in it
            ' are left for the caller to parse.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_config_get_stringAsync(ByVal username As String, ByVal password As String, ByVal config_var As String)
            Me.mc_config_get_stringAsync(username, password, config_var, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_config_get_stringAsync(ByVal username As String, ByVal password As String, ByVal config_var As String, ByVal userState As Object)
            If (Me.mc_config_get_stringOperationCompleted Is Nothing) Then
                Me.mc_config_get_stringOperationCompleted = AddressOf Me.Onmc_config_get_stringOperationCompleted
            End If
            ' There are three slots: username, password, config_var. config_var is escaped by the
            ' serializer, so the caller passes it as ordinary text.
            Me.InvokeAsync("mc_config_get_string", New Object(2) {username, password, config_var}, Me.mc_config_get_stringOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_config_get_stringOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_config_get_stringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent mc_config_get_stringCompleted(Me, New mc_config_get_stringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tracker.example/mantis/api/soap/mantisconnect.php/mc_issue_checkin", RequestNamespace:="http://futureware.biz/mantisconnect", ResponseNamespace:="http://futureware.biz/mantisconnect")>  _
        Public Function mc_issue_checkin(ByVal username As String, ByVal password As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")> ByVal issue_id As String, ByVal comment As String, ByVal fixed As Boolean) As <System.Xml.Serialization.SoapElementAttribute("return")> Boolean
            ' fixed is a real Boolean, unlike the id arguments, which are integer text. Five
            ' arguments go out, hence New Object(4).
            Dim results() As Object = Me.Invoke("mc_issue_checkin", New Object(4) {username, password, issue_id, comment, fixed})
            ' CType unboxes the reply. A nil reply reads as False, the same as a refusal, and
            ' nothing in the reply separates the two.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mc_issue_checkinAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal comment As String, ByVal fixed As Boolean)
            Me.mc_issue_checkinAsync(username, password, issue_id, comment, fixed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mc_issue_checkinAsync(ByVal username As String, ByVal password As String, ByVal issue_id As String, ByVal comment As String, ByVal fixed As Boolean, ByVal userState As Object)
            If (Me.mc_issue_checkinOperationCompleted Is Nothing) Then
                Me.mc_issue_checkinOperationCompleted = AddressOf Me.Onmc_issue_checkinOperationCompleted
            End If
            ' fixed is boxed into the argument array as a Boolean and sent as one. The comment
            ' text is escaped by the serializer, so pass it unescaped.
            Me.InvokeAsync("mc_issue_checkin", New Object(4) {username, password, issue_id, comment, fixed}, Me.mc_issue_checkinOperationCompleted, userState)
        End Sub
        
        Private Sub Onmc_issue_checkinOperationCompleted(ByVal arg As Object)
            If (Not (Me.mc_issue_checkinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome of the check-in reaches handlers only inside
                ' mc_issue_checkinCompletedEventArgs, together with any Error.
                RaiseEvent mc_issue_checkinCompleted(Me, New mc_issue_checkinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Passes straight to the base class. Only a pending call that was started with this
            ' same userState object is affected.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' An unset URL returns false before any parsing. Because of this, the first assignment
            ' made by the constructor never counts as leaving a local endpoint.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning false here, rather than letting the Uri constructor fail, lets Url be
                ' set to Nothing without a parse error. The setter then treats the new value as
                ' not local.
                Return false
            End If
            ' Text that is not an absolute URI makes the Uri constructor throw UriFormatException.
            ' That exception reaches whoever assigned Url, including the constructor itself.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold. A localhost service on a port below 1024 is treated as remote,
            ' so default credentials are not switched on for it automatically.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests pass, for example, for host LOCALHOST on port 5000, because the
                ' ordinal comparison ignores case.
                Return true
            End If
            ' Every other absolute URI ends here. That includes https on its default port 443, any
            ' host other than localhost, and localhost on a port under 1024.
            Return false
        End Function
    End Class
    
End Namespace
