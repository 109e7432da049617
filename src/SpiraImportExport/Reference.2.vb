Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport

''' <summary>
''' Carries the outcome of an asynchronous DataMapping_RetrieveCustomPropertyMapping call. The
''' debugger steps over its members, and Visual Studio opens the file as code rather than in a
''' designer. A tool produced this class, so regenerating the web reference overwrites any hand
''' edits.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveCustomPropertyMappingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values handed in at construction. Only slot 0 is ever read. The array is kept by
    ''' reference, so a later change to the same array shows through Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build one. Outside code can only read it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' MyBase.New must come first in a Visual Basic constructor. The error, the cancel flag and
        ' the user state are therefore set before the results are stored.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Reading Result after a failed or cancelled call throws instead of returning a value. Check
    ''' Error and Cancelled first if a throw is not wanted.
    ''' </summary>
    Public ReadOnly Property Result() As RemoteDataMapping
        Get
            ' Throws TargetInvocationException wrapping Error when the call failed, or
            ' InvalidOperationException when it was cancelled. Error is checked first, so a call
            ' that both failed and was cancelled reports the failure.
            Me.RaiseExceptionIfNecessary
            ' CType on Nothing yields Nothing, so an empty slot 0 comes back as a null mapping
            ' rather than an exception. If results itself is Nothing or has no elements, this line
            ' throws instead. A value of another type in slot 0 throws InvalidCastException.
            Return CType(Me.results(0),RemoteDataMapping)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the custom property mapping wrapper, but the result is an array of value mappings.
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
    ''' The whole array sits in slot 0, not spread across slots. Nothing there comes back as Nothing
    ''' rather than an empty array, so test for it before looping.
    ''' </summary>
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            ' The throw happens before the cast, so a failed call never reaches slot 0.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Wraps the project mappings call. Result follows the same error and Nothing rules as the other
''' array wrappers.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveProjectMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Nothing is returned when slot 0 held nothing, not a zero-length array.
    ''' </summary>
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Wraps the user mappings call, with the same array and error rules.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveUserMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Wraps the artifact mappings call, with the same array and error rules.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DataMapping_RetrieveArtifactMappingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteDataMapping()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteDataMapping())
        End Get
    End Property
End Class

''' <summary>
''' Returns RemoteCustomProperty(). Project_RetrieveCustomProperties returns
''' RemoteProjectCustomProperty() instead, so the two results are not interchangeable.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CustomProperty_RetrieveProjectPropertiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteCustomProperty()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteCustomProperty())
        End Get
    End Property
End Class

''' <summary>
''' Result is a single RemoteVersion, and Nothing if slot 0 is empty.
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
    
    Public ReadOnly Property Result() As RemoteVersion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteVersion)
        End Get
    End Property
End Class

''' <summary>
''' Result is an array of RemoteSetting, with the same Nothing rule as the other arrays.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class System_GetSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteSetting()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteSetting())
        End Get
    End Property
End Class

''' <summary>
''' A failed create only surfaces when Result is read. Code that never reads Result sees the failure
''' only by checking Error itself.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteProject)
        End Get
    End Property
End Class

''' <summary>
''' Project_Retrieve returns an array, while Project_RetrieveById returns one project. Treating one
''' wrapper's Result as the other's shape fails to compile or cast.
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
    
    ''' <summary>
    ''' Nothing rather than an empty array when slot 0 held nothing.
    ''' </summary>
    Public ReadOnly Property Result() As RemoteProject()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteProject())
        End Get
    End Property
End Class

''' <summary>
''' Wraps the project role call. Result is an array of RemoteProjectRole.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ProjectRole_RetrieveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteProjectRole()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteProjectRole())
        End Get
    End Property
End Class

''' <summary>
''' Single project, Nothing if slot 0 held nothing.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteProject)
        End Get
    End Property
End Class

''' <summary>
''' Result is the single RemoteCustomList handed back by the add call.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Project_AddCustomListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RemoteCustomList
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteCustomList)
        End Get
    End Property
End Class

''' <summary>
''' Result is the single RemoteCustomListValue handed back by the add call.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteCustomListValue)
        End Get
    End Property
End Class

''' <summary>
''' See the note on CustomProperty_RetrieveProjectProperties. This one returns
''' RemoteProjectCustomProperty().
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
            Return CType(Me.results(0),RemoteProjectCustomProperty())
        End Get
    End Property
End Class

