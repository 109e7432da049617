' Wraps the outcome of asynchronous web service calls in event argument objects, one class per
' operation, each deriving from AsyncCompletedEventArgs. Whoever finishes a call builds an
' instance through the Friend constructor, passing the raw result array together with any error, a
' cancellation flag and the caller's user state, and the base class keeps the last three. A
' handler then reads Result, which first calls RaiseExceptionIfNecessary, so a failed or cancelled
' call throws at that point instead of yielding a value, and otherwise casts element 0 of the
' array to the operation's declared type. The classes share no state; each instance holds only its
' own array reference. Single objects, arrays, String, Integer, Boolean and Date results all
' follow this one shape and differ only in the cast.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport
    
''' <summary>
''' Reports the completion of DataMapping_RetrieveCustomPropertyMapping and hands back one
''' RemoteDataMapping rather than an array. The attributes make the debugger step over these members
''' and mark the class for design tools as plain code; they change nothing at run time.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveCustomPropertyMappingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw values from the finished call, of which only element 0 is ever read. The array is stored
    ''' by reference, not copied, so later changes to it by whoever built this object show through
    ''' Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so instances can only be created from inside this assembly. The exception,
    ''' cancellation flag and user state go to the base class, which exposes them as Error,
    ''' Cancelled and UserState; unlike Result, those can be read without throwing.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Recomputed on every read: nothing is cached, so each access repeats both the error check and
    ''' the cast.
    ''' </summary>
    Public ReadOnly Property Result() As RemoteDataMapping
        Get
            ' Throws a TargetInvocationException wrapping Error when the call failed, or an
            ' InvalidOperationException when it was cancelled. Because this runs before the index
            ' below, a failed call never touches results, whatever that array holds.
            Me.RaiseExceptionIfNecessary
            ' Reference cast: an element of Nothing comes back as Nothing, an element of another
            ' type raises InvalidCastException, and an empty array raises
            ' IndexOutOfRangeException.
            Return CType(Me.results(0),RemoteDataMapping)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for DataMapping_RetrieveCustomPropertyValueMappings, whose result is an
''' array of RemoteDataMapping, not a single mapping as in the class above.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveCustomPropertyValueMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The array returned is the very object held in results(0). A handler that sorts or edits it
    ''' changes what every later read of Result, and every other handler of the same event, sees.
    ''' </summary>
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            Me.RaiseExceptionIfNecessary
            ' Succeeds only if results(0) is Nothing or an array whose element type converts to
            ' RemoteDataMapping by array covariance. A RemoteDataMapping() holding three items
            ' comes back as that same three-item array.
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Holds the RemoteDataMapping() outcome of DataMapping_RetrieveProjectMappings. Apart from its
''' name, it matches the class above member for member.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveProjectMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Private and never reassigned after construction, so Result always reads from the array given
    ''' to the constructor.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            ' A handler that wants to test for failure without a Try block can read Error and
            ' Cancelled first, because reading Result on a failed call throws from this line.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Outcome of DataMapping_RetrieveUserMappings, exposed as a RemoteDataMapping() array.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveUserMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' No argument is checked here. A results of Nothing is accepted and only fails later, with
    ''' NullReferenceException, if Result is read on a call that neither failed nor was cancelled.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results holding one element that is an array of two mappings yields that
            ' two-item array, while an element that is an empty RemoteDataMapping() yields an
            ' empty array, not Nothing.
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Arguments for the DataMapping_RetrieveArtifactMappings completion, exposing the returned
''' mappings as RemoteDataMapping().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveArtifactMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' userState is passed through untouched and surfaces as UserState. When several calls run at
    ''' once, a handler can use it to match this completion to the request that started it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            ' Raising here, rather than returning Nothing, keeps a failed call from looking like
            ' an empty result.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for CustomProperty_RetrieveProjectProperties; Result is a
