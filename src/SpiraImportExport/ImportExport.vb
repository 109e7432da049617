' Acts as a SOAP client for an import/export web service, extending SoapHttpClientProtocol so that
' requests go over HTTP to the address held in Url. A long run of SendOrPostCallback fields, one
' per remote operation, sits beside public completion events, so each asynchronous operation has
' its own callback slot and event. The constructor, the shadowed Url property and the shadowed
' UseDefaultCredentials property share one flag. That flag records whether default credentials
' were switched on only because the address was local. Through it, pointing the client away from a
' local address drops credentials the caller never asked for, while any value the caller set is
' kept.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ImportExportSoap", [Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RemoteArtifact))>  _
    Partial Public Class ImportExport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field in this run is declared without an initializer, so it holds Nothing until
        ''' assigned. Each name pairs with an event of the same prefix ending in Completed; for
        ''' example, TestSet_RetrieveByIdOperationCompleted pairs with
        ''' TestSet_RetrieveByIdCompleted.
        ''' </summary>
        Private TestSet_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestSet_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestSet_AddTestMappingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestSet_RemoveTestMappingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Task operations start here. Like every field in this run, the type is
        ''' SendOrPostCallback, a delegate taking a single Object state argument, so a posted
        ''' completion gets all its data through that one parameter.
        ''' </summary>
        Private Task_RetrieveNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Task_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Task_RetrieveForOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Task_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Task_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Task_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The nine DataMapping fields run through field-value, custom-property, project, user and
        ''' artifact mappings. Because each operation has its own slot, completions of different
        ''' operations never overwrite one another's callback.
        ''' </summary>
        Private DataMapping_RetrieveFieldValueMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_RetrieveCustomPropertyMappingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_RetrieveCustomPropertyValueMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_RetrieveProjectMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_RetrieveUserMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_AddUserMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_RetrieveArtifactMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_AddArtifactMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DataMapping_RemoveArtifactMappingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CustomProperty_RetrieveProjectPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The System_ prefix here is part of the field name and has nothing to do with the System
        ''' namespace imported above.
        ''' </summary>
        Private System_GetProductVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private System_GetSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Project fields run from creation and deletion through custom lists and custom
        ''' properties; ProjectRole_Retrieve sits among them but keeps its own prefix.
        ''' </summary>
        Private Project_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProjectRole_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_AddCustomListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_AddCustomListValueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_RetrieveCustomPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Project_SaveCustomPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Document_AddFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Document_AddUrlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private User_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private User_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private User_RetrieveByUserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveForOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveResolutionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_AddResolutionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_AddSeverityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_AddTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_AddStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_AddPriorityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrievePrioritiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveSeveritiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Incident_RetrieveStatusesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Release_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Release_Retrieve and Release_Retrieve2 are two separate operations, each with its own
        ''' field, so their completions are tracked independently.
        ''' </summary>
        Private Release_Retrieve2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Release_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Release_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Release_AddTestMappingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Release_RemoveTestMappingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Release_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The suffixes 1 and 2 give Requirement_Create two distinct fields, so the two variants
        ''' never share a completion callback.
        ''' </summary>
        Private Requirement_Create1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_Create2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_AddTestCoverageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_RemoveTestCoverageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_RetrieveForOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Requirement_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_CreateFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_RetrieveByReleaseIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_RetrieveForOwnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_RetrieveByTestSetIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_CreateParameterTokenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCase_AddParameterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestStep_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestStep_CreateLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestStep_RetrieveByTestCaseIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestRun_CreateFromTestCasesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestRun_CreateFromTestSetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestRun_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestRun_RetrieveByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' As with the Requirement_Create variants, TestRun_RecordAutomated1 and
        ''' TestRun_RecordAutomated2 each keep their own callback slot.
        ''' </summary>
        Private TestRun_RecordAutomated1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestRun_RecordAutomated2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestRun_SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' TestSet fields are split between the top of this run and here; declaration order carries
        ''' no meaning for how they are used.
        ''' </summary>
        Private TestSet_CreateFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestSet_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestSet_RetrieveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is False only while default credentials are on because the constructor found a
        ''' local address. It becomes True when the constructor sees a non-local address or when
        ''' anyone assigns UseDefaultCredentials through the shadowed property. Only the False state
        ''' lets the Url setter turn credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the protocol's own defaults exist before Url and
            ' credentials are set below.
            MyBase.New
            ' Assigning through Me.Url goes through the shadowed setter, not straight to the base
            ' property. The default address names localhost, so the test below normally takes the
            ' first branch.
            Me.Url = "http://localhost/SpiraTest/Services/v2_2/ImportExport.asmx"
            ' IsLocalFileSystemWebService is inherited from WebClientProtocol and reports whether
            ' the given URL refers to the local machine; it decides whether default credentials
            ' are switched on automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting this through the shadowed property also sets the flag to True as a side
                ' effect. That is why the next line must come after this one.
                Me.UseDefaultCredentials = true
                ' This resets the flag to False so the automatic choice is not mistaken for the
                ' caller's. Swapping this line with the one above would leave the flag True, and a
                ' later move to a remote Url would keep sending default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With a non-local address nothing was switched on automatically, so the flag is
                ' marked True and later Url changes never touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url rather than overriding it. The credential check below runs
        ''' only when callers go through a reference typed as this class; a reference typed as the
        ''' base class reaches MyBase.Url directly and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. Example: the current address is the localhost
                ' default and the flag is False (set by the constructor), and the new value names
                ' a remote host. The first check is True, the second is True and the third is
                ' True, so default credentials are cleared. If the caller had set
                ' UseDefaultCredentials earlier, the flag is True and nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing through MyBase instead of Me leaves the flag False. The automatic
                    ' state therefore survives, and a later move back to a local address followed
                    ' by another remote one is handled the same way.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the check, because the check must read the
                ' old address from MyBase.Url; assigning first would compare the new value against
                ' itself.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this shadows rather than overrides the base property, so only assignments made
        ''' through this class's type update the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, False as well as True, counts as the caller's explicit choice.
                ' Afterwards the Url setter leaves credentials exactly as the caller set them.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event TestSet_RetrieveByIdCompleted As TestSet_RetrieveByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event TestSet_UpdateCompleted As TestSet_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event TestSet_AddTestMappingCompleted As TestSet_AddTestMappingCompletedEventHandler
        
        '''<remarks/>
        Public Event TestSet_RemoveTestMappingCompleted As TestSet_RemoveTestMappingCompletedEventHandler
        
        '''<remarks/>
        Public Event Task_RetrieveNewCompleted As Task_RetrieveNewCompletedEventHandler
        
        '''<remarks/>
        Public Event Task_RetrieveCompleted As Task_RetrieveCompletedEventHandler
        
        '''<remarks/>
        Public Event Task_RetrieveForOwnerCompleted As Task_RetrieveForOwnerCompletedEventHandler
        
        '''<remarks/>
        Public Event Task_RetrieveByIdCompleted As Task_RetrieveByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event Task_UpdateCompleted As Task_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Task_CreateCompleted As Task_CreateCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RetrieveFieldValueMappingsCompleted As DataMapping_RetrieveFieldValueMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RetrieveCustomPropertyMappingCompleted As DataMapping_RetrieveCustomPropertyMappingCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RetrieveCustomPropertyValueMappingsCompleted As DataMapping_RetrieveCustomPropertyValueMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RetrieveProjectMappingsCompleted As DataMapping_RetrieveProjectMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RetrieveUserMappingsCompleted As DataMapping_RetrieveUserMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_AddUserMappingsCompleted As DataMapping_AddUserMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RetrieveArtifactMappingsCompleted As DataMapping_RetrieveArtifactMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_AddArtifactMappingsCompleted As DataMapping_AddArtifactMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event DataMapping_RemoveArtifactMappingsCompleted As DataMapping_RemoveArtifactMappingsCompletedEventHandler
        
        '''<remarks/>
        Public Event CustomProperty_RetrieveProjectPropertiesCompleted As CustomProperty_RetrieveProjectPropertiesCompletedEventHandler
        
    End Class
    
End Namespace