''' <summary>
''' Document_AddFile and Document_AddUrl share the RemoteDocument result type and identical code.
''' Only the call they wrap differs.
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
            Return CType(Me.results(0),RemoteDocument)
        End Get
    End Property
End Class

''' <summary>
''' Same result type and rules as Document_AddFileCompletedEventArgs.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Document_AddUrlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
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
''' User_Create, User_RetrieveById and User_RetrieveByUserName all return one RemoteUser through
''' identical code.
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
            ' On a failed create this throws, so no partial user is ever returned from Result.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteUser)
        End Get
    End Property
End Class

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
            Return CType(Me.results(0),RemoteUser)
        End Get
    End Property
End Class

''' <summary>
''' A lookup with no match gives Nothing only if slot 0 holds Nothing. A failed call throws here
''' instead.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class User_RetrieveByUserNameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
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
''' Incident_Retrieve, Incident_RetrieveNew and Incident_RetrieveForOwner all return
''' RemoteIncident() through identical code.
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
            ' Nothing, not an empty array, when slot 0 held nothing. Test for it before looping.
            Return CType(Me.results(0),RemoteIncident())
        End Get
    End Property
End Class

''' <summary>
''' Same array rules as Incident_RetrieveCompletedEventArgs.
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
            Return CType(Me.results(0),RemoteIncident())
        End Get
    End Property
End Class

''' <summary>
''' Same array rules as Incident_RetrieveCompletedEventArgs.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncident())
        End Get
    End Property
End Class

''' <summary>
''' Result is an array of RemoteIncidentResolution.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveResolutionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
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
''' Although this wraps an add, Result is an array, like Incident_RetrieveResolutions. Do not cast
''' it to a single resolution.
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
            Return CType(Me.results(0),RemoteIncidentResolution())
        End Get
    End Property
End Class

''' <summary>
''' Incident_RetrieveById and Incident_Create return one RemoteIncident, not an array.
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
            Return CType(Me.results(0),RemoteIncident)
        End Get
    End Property
End Class

''' <summary>
''' A failed create throws from Result, so check Error first if the caller must keep going.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_CreateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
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
''' The four Add wrappers (severity, type, status, priority) each return one item. The matching
''' Retrieve wrappers below return arrays of the same types.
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
            Return CType(Me.results(0),RemoteIncidentSeverity)
        End Get
    End Property
End Class

''' <summary>
''' Single RemoteIncidentType, matching Incident_RetrieveTypes' element type.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_AddTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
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
''' Single RemoteIncidentStatus, matching Incident_RetrieveStatuses' element type.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentStatus)
        End Get
    End Property
End Class

''' <summary>
''' Single RemoteIncidentPriority, matching Incident_RetrievePriorities' element type.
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
            Return CType(Me.results(0),RemoteIncidentPriority)
        End Get
    End Property
End Class

''' <summary>
''' Array of the type Incident_AddPriority returns singly.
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
            ' Nothing, not an empty array, when slot 0 held nothing.
            Return CType(Me.results(0),RemoteIncidentPriority())
        End Get
    End Property
End Class

''' <summary>
''' Array of the type Incident_AddSeverity returns singly.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Incident_RetrieveSeveritiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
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
''' Array of the type Incident_AddType returns singly.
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
            Return CType(Me.results(0),RemoteIncidentType())
        End Get
    End Property
End Class

''' <summary>
''' Array of the type Incident_AddStatus returns singly.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteIncidentStatus())
        End Get
    End Property
End Class

''' <summary>
''' Release_Retrieve and Release_Retrieve2 both return RemoteRelease() through identical code. Only
''' the call they wrap differs.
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
            ' Nothing, not an empty array, when slot 0 held nothing.
            Return CType(Me.results(0),RemoteRelease())
        End Get
    End Property
End Class

''' <summary>
''' Same result type and rules as Release_RetrieveCompletedEventArgs.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Release_Retrieve2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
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
''' Release_RetrieveById and Release_Create return one RemoteRelease, not an array.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteRelease)
        End Get
    End Property
End Class

''' <summary>
''' A failed create throws from Result rather than returning Nothing.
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
            Return CType(Me.results(0),RemoteRelease)
        End Get
    End Property
End Class

''' <summary>
''' Requirement_Create1 and Requirement_Create2 both return one RemoteRequirement through identical
''' code. Only the call they wrap differs.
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
            Return CType(Me.results(0),RemoteRequirement)
        End Get
    End Property
End Class

''' <summary>
''' Same result type and rules as Requirement_Create1CompletedEventArgs.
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
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RemoteRequirement)
        End Get
    End Property
End Class

End Namespace