''' RemoteCustomProperty() array.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CustomProperty_RetrieveProjectPropertiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 carries the return value. Any further elements stay in the array but are never
    ''' exposed by this class.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteCustomProperty()
        Get
            Me.RaiseExceptionIfNecessary
            ' An array of some unrelated element type fails this cast with InvalidCastException,
            ' even when it is empty.
            Return CType(Me.results(0),RemoteCustomProperty())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for System_GetProductVersion, returning one RemoteVersion object.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class System_GetProductVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Declared ReadOnly with no backing field of its own; the value lives only in results(0).
    ''' </summary>
    Public ReadOnly Property Result() As RemoteVersion
        Get
            Me.RaiseExceptionIfNecessary
            ' If the element is Nothing, the handler receives Nothing, so callers need a null
            ' check even after a successful call.
            Return CType(Me.results(0),RemoteVersion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for System_GetSettings, whose Result is an array of RemoteSetting.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class System_GetSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Cancelled is stored by the base class exactly as given. A True here makes every read of
    ''' Result throw, regardless of what results contains.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteSetting()
        Get
            Me.RaiseExceptionIfNecessary
            ' Only the array reference is cast; the RemoteSetting elements inside it are neither
            ' checked nor converted one by one.
            Return CType(Me.results(0),RemoteSetting())
        End Get
    End Property
End Class

''' <summary>
''' Carries the RemoteProject produced by Project_Create.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_CreateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteProject
        Get
            ' Because this check comes before the cast, a Project_Create that failed reports its
            ' exception here instead of returning whatever sits in results(0).
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteProject)
        End Get
    End Property
End Class

''' <summary>
''' Carries the RemoteProject() list returned by Project_Retrieve. Compare
''' Project_RetrieveByIdCompletedEventArgs below, which returns a single RemoteProject.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_RetrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteProject()
        Get
            Me.RaiseExceptionIfNecessary
            ' A results(0) holding a lone RemoteProject rather than an array fails this cast; the
            ' element must already be an array.
            Return CType(Me.results(0),RemoteProject())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ProjectRole_Retrieve, exposing RemoteProjectRole().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ProjectRole_RetrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' After results, the parameters follow the order the base constructor takes: error,
    ''' cancellation flag, user state.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteProjectRole()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each read returns the same array object, so reading Result twice and comparing the
            ' two with Is gives True.
            Return CType(Me.results(0),RemoteProjectRole())
        End Get
    End Property
End Class

''' <summary>
''' Single-project counterpart of Project_RetrieveCompletedEventArgs: Result here is one
''' RemoteProject.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_RetrieveByIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteProject
        Get
            ' On a cancelled call, reading Result raises InvalidOperationException, so a handler
            ' that expects cancellation can check Cancelled first.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteProject)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Project_AddCustomList, whose return value is one RemoteCustomList.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_AddCustomListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The constructor parameter has the same name as this field and hides it inside the
    ''' constructor; the Me. qualifier there is what reaches the field.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteCustomList
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing beyond the cast is applied: the RemoteCustomList returned is the same object
            ' that was placed in the array.
            Return CType(Me.results(0),RemoteCustomList)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Project_AddCustomListValue, returning one RemoteCustomListValue.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_AddCustomListValueCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteCustomListValue
        Get
            ' When the throw is a TargetInvocationException, the underlying failure is its
            ' InnerException, the same object as Error.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteCustomListValue)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Project_RetrieveCustomProperties. The element type is
''' RemoteProjectCustomProperty, not the RemoteCustomProperty used by
''' CustomProperty_RetrieveProjectPropertiesCompletedEventArgs.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_RetrieveCustomPropertiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteProjectCustomProperty()
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing element gives back Nothing rather than an empty
            ' RemoteProjectCustomProperty() array.
            Return CType(Me.results(0),RemoteProjectCustomProperty())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Document_AddFile, returning one RemoteDocument.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Document_AddFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDocument
        Get
            Me.RaiseExceptionIfNecessary
            ' Same cast as in Document_AddUrlCompletedEventArgs below: both report a
            ' RemoteDocument, though each through its own argument type.
            Return CType(Me.results(0),RemoteDocument)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Document_AddUrl, also returning one RemoteDocument.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Document_AddUrlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Not Public, so code outside this assembly can receive instances but cannot construct its
    ''' own.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDocument
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDocument)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for User_Create, carrying one RemoteUser.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class User_CreateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteUser
        Get
            ' On a call that neither failed nor was cancelled, this does nothing and the getter
            ' falls through to the cast.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteUser)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for User_RetrieveById; Result is one RemoteUser.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class User_RetrieveByIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteUser
        Get
            Me.RaiseExceptionIfNecessary
            ' If the array holds Nothing at index 0, the handler receives Nothing here rather than
            ' an exception.
            Return CType(Me.results(0),RemoteUser)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for User_RetrieveByUserName, with the same RemoteUser result type as the
''' two user classes above.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class User_RetrieveByUserNameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Once this line runs, the object is fully built; no member here changes it again.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteUser
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteUser)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_Retrieve, exposing RemoteIncident().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncident()
        Get
            Me.RaiseExceptionIfNecessary
            ' By array covariance, an array of a type derived from RemoteIncident also passes this
            ' cast. Storing a plain RemoteIncident into such an array later would then raise
            ' ArrayTypeMismatchException.
            Return CType(Me.results(0),RemoteIncident())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveNew; Result is again RemoteIncident().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveNewCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncident()
        Get
            Me.RaiseExceptionIfNecessary
            ' Zero incidents can be stored either as an empty array or as Nothing. This cast keeps
            ' whichever one is stored, so handlers must allow for both.
            Return CType(Me.results(0),RemoteIncident())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveForOwner, with a RemoteIncident() result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveForOwnerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncident()
        Get
            ' If Error is set and Cancelled is also True, a single exception is thrown and the
            ' cast below is still skipped.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncident())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveResolutions, returning RemoteIncidentResolution().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveResolutionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The base class keeps the exception instance itself, so Error later returns the very object
    ''' passed here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentResolution()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentResolution())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_AddResolutions. Despite the verb, Result is an array,
''' RemoteIncidentResolution(), the same type the retrieval class above returns.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_AddResolutionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentResolution()
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: an element holding a RemoteIncidentResolution() of length 1 returns that
            ' one-item array as is; nothing is unwrapped to a single resolution.
            Return CType(Me.results(0),RemoteIncidentResolution())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveById, returning one RemoteIncident instead of the
''' arrays used by the incident list classes above.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveByIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncident
        Get
            Me.RaiseExceptionIfNecessary
            ' An element that is a RemoteIncident() array, instead of a single incident, fails
            ' here with InvalidCastException.
            Return CType(Me.results(0),RemoteIncident)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_Create, also returning one RemoteIncident.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_CreateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Held for the lifetime of this object; Result reads it afresh on each access.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncident
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncident)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_AddSeverity, returning one RemoteIncidentSeverity.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_AddSeverityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentSeverity
        Get
            Me.RaiseExceptionIfNecessary
            ' The value is returned as stored; this class adds no validation of the severity it
            ' carries.
            Return CType(Me.results(0),RemoteIncidentSeverity)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_AddType, returning one RemoteIncidentType.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_AddTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same four-argument shape as every constructor in this namespace, so instances of different
    ''' classes are built the same way.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentType
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentType)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_AddStatus, returning one RemoteIncidentStatus.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_AddStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentStatus
        Get
            ' Placed first in the getter so a status is never handed out from a call that reported
            ' an error.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentStatus)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_AddPriority, returning one RemoteIncidentPriority.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_AddPriorityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentPriority
        Get
            Me.RaiseExceptionIfNecessary
            ' Cast to the single type; the plural counterpart is
            ' Incident_RetrievePrioritiesCompletedEventArgs, just below.
            Return CType(Me.results(0),RemoteIncidentPriority)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrievePriorities, returning RemoteIncidentPriority().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrievePrioritiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentPriority()
        Get
            Me.RaiseExceptionIfNecessary
            ' The array comes back in whatever order it was stored, with no sorting applied.
            Return CType(Me.results(0),RemoteIncidentPriority())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveSeverities, returning RemoteIncidentSeverity().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveSeveritiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Passing a results array with more than one element is allowed; the extras are simply never
    ''' exposed.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentSeverity()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentSeverity())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveTypes, returning RemoteIncidentType().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveTypesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentType()
        Get
            Me.RaiseExceptionIfNecessary
            ' Handlers that change the returned array change the stored one too, since no copy is
            ' made on the way out.
            Return CType(Me.results(0),RemoteIncidentType())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Incident_RetrieveStatuses, returning RemoteIncidentStatus().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveStatusesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteIncidentStatus()
        Get
            ' Even an empty or Nothing results array is never indexed when the call failed,
            ' because this throws first.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentStatus())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Release_Retrieve, returning RemoteRelease().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Release_RetrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteRelease()
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 0 is hard-coded; the array has no lookup by name.
            Return CType(Me.results(0),RemoteRelease())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Release_Retrieve2. Its Result type, RemoteRelease(), is the same as
''' Release_Retrieve's, so only the class name tells the two completions apart.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Release_Retrieve2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' No defensive copy: if the caller reuses or clears this array afterwards, Result reflects
        ' that.
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteRelease()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteRelease())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Release_RetrieveById, returning one RemoteRelease.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Release_RetrieveByIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteRelease
        Get
            ' A handler that catches the exception from here can still read UserState to tell
            ' which request failed.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteRelease)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Release_Create, returning one RemoteRelease.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Release_CreateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteRelease
        Get
            Me.RaiseExceptionIfNecessary
            ' The cast needs the element's runtime type to be RemoteRelease or derived from it;
            ' anything else raises InvalidCastException.
            Return CType(Me.results(0),RemoteRelease)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Requirement_Create1, returning one RemoteRequirement.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Requirement_Create1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteRequirement
        Get
            Me.RaiseExceptionIfNecessary
            ' Shares its result type with Requirement_Create2CompletedEventArgs; neither class
            ' adds anything beyond this cast.
            Return CType(Me.results(0),RemoteRequirement)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Requirement_Create2, also returning one RemoteRequirement.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Requirement_Create2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteRequirement
        Get
            ' Thrown exceptions come from the base class, so their wording is not controlled here.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteRequirement)
        End Get
    End Property
End Class
    
    ''' <summary>
    ''' Completion arguments for Requirement_RetrieveForOwner, returning RemoteRequirement(). The
    ''' differing indentation and attribute order from here on make no difference to behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Requirement_RetrieveForOwnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteRequirement()
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: an element holding a RemoteRequirement() of five items returns those
                ' five, in stored order.
                Return CType(Me.results(0),RemoteRequirement())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for Requirement_RetrieveById, returning a single RemoteRequirement.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Requirement_RetrieveByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Created only by code in this assembly, with the base class taking ownership of the
        ''' error, flag and state values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteRequirement
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteRequirement)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for Requirement_Retrieve, returning RemoteRequirement().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Requirement_RetrieveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteRequirement()
            Get
                ' Repeated reads of Result on a failed call throw each time; the failure state
                ' never clears.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteRequirement())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_CreateFolder, whose Result is one RemoteTestCase, the same
    ''' type TestCase_Create returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_CreateFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned object is the one stored at index 0, not a new instance.
                Return CType(Me.results(0),RemoteTestCase)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_Create, returning one RemoteTestCase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_CreateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Assigning the reference is the constructor's only work beyond the base call; nothing
            ' is read from the array yet.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteTestCase)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_Retrieve, returning RemoteTestCase().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_RetrieveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase()
            Get
                Me.RaiseExceptionIfNecessary
                ' An element that is a single RemoteTestCase rather than an array fails here with
                ' InvalidCastException.
                Return CType(Me.results(0),RemoteTestCase())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_RetrieveByReleaseId, returning RemoteTestCase().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_RetrieveByReleaseIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase()
            Get
                ' Success or failure is decided solely by the base class state set at
                ' construction, not by the contents of results.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteTestCase())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_RetrieveForOwner, returning RemoteTestCase().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_RetrieveForOwnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array type must match exactly or be covariant; a List or other collection in
                ' element 0 would not convert.
                Return CType(Me.results(0),RemoteTestCase())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_RetrieveById, returning one RemoteTestCase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_RetrieveByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Passing Nothing for exception and False for cancelled marks the call as successful,
        ''' which is what lets Result reach its cast.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteTestCase)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_RetrieveByTestSetId, returning RemoteTestCase().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_RetrieveByTestSetIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCase()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array unchanged, including any Nothing entries inside it.
                Return CType(Me.results(0),RemoteTestCase())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_CreateParameterToken, whose Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_CreateParameterTokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A String cast from Object goes through the Visual Basic conversion rules: a
                ' String element passes through, Nothing stays Nothing, and a boxed number is
                ' turned into text, so a boxed Integer 5 returns "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestCase_AddParameter, returning one RemoteTestCaseParameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCase_AddParameterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestCaseParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' An element of Nothing yields Nothing; the getter does not substitute a default
                ' parameter.
                Return CType(Me.results(0),RemoteTestCaseParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestStep_Create, returning one RemoteTestStep.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestStep_CreateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestStep
            Get
                Me.RaiseExceptionIfNecessary
                ' Same reference cast as the other single-object classes: wrong type raises
                ' InvalidCastException, while Nothing passes through.
                Return CType(Me.results(0),RemoteTestStep)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestStep_CreateLink, whose Result is an Integer rather than an
    ''' object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestStep_CreateLinkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the reference casts elsewhere, this uses the Visual Basic numeric
                ' conversion. A boxed 12 gives 12, Nothing gives 0, the string "12" also gives 12,
                ' a non-numeric string raises InvalidCastException, and a value outside the
                ' Integer range raises OverflowException. A 0 therefore cannot show whether the
                ' element was missing.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestStep_RetrieveByTestCaseId, returning RemoteTestStep().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestStep_RetrieveByTestCaseIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestStep()
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: an element holding a RemoteTestStep() of length 2 returns that same
                ' pair of steps.
                Return CType(Me.results(0),RemoteTestStep())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_CreateFromTestCases, returning one RemoteTestRun.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_CreateFromTestCasesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestRun
            Get
                Me.RaiseExceptionIfNecessary
                ' Only a single run is returned, even though the operation's name refers to
                ' several test cases.
                Return CType(Me.results(0),RemoteTestRun)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_CreateFromTestSet, also returning one RemoteTestRun.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_CreateFromTestSetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Its signature is identical to the class above, so the two are interchangeable in
        ''' construction but not in type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestRun
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteTestRun)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_Retrieve, returning RemoteTestRun().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_RetrieveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestRun()
            Get
                Me.RaiseExceptionIfNecessary
                ' The element must be an array; a single RemoteTestRun in element 0 raises
                ' InvalidCastException.
                Return CType(Me.results(0),RemoteTestRun())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_RetrieveById, returning one RemoteTestRun.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_RetrieveByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestRun
            Get
                ' Re-checked on every access, so a handler that reads Result in a loop pays for
                ' the check each time.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteTestRun)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_RecordAutomated1, returning one RemoteTestRun.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_RecordAutomated1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestRun
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned run is whatever object the array holds; Nothing comes back as
                ' Nothing.
                Return CType(Me.results(0),RemoteTestRun)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_RecordAutomated2, whose Result is an Integer, unlike the
    ''' RemoteTestRun of TestRun_RecordAutomated1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_RecordAutomated2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Converted with the Visual Basic Integer rules, so Nothing yields 0 and a boxed
                ' Long of 7 yields 7, while a Long beyond the Integer range raises
                ' OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestRun_Save, returning one RemoteTestRun.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestRun_SaveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestRun
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing is written back into results, so reading Result leaves the object
                ' unchanged.
                Return CType(Me.results(0),RemoteTestRun)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestSet_CreateFolder, returning one RemoteTestSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestSet_CreateFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Same cast as TestSet_CreateCompletedEventArgs below.
                Return CType(Me.results(0),RemoteTestSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestSet_Create, returning one RemoteTestSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestSet_CreateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' A cancelled call still goes through this constructor; the flag alone changes how Result
        ''' behaves.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RemoteTestSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestSet_Retrieve, returning RemoteTestSet().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestSet_RetrieveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestSet()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array held at index 0 by reference.
                Return CType(Me.results(0),RemoteTestSet())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for TestSet_RetrieveForOwner, returning RemoteTestSet().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestSet_RetrieveForOwnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RemoteTestSet()
            Get
                Me.RaiseExceptionIfNecessary
                ' An empty results array raises IndexOutOfRangeException here, but only on a call
                ' that did not fail.
                Return CType(Me.results(0),RemoteTestSet())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for System_GetServerDateTime, whose Result is a Date value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class System_GetServerDateTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Date
            Get
                Me.RaiseExceptionIfNecessary
                ' Uses the Visual Basic Date conversion: a boxed Date passes through, a String
                ' element is parsed as a date, and Nothing gives the default Date value, so a
                ' missing element cannot be told apart from that value.
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for System_GetWebServerUrl, whose Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class System_GetWebServerUrlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing stays Nothing under this String conversion, so a successful call can
                ' still return no text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for System_GetProductName, also returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class System_GetProductNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A non-String element is converted to text instead of raising, so a boxed Integer
                ' 3 comes back as "3".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for Connection_Authenticate, whose Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Connection_AuthenticateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Uses the Visual Basic Boolean conversion: a boxed True or False passes through,
                ' a non-zero number gives True, the strings "True" and "False" are parsed, and
                ' Nothing gives False. A False result therefore does not distinguish a refusal
                ' from a missing value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for Connection_Authenticate2, also returning a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Connection_Authenticate2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Boolean conversion as Connection_AuthenticateCompletedEventArgs; a failed
                ' call throws here instead of reporting False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for Connection_ConnectToProject, returning a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Connection_ConnectToProjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: a boxed 0 in element 0 yields False, and a boxed 1 yields True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
''' <summary>
''' Completion arguments for DataMapping_RetrieveFieldValueMappings, returning RemoteDataMapping()
''' like the other plural data mapping classes at the top.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveFieldValueMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            Me.RaiseExceptionIfNecessary
            ' An element holding a single RemoteDataMapping rather than an array raises
            ' InvalidCastException here.
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for TestSet_RetrieveById, returning one RemoteTestSet.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TestSet_RetrieveByIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteTestSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Element 0 must be a RemoteTestSet or Nothing; a RemoteTestSet() array fails this
            ' cast.
            Return CType(Me.results(0),RemoteTestSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Task_Create, returning one RemoteTask.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Task_CreateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteTask
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored task object itself; any edits a handler makes to it are visible
            ' to later readers.
            Return CType(Me.results(0),RemoteTask)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Task_Retrieve, returning RemoteTask().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Task_RetrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteTask()
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing and empty arrays both pass through unchanged.
            Return CType(Me.results(0),RemoteTask())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Task_RetrieveById, returning one RemoteTask.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Task_RetrieveByIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteTask
        Get
            Me.RaiseExceptionIfNecessary
            ' Reference cast, so no conversion runs; only the runtime type decides success.
            Return CType(Me.results(0),RemoteTask)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Task_RetrieveForOwner, returning RemoteTask().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Task_RetrieveForOwnerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteTask()
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: an element holding a RemoteTask() of four tasks returns those four, in
            ' stored order.
            Return CType(Me.results(0),RemoteTask())
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for Task_RetrieveNew, returning RemoteTask().
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Task_RetrieveNewCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteTask()
        Get
            ' Here too the error check precedes the cast, so a failed call throws before results
            ' is indexed.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteTask())
        End Get
    End Property
End Class
    
End Namespace
