Imports System.Net

Imports PlugInInterfaces

''' <summary>
''' Basic data syncronization module that syncs data from Mantis to SpiraTest
''' </summary>
Public Class MantisDataSync
	Implements IServicePlugIn

    Private Const SPIRA_DATASERVICE As String = "/Services/v2_2/ImportExport.asmx"
    Private Const MANTIS_DATASERVICE As String = "/api/soap/mantisconnect.php"
    Private Const MANTIS_ISSUEVIEW As String = "/view.php?id=%id%"
    Private Const PLUGIN_NAME As String = "MantisDataSync"

    Private Const MANTIS_REQVERSION As String = "1.1.8"
    Private Const MANTIS_ISSUESPERGET As Integer = 50

    Private _Disposing As Boolean = False
    ''' <summary>
    ''' Shared so the Shared LogMessage overloads can write without an instance. Setup assigns it
    ''' before its first LogMessage call, and every later call writes through it.
    ''' </summary>
    Private Shared _eventLog As EventLog    'Makes logging static for ease of use.

    'Variables that are set upon startup.
    Private _spiraDataSyncID As Integer = 0
    ''' <summary>
    ''' The connection settings below are filled by Setup and read by Execute and the helpers, so
    ''' Setup must run on the same instance before Execute. _spiraDataSyncID, declared above, goes
    ''' to every DataMapping call, so mappings are read and written under this data-sync entry only.
    ''' </summary>
    Private _spiraURL As String
    Private _spiraLoginUser As String
    Private _spiraLoginPass As String
    Private _mantisLoginUser As String
    Private _mantisLoginPass As String
    Private _mantisURL As String
    ''' <summary>
    ''' Hours added to the last sync time before it is passed to Incident_RetrieveNew and compared
    ''' with Mantis update times. For example, with -5 a last sync at 10:00 is treated as 05:00.
    ''' </summary>
    Private _timeOffsetHours As Integer = 0
    ''' <summary>
    ''' When True, users without an explicit mapping are matched by login name.
    ''' GetUserIDFromExternalKey does this for Mantis reporters and notes going into Spira.
    ''' mantisGetUserKeyFromInternalID does it for Spira users going into Mantis.
    ''' </summary>
    Private _autoMapUsers As Boolean = False
    'Custom options from Custom 01 - 05 on Setup page.
    Private _CreateResolutionOfTransfer As Boolean = True
    ''' <summary>
    ''' Setup fills these flags from custom01 to custom04. An empty setup field keeps the
    ''' initializer value, and an unparsable one resets the flag to True. Custom01 drives
    ''' _CreateResolutionOfTransfer, declared above, which adds the import note to new incidents.
    ''' Custom02 drives this flag, which ConvertPlainToHTML checks before it converts anything.
    ''' </summary>
    Private _ConvertCRLFtoBRTag As Boolean = True
    ''' <summary>
    ''' Custom03. When auto-mapping finds a Spira user with no matching Mantis account, the Spira
    ''' login name is still sent as the Mantis account name rather than leaving the user empty.
    ''' </summary>
    Private _ForceMantisUserIDs As Boolean = True
    ''' <summary>
    ''' Custom04. spiraCopyIncidentfromMantis appends the Mantis additional information and
    ''' steps-to-reproduce texts to the Spira description only while this is True.
    ''' </summary>
    Private _AppendAddlInfo As Boolean = True

    'Constants that represent internal names.
    'Spira Artifact Types
    Private Const ARTIFACT_TYPE_ID_RELEASE As Integer = 4
    ''' <summary>
    ''' The artifact type and field IDs below are passed to the DataMapping and CustomProperty calls
    ''' in CopyIncidentArgs to choose which mapping set each call returns. The severity, priority,
    ''' status and type field IDs each load one value map.
    ''' </summary>
    Private Const ARTIFACT_TYPE_ID_INCIDENT As Integer = 3
    Private Const ARTIFACT_FIELD_ID_INCIDENT_SEVERITY As Integer = 1
    Private Const ARTIFACT_FIELD_ID_INCIDENT_PRIORITY As Integer = 2
    Private Const ARTIFACT_FIELD_ID_INCIDENT_STATUS As Integer = 3
    Private Const ARTIFACT_FIELD_ID_INCIDENT_TYPE As Integer = 4

    'Spira Custom Field Types
    Private Const CUSTOM_PROPERTY_TYPE_TEXT As Integer = 1
    ''' <summary>
    ''' Compared with RemoteCustomProperty.CustomPropertyTypeId. It decides between copying a text
    ''' value as it is and translating a list value through the property's value mappings, in both
    ''' directions.
    ''' </summary>
    Private Const CUSTOM_PROPERTY_TYPE_LIST As Integer = 2

    'Hack: Handles updating to 1.2 as there are branch changes.
    Private MVER_120 As Boolean = False

    'Client variables for WebServices calls to/from Mantis
    ' and Spira
    Private _mantisClient As MantisSoapConnect.MantisConnect
    ''' <summary>
    ''' Both clients are rebuilt at the start of every Execute run and shared by all helpers during
    ''' that run. Helpers that call them directly, such as mantisGetVersionFromInternalID, work only
    ''' inside Execute.
    ''' </summary>
    Private _spiraClient As SpiraImportExport.ImportExport

#Region "Nested Classes"
    ''' <summary>
    ''' Class handles overflow of fields that can not be
    '''     syncronized.
    ''' </summary>
    Public Class FieldsNoMapping
        ''' <summary>
        ''' Collects field/value pairs that found no mapping, without repeats. Execute keeps one
        ''' collector per direction, and GenerateLogFromFields turns it into sorted report lines.
        ''' </summary>
        Private _List As List(Of FieldTag) = New List(Of FieldTag)
        ''' <summary>
        ''' Becomes True when the first tag is stored and never goes back. FieldList and
        ''' GenerateLogFromFields use it to tell an empty collector from a filled one.
        ''' </summary>
        Private _HasEntries As Boolean
        ''' <summary>
        ''' Returns Nothing rather than an empty list while nothing has been added, so callers test
        ''' HasEntries before walking the list.
        ''' </summary>
        Public ReadOnly Property FieldList As List(Of FieldTag)
            Get
                If _HasEntries Then
                    Return _List
                End If
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property HasEntries As Boolean
            Get
                Return _HasEntries
            End Get
        End Property
        ''' <summary>
        ''' Class that holds each field and value that is not mapped.
        ''' </summary>
        Public Class FieldTag
            ''' <summary>
            ''' The field name and the source value that had no mapping, printed together in each
            ''' report line. Both start empty, so a tag from the parameterless constructor can be
            ''' trimmed in DoExist.
            ''' </summary>
            Public Field As String = ""
            Public Value As String = ""
            Public Sub New(ByVal FieldName As String, ByVal Value As String)
                Me.Field = FieldName
                Me.Value = Value
            End Sub
            Public Sub New()

            End Sub
        End Class
        ''' <summary>
        ''' Seeds the list with one tag. No duplicate check is needed because the list is still
        ''' empty at this point.
        ''' </summary>
        Public Sub New(ByVal inField As FieldTag)
            _List.Add(inField)
            _HasEntries = True
        End Sub
        Public Sub New()
            _HasEntries = False
        End Sub
        ''' <summary>
        ''' Two tags count as equal when both field and value match after trimming, so " status" and
        ''' "status" are one entry. The whole list is scanned on every add.
        ''' </summary>
        Private Function DoExist(ByVal inFieldTag As FieldTag) As Boolean
            Dim exists As Boolean = False
            For Each item In Me._List
                If item.Field.Trim = inFieldTag.Field.Trim Then
                    If item.Value.Trim = inFieldTag.Value.Trim Then
                        exists = True
                    End If
                End If
            Next
            Return exists
        End Function
        ''' <summary>
        ''' Stores the tag as given, without trimming it. A tag equal to a stored one after trimming
        ''' is dropped without notice.
        ''' </summary>
        Public Sub Add(ByVal inFieldTag As FieldTag)
            If Not DoExist(inFieldTag) Then
                _List.Add(inFieldTag)
                _HasEntries = True
            End If
        End Sub
        ''' <summary>
        ''' Trims both parts before storing, so the report shows the trimmed text. For example, ("
        ''' status ", "new ") is stored as ("status", "new").
        ''' </summary>
        Public Sub Add(ByVal inField As String, ByVal inValue As String)
            Dim newTag As New FieldTag(inField.Trim, inValue.Trim)
            If Not DoExist(newTag) Then
                _List.Add(newTag)
                _HasEntries = True
            End If
        End Sub
        ''' <summary>
        ''' Adds the tags in array order and skips any that equal, after trimming, a tag already
        ''' stored or one added earlier in the same call. An empty array leaves HasEntries
        ''' unchanged.
        ''' </summary>
        Public Sub AddItems(ByVal inFieldTag() As FieldTag)
            For Each item In inFieldTag
                If Not DoExist(item) Then
                    _List.Add(item)
                    _HasEntries = True
                End If
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Class that holds all commonly passed variables
    '''     from MantisDataSync to
    '''     spiraCopyIncidentfromMantis
    ''' </summary>
    Private Class CopyIncidentArgs
        ''' <summary>
        ''' -1 means no project is selected. setProjectIDs stores both IDs after a successful
        ''' connection, and puts them back to -1 and Nothing when loading reports failure.
        ''' </summary>
        Private _spSyncID As Integer = -1
        Private _spProjectID As Integer = -1
        ''' <summary>
        ''' Spira-side mappings and lists, refilled for each project by loaddata_PostProject.
        ''' Helpers in the outer class grow some of these arrays in place when they create releases,
        ''' so later lookups in the run see the additions.
        ''' </summary>
        Private _spMappings As SpiraData
        Private _spClient As SpiraImportExport.ImportExport
        Private _mnProjectID As String
        Private _mnClient As MantisSoapConnect.MantisConnect
        Private _mnUser As String
        Private _mnPass As String
        ''' <summary>
        ''' Mantis enumerations and per-project lists. listReleases is extended by
        ''' mantisGetVersionFromInternalID after it creates a Mantis version, so later issues in the
        ''' same project find that version.
        ''' </summary>
        Private _mnEnums As MantisData
        Public ReadOnly Property spiraProjectID() As Integer
            Get
                Return _spProjectID
            End Get
        End Property
        Public ReadOnly Property mantisProjectID() As String
            Get
                Return _mnProjectID
            End Get
        End Property
        ''' <summary>
        ''' Returns the shared SpiraData object itself, not a copy. Any caller that ReDims one of
        ''' its arrays changes what every later lookup in this run sees.
        ''' </summary>
        Public ReadOnly Property spiraMappings() As SpiraData
            Get
                Return _spMappings
            End Get
        End Property
        Public ReadOnly Property mantisEnums() As MantisData
            Get
                Return _mnEnums
            End Get
        End Property
        ''' <summary>
        ''' Sets ProjectIDs and populates the user lists.
        ''' </summary>
        ''' <param name="spiraProjectID">Integer ProjectID of SPIRA project</param>
        ''' <param name="mantisProjectID">String ProjectID of Mantis project</param>
        ''' <returns>Boolean success/failure status</returns>
        Public Function setProjectIDs(ByVal spiraProjectID As Integer, ByVal mantisProjectID As String) As Boolean
            'Good to go, try to access Spira.
            If _spClient.Connection_ConnectToProject(spiraProjectID) Then
                ' The IDs are stored and the project data is loaded only after Spira accepts the
                ' project connection. When the connection is refused, False is returned and the
                ' previous IDs stay as they were.
                _spProjectID = spiraProjectID
                _mnProjectID = mantisProjectID

                ' loaddata_PostProject reports True unless one of its service calls throws. Such
                ' an exception leaves setProjectIDs and reaches the caller, which is Execute's
                ' outer handler.
                setProjectIDs = loaddata_PostProject()

                If Not setProjectIDs Then
                    _spProjectID = -1
                    _mnProjectID = Nothing
                End If

            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Loads those data values that do not need a project ID.
        ''' </summary>
        ''' <returns>Boolean True for success, False for failure.</returns>
        Private Function loaddata_PreProject() As Boolean
            ' Runs once, from the constructor. User and project mappings and the Mantis priority,
            ' severity, status and view-state enumerations do not depend on the project, so they
            ' are reused for every project mapping in the run. A failing call throws out of the
            ' constructor.
            loaddata_PreProject = True

            'Mappings
            _spMappings.mapUsers = _spClient.DataMapping_RetrieveUserMappings(_spSyncID)
            _spMappings.mapProjects = _spClient.DataMapping_RetrieveProjectMappings(_spSyncID)

            '"ENUM" -- Mantis suports arrays of enumerations.
            _mnEnums.enuPriority = _mnClient.mc_enum_priorities(_mnUser, _mnPass)
            _mnEnums.enuSeverity = _mnClient.mc_enum_severities(_mnUser, _mnPass)
            _mnEnums.enuStatus = _mnClient.mc_enum_status(_mnUser, _mnPass)
            _mnEnums.enuViewState = _mnClient.mc_enum_view_states(_mnUser, _mnPass)

            Return loaddata_PreProject
        End Function
        ''' <summary>
        ''' Loads those data values that require SpiraProject/Mantis Product
        '''     information before the data can be retrieved.
        ''' </summary>
        ''' <returns>Boolean success/fail</returns>
        Private Function loaddata_PostProject() As Boolean
            Const FUNC_NAME As String = "loaddata_PostProject"

            ' Each call overwrites the previous project's mappings. The custom-property holder is
            ' created anew below, so its two dictionaries start empty for every project.
            loaddata_PostProject = True

            'Mappings
            _spMappings.mapSeverity = _spClient.DataMapping_RetrieveFieldValueMappings(_spSyncID, ARTIFACT_FIELD_ID_INCIDENT_SEVERITY)
            _spMappings.mapPriority = _spClient.DataMapping_RetrieveFieldValueMappings(_spSyncID, ARTIFACT_FIELD_ID_INCIDENT_PRIORITY)
            _spMappings.mapStatus = _spClient.DataMapping_RetrieveFieldValueMappings(_spSyncID, ARTIFACT_FIELD_ID_INCIDENT_STATUS)
            _spMappings.mapType = _spClient.DataMapping_RetrieveFieldValueMappings(_spSyncID, ARTIFACT_FIELD_ID_INCIDENT_TYPE)
            ' Incident mappings, keyed by Mantis issue ID. Execute uses them to choose between
            ' creating and updating an incident, and the export uses them to skip incidents that
            ' are already linked.
            _spMappings.mapIncident = _spClient.DataMapping_RetrieveArtifactMappings(_spSyncID, ARTIFACT_TYPE_ID_INCIDENT)

            _spMappings.mapReleases = _spClient.DataMapping_RetrieveArtifactMappings(_spSyncID, ARTIFACT_TYPE_ID_RELEASE)
            ' The full Spira release list. mantisGetVersionFromInternalID reads the name, dates
            ' and description of a release that has no Mantis version yet from it.
            _spMappings.listReleases = _spClient.Release_Retrieve(False)

            'Now for the custom properties, this is a pain.
            _spMappings.mapCustomProps = New CopyIncidentArgs.SpiraData.SpiraMappings_CustomProps
            _spMappings.mapCustomProps.CustomProps = _spClient.CustomProperty_RetrieveProjectProperties(ARTIFACT_TYPE_ID_INCIDENT)
            ' For every incident custom property that has a mapping, the mapping is stored under
            ' the Mantis field name. For list properties, the value mappings are also stored under
            ' the Spira property ID. Properties without a mapping appear in neither dictionary.
            For Each custProp In _spMappings.mapCustomProps.CustomProps
                Dim cpDm As SpiraImportExport.RemoteDataMapping
                cpDm = _spClient.DataMapping_RetrieveCustomPropertyMapping(_spSyncID, ARTIFACT_TYPE_ID_INCIDENT, custProp.CustomPropertyId)
                If cpDm IsNot Nothing Then
                    ' The first property mapped to a given Mantis field name is kept. A later
                    ' property mapped to the same name is left out and only produces warning 1001.
                    If Not _spMappings.mapCustomProps.CustomPropsList.ContainsKey(cpDm.ExternalKey) Then
                        _spMappings.mapCustomProps.CustomPropsList.Add(cpDm.ExternalKey, cpDm)
                    Else
                        LogMessage(FUNC_NAME, "Duplicate ExternalKey value """ & cpDm.ExternalKey & """ specified.", EventLogEntryType.Warning, 1001)
                    End If

                    If custProp.CustomPropertyTypeId = CUSTOM_PROPERTY_TYPE_LIST Then
                        Dim cpValueMappings() As SpiraImportExport.RemoteDataMapping
                        cpValueMappings = _spClient.DataMapping_RetrieveCustomPropertyValueMappings(_spSyncID, ARTIFACT_TYPE_ID_INCIDENT, custProp.CustomPropertyId)
                        ' Keyed by Spira property ID, unlike CustomPropsList, so
                        ' mantisGenerateCustomField and spiraCopyIncidentfromMantis can go from a
                        ' property ID straight to its list of value mappings.
                        If Not _spMappings.mapCustomProps.CustomPropsValueList.ContainsKey(custProp.CustomPropertyId) Then
                            _spMappings.mapCustomProps.CustomPropsValueList.Add(custProp.CustomPropertyId, cpValueMappings)
                        Else
                            LogMessage(FUNC_NAME, "Duplicate ExternalKey value """ & cpDm.ExternalKey & """ specified.", EventLogEntryType.Warning, 1001)
                        End If
                    End If
                End If
            Next

            '"ENUM" -- Mantis versions here are per-Project.
            ' These values can change per increment. It may be necessary
            ' to refresh this list every time a new incident is transferred.
            _mnEnums.listReleases = _mnClient.mc_project_get_versions(_mnUser, _mnPass, _mnProjectID)

            ' If the user list cannot be read, the error is logged and an empty list is used. Name
            ' lookups through mantisFindUser then find nobody, and the project still syncs.
            Try
                _mnEnums.listUsers = _mnClient.mc_project_get_users(_mnUser, _mnPass, _mnProjectID, "0")
            Catch ex As Exception
                LogMessage(FUNC_NAME, "Error obtaining users:", ex, 1)
                _mnEnums.listUsers = New MantisSoapConnect.AccountData() {}
            End Try

            'This is somewhat of a hack. There is no way to label a new category
            ' that may be associated to an incident. However, since categories are
            ' hard-coded into the Issue_add() method, the version that we're using
            ' can't transfer categories from a particular project.
            _mnEnums.listCategories = _mnClient.mc_project_get_categories(_mnUser, _mnPass, _mnProjectID)

            Return loaddata_PostProject
        End Function
        ''' <summary>
        ''' Creates a new class to access data that is used
        '''     by spiraCopyIncidentfromMantis in order to transfer
        '''     an incident from Mantis to Spira.
        ''' </summary>
        ''' <param name="mantisUser">String Admin Login Name in Mantis</param>
        ''' <param name="mantisPass">String Admin Login Passowrd in Mantis</param>
        ''' <param name="mantisClient">Client instance of MantisSoapConnect</param>
        ''' <param name="spiraClient">Client instance of SpiraTest.ImportExport</param>
        Public Sub New(ByVal mantisUser As String, ByVal mantisPass As String, _
                       ByVal mantisClient As MantisSoapConnect.MantisConnect, _
                       ByVal spiraClient As SpiraImportExport.ImportExport, ByVal SyncID As Integer)
            'Variables that must be custom initialized
            _spMappings = New SpiraData
            ' Both holders must exist before loaddata_PreProject, called below, writes into them.
            _mnEnums = New MantisData

            'Assign from parameters.
            _mnUser = mantisUser
            _mnPass = mantisPass
            _mnClient = mantisClient
            _spClient = spiraClient
            _spSyncID = SyncID

            'Preload Data that does not require a project ID.
            loaddata_PreProject()

        End Sub

        ''' <summary>
        ''' Holds values on the SpiraTest side of the sync.
        ''' </summary>
        Public Class SpiraData
            ''' <summary>
            ''' Value mappings per incident field. Each entry links a Spira option ID (InternalId)
            ''' to a Mantis enumeration name (ExternalKey). GetIDFromExternalKey reads them on
            ''' import, and spiraGetExtKeyFromInternalID reads them on export.
            ''' </summary>
            Public mapSeverity() As SpiraImportExport.RemoteDataMapping
            Public mapPriority() As SpiraImportExport.RemoteDataMapping
            Public mapStatus() As SpiraImportExport.RemoteDataMapping
            Public mapType() As SpiraImportExport.RemoteDataMapping

            Public mapCustomProps As SpiraMappings_CustomProps
            ''' <summary>
            ''' CustomPropsList is keyed by Mantis field name and CustomPropsValueList by Spira
            ''' custom property ID. Both dictionaries are created with the holder, and
            ''' loaddata_PostProject replaces the holder for each project.
            ''' </summary>
            Public Class SpiraMappings_CustomProps
                Public CustomProps() As SpiraImportExport.RemoteCustomProperty
                Public CustomPropsList As New Dictionary(Of String, SpiraImportExport.RemoteDataMapping)
                Public CustomPropsValueList As New Dictionary(Of Integer, SpiraImportExport.RemoteDataMapping())
            End Class

            ''' <summary>
            ''' These arrays can be grown with ReDim Preserve during a run. The same instance is
            ''' shared by every later lookup in that project.
            ''' </summary>
            Public mapReleases() As SpiraImportExport.RemoteDataMapping
            Public mapUsers() As SpiraImportExport.RemoteDataMapping
            Public mapProjects() As SpiraImportExport.RemoteDataMapping
            Public mapIncident() As SpiraImportExport.RemoteDataMapping
            Public listReleases() As SpiraImportExport.RemoteRelease
        End Class

        ''' <summary>
        ''' Holds enumerated values on the Mantis side of the sync.
        ''' </summary>
        Public Class MantisData
            ''' <summary>
            ''' Enumerations are matched by name. mantisGetObjRefFromInternalID compares mapped
            ''' external keys with ObjectRef.name, and spiraCopyIncidentfromMantis reads .name from
            ''' an issue's values.
            ''' </summary>
            Public enuPriority() As MantisSoapConnect.ObjectRef
            Public enuSeverity() As MantisSoapConnect.ObjectRef
            Public enuStatus() As MantisSoapConnect.ObjectRef
            ''' <summary>
            ''' Category names for the current Mantis project. mantisCopyIncidentfromSpira falls
            ''' back to the first entry, and mantisCheckWarningIncidentStatus blocks an export whose
            ''' category is missing from this list.
            ''' </summary>
            Public listCategories() As String
            Public enuViewState() As MantisSoapConnect.ObjectRef

            Public listReleases() As MantisSoapConnect.ProjectVersionData
            Public listUsers() As MantisSoapConnect.AccountData
        End Class
    End Class

#End Region

#Region "Shared Fields and API Methods"
    ''' <summary>
    ''' Open call levels keyed 0, 1, 2 and so on by depth. The count sets the indentation, and the
    ''' Leaving branch removes keys from the top end.
    ''' </summary>
    Private Shared logLevelList As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Text of the open call chain, one line per open method. It is prefixed to every message so
    ''' each entry shows where it was written.
    ''' </summary>
    Private Shared logLevelString As String = ""
    ''' <summary>
    ''' Set from custom05 in Setup. While False, Information entries are dropped, but the call chain
    ''' is still tracked so indentation stays correct when tracing is switched on.
    ''' </summary>
    Private Shared _traceLogging As Boolean = False

    ''' <summary>
    ''' Allows us to log a begin an end/return/exit of a
    '''     called method, with some basic indentation schemes.
    ''' </summary>
    ''' <param name="inFunc">String FunctionName.</param>
    ''' <param name="inMsg">String function:<c>inMsg="Entering"</c> or <c>"Leaving"</c>, other
    '''    values are logged as messages.</param>
    ''' <param name="inType">Event type</param>
    ''' <param name="inEvent">Event ID#</param>
    Public Overloads Shared Sub LogMessage(ByVal inFunc As String, ByVal inMsg As String, _
        ByVal inType As EventLogEntryType, ByVal inEvent As Integer)
        ' A method entered while two levels are open gets ten spaces before its marker, five
        ' spaces per open level.
        Dim Indent As String = ""
        Select Case inMsg.Trim
            Case "Entering"
                Indent = Space(logLevelList.Count * 5) & "» [" & inFunc & "]"
                logLevelString = logLevelString & Indent & vbNewLine
                ' The key equals the count before the add, so the keys stay a gap-free run from
                ' zero that the Leaving branch can remove from the end.
                logLevelList.Add(logLevelList.Count, Indent)
                ' An Entering entry shows the whole open chain, this method included.
                inMsg = logLevelString
            Case "Leaving"
                ' The closing marker is indented one level less than the current count, which
                ' lines it up with its own Entering line.
                Indent = Space((logLevelList.Count - 1) * 5) & "« [" & inFunc & "]"
                inMsg = logLevelString & Indent & vbNewLine
                'Levels that called methods left open, having thrown before leaving, close with this one.
                Do
                    ' Each pass drops the deepest open level, and the loop ends once this method's
                    ' opening line is gone. Levels left open by callees that threw are removed on
                    ' the way.
                    logLevelList.Remove(logLevelList.Count - 1)
                    ' Trim drops the trailing line break, so LastIndexOf finds the break before
                    ' the last line, and keeping the text through that break removes exactly the
                    ' last line. On an empty chain the index is -1 and the result is empty.
                    logLevelString = logLevelString.Substring(0, logLevelString.Trim.LastIndexOf(vbLf) + 1)
                Loop While logLevelString.Contains("» [" & inFunc & "]" & vbNewLine)
            Case Else   'Falls under any condition not specified above.
                Indent = Space(logLevelList.Count * 5)
                ' Plain messages are indented to the current depth. Every CRLF inside the message
                ' gets the same indent, so multi-line reports stay aligned under the chain.
                inMsg = logLevelString & Indent & inMsg.Replace(vbCrLf, vbCrLf & Indent)
        End Select

        ' Information entries, which carry the Entering/Leaving trail and trace lines, are written
        ' only with trace logging on. Warnings, errors and audit entries are always written.
        If inType = EventLogEntryType.Information Then
            If _traceLogging Then
                _eventLog.WriteEntry(inMsg, inType, inEvent)
            End If
        Else
            _eventLog.WriteEntry(inMsg, inType, inEvent)
        End If
    End Sub
    ''' <summary>
    ''' Hides some of the complexity involved with nested errors.
    ''' </summary>
    ''' <param name="inFunc">String site that code throws exception under.</param>
    ''' <param name="msg">String Message to display.</param>
    ''' <param name="ex">Exception literal error.</param>
    ''' <param name="inEvent">Error number to report, for simplicity.</param>
    Public Overloads Shared Sub LogMessage(ByVal inFunc As String, _
                                           ByVal msg As String, _
                                           ByVal ex As Exception, ByVal inEvent As Integer)
        ' Collects the outer message and type, then each inner exception in turn, so nested
        ' service errors show every cause. Only the outermost stack trace is kept; it is read
        ' before ex is reassigned.
        Dim logContent As String = inFunc & vbNewLine & msg & vbNewLine & ex.Message & " [" & ex.GetType.ToString & "]"
        Dim logStack As String = ex.StackTrace
        While Not ex.InnerException Is Nothing
            logContent = logContent & vbNewLine & ex.InnerException.Message & " [" & ex.InnerException.GetType.ToString & "]"
            ex = ex.InnerException
        End While
        logContent = logContent & vbNewLine & vbNewLine & "Stack Trace:" & vbNewLine & logStack
        ' A failure to write the entry is swallowed, so reporting an error does not raise a second
        ' exception inside the calling catch block.
        Try
            _eventLog.WriteEntry(logContent, EventLogEntryType.Error, inEvent)
        Catch
        End Try
    End Sub
#End Region

#Region "Mantis Client Methods"
    ''' <summary>
    ''' Builds and configures the SOAP client without contacting the server. PreAuthenticate sends
    ''' the network credentials with the first request, and the cookie container carries cookies
    ''' between calls. The Mantis SOAP methods also take the login and password as arguments on each
    ''' call.
    ''' </summary>
    Private Function mantisGetClient(ByVal inUser As String, ByVal inPass As String, ByVal inURL As String) As MantisSoapConnect.MantisConnect
        Try
            mantisGetClient = New MantisSoapConnect.MantisConnect
            mantisGetClient.CookieContainer = New Net.CookieContainer
            mantisGetClient.PreAuthenticate = True
            mantisGetClient.Credentials = New Net.NetworkCredential(inUser, inPass)
            mantisGetClient.Url = inURL & MANTIS_DATASERVICE
        Catch ex As System.Exception
            ' Any configuration error is wrapped and the original kept as InnerException, which
            ' the nested-error overload of LogMessage then prints.
            Throw New Exception("Could not configure client. See innerException for details.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the version of the Mantis server to ensure
    '''     we have a compatible match.
    ''' </summary>
    ''' <param name="inClient">Client to Mantis server.</param>
    Private Sub mantisCheckVersion(ByVal inClient As MantisSoapConnect.MantisConnect)
        ' Used when the version call fails. It is below the required version, so the checks below
        ' then throw compErr and setup stops.
        Dim ver As String = "0.0.0"
        Try
            'This will only work if we are using 1.2.x branch.
            ver = inClient.mc_version
        Catch ex As Exception
            LogMessage("mantisCheckVersion", "Error getting mantis version. Cannot continue:", ex, 1)
        End Try

        ' Both versions become three integers compared major first, then minor, then build. For
        ' 1.1.7, major and minor equal the required 1 and 1, and the build 7 is below 8, so the
        ' check throws. 1.2.0 passes on the minor number, and 2.0.0 passes on the major.
        Dim VerReq As Integer() = GetVersionArray(MANTIS_REQVERSION)
        Dim verActual As Integer() = GetVersionArray(ver.Trim)
        ' Prepared in advance and thrown from every branch where the server version is lower than
        ' the required one.
        Dim compErr As New Exception("Mantis version " & ver & " is not supported. MantisDataSync requires Mantis to be on 1.1.8 or newer.")


        If verActual(0) > VerReq(0) Then
            'On major version > major version required, we are GOLDEN
        ElseIf verActual(0) = VerReq(0) Then
            If verActual(1) > VerReq(1) Then
                'On major version = major version required,
                ' and on minor version > minor version required,
                ' we are GOLDEN
            ElseIf verActual(1) = VerReq(1) Then
                If verActual(2) < VerReq(2) Then
                    Throw compErr
                End If
            Else
                Throw compErr
            End If
        Else
            Throw compErr
        End If

        'Mantis 1.2 and newer take the 1.2 branch's handling of notes.
        MVER_120 = verActual(0) > 1 OrElse (verActual(0) = 1 AndAlso verActual(1) >= 2)
    End Sub
    ''' <summary>
    ''' Generates a list of Mantis custom fields that are returned in
    '''     a SpiraIssue.
    ''' </summary>
    ''' <param name="SpiraIssue">RemoteIncident</param>
    ''' <returns>CustomFieldValueForIssueData[]</returns>
    Private Function mantisGenerateCustomFields(ByVal SpiraIssue As SpiraImportExport.RemoteIncident, _
                                                ByVal argsCustom As CopyIncidentArgs) As MantisSoapConnect.CustomFieldValueForIssueData()
        Const FUNC_NAME As String = "mantisGenerateCustomFields"
        LogMessage(FUNC_NAME, "Entering", EventLogEntryType.Information, 1)

        mantisGenerateCustomFields = Nothing
        ' Starts empty and grows by one slot for each custom property that has a value. An
        ' incident with only Text03 and List01 set yields two entries, in Text01 to Text10 order,
        ' then List01 to List10.
        Dim cCFNode(-1) As MantisSoapConnect.CustomFieldValueForIssueData

        ' A field is sent only when it has a value. Its slot can hold Nothing when
        ' mantisGenerateCustomField finds no mapping for that property in this project.
        If SpiraIssue.Text01 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text01) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_01", _
                                                                        SpiraIssue.Text01, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text02 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text02) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_02", _
                                                                        SpiraIssue.Text02, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text03 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text03) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_03", _
                                                                        SpiraIssue.Text03, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text04 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text04) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_04", _
                                                                        SpiraIssue.Text04, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text05 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text05) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_05", _
                                                                        SpiraIssue.Text05, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text06 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text06) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_06", _
                                                                        SpiraIssue.Text06, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text07 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text07) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_07", _
                                                                        SpiraIssue.Text07, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text08 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text08) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_08", _
                                                                        SpiraIssue.Text08, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text09 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text09) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_09", _
                                                                        SpiraIssue.Text09, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.Text10 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.Text10) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("TEXT_10", _
                                                                        SpiraIssue.Text10, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If

        ' List option IDs are passed on as text. mantisGenerateCustomField turns them back into a
        ' number with Val to find the matching Mantis value.
        If SpiraIssue.List01 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List01) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_01", _
                                                                        SpiraIssue.List01, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List02 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List02) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_02", _
                                                                        SpiraIssue.List02, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List03 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List03) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_03", _
                                                                        SpiraIssue.List03, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List04 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List04) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_04", _
                                                                        SpiraIssue.List04, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List05 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List05) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_05", _
                                                                        SpiraIssue.List05, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List06 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List06) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_06", _
                                                                        SpiraIssue.List06, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List07 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List07) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_07", _
                                                                        SpiraIssue.List07, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List08 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List08) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_08", _
                                                                        SpiraIssue.List08, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List09 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List09) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_09", _
                                                                        SpiraIssue.List09, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If
        If SpiraIssue.List10 IsNot Nothing Then
            If Not String.IsNullOrEmpty(SpiraIssue.List10) Then
                ReDim Preserve cCFNode(cCFNode.Length)
                cCFNode(cCFNode.Length - 1) = mantisGenerateCustomField("LIST_10", _
                                                                        SpiraIssue.List10, _
                                                                        argsCustom.spiraMappings.mapCustomProps, _
                                                                        argsCustom.spiraProjectID)
            End If
        End If

        ' The array is returned even when it is empty, so the issue always carries a custom field
        ' list.
        mantisGenerateCustomFields = cCFNode
        LogMessage(FUNC_NAME, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Generates a Mantis custom field node, given mapping information
    '''     relative to the one provided in custMappings.
    ''' </summary>
    ''' <param name="fieldName">String Mantis field name</param>
    ''' <param name="fieldValue">String Mantis field value</param>
    ''' <param name="custMappings">SpiraData.SpiraMappings_CustomProps</param>
    ''' <param name="projectID">Integer project ID in Spira</param>
    ''' <returns>MantisSoapConnect.CustomFieldValueForIssueData</returns>
    Private Function mantisGenerateCustomField(ByVal fieldName As String, _
                                               ByVal fieldValue As String, _
                                               ByVal custMappings As CopyIncidentArgs.SpiraData.SpiraMappings_CustomProps, _
                                               ByVal projectID As Integer) As MantisSoapConnect.CustomFieldValueForIssueData
        Const FUNC_NAME As String = "mantisGenerateCustomField"
        LogMessage(FUNC_NAME, "Entering", EventLogEntryType.Information, 1)
        mantisGenerateCustomField = Nothing

        ' Finds the Spira definition with this slot name in the current project, then the mapping
        ' whose InternalId is that property's ID; the mapping's ExternalKey becomes the Mantis
        ' field name. When several entries match, the last one written wins. With no match the
        ' result stays Nothing.
        For Each customProp In custMappings.CustomProps
            If customProp.CustomPropertyName = fieldName Then
                If customProp.ProjectId = projectID Then
                    Dim customPropValueList() As SpiraImportExport.RemoteDataMapping
                    Dim value As SpiraImportExport.RemoteDataMapping
                    For Each mapping In custMappings.CustomPropsList
                        If mapping.Value.InternalId = customProp.CustomPropertyId Then
                            mantisGenerateCustomField = New MantisSoapConnect.CustomFieldValueForIssueData
                            mantisGenerateCustomField.field = New MantisSoapConnect.ObjectRef
                            ' Text values go across unchanged. The field is identified by name
                            ' only, and its id is left empty.
                            If customProp.CustomPropertyTypeId = CUSTOM_PROPERTY_TYPE_TEXT Then
                                mantisGenerateCustomField.value = fieldValue
                                mantisGenerateCustomField.field.name = mapping.Value.ExternalKey
                                mantisGenerateCustomField.field.id = ""
                            Else   'List
                                ' This value list was stored under the same property ID in
                                ' loaddata_PostProject when its mapping was read, so the key is
                                ' present here.
                                customPropValueList = custMappings.CustomPropsValueList(customProp.CustomPropertyId)

                                For Each value In customPropValueList
                                    ' Val turns the incoming text into a number. For example, "12"
                                    ' matches the value mapping with InternalId 12, and that
                                    ' mapping's ExternalKey is sent. When no option matches, value
                                    ' stays unset.
                                    If value.InternalId = Val(fieldValue) Then
                                        mantisGenerateCustomField.value = value.ExternalKey
                                    End If
                                Next
                                mantisGenerateCustomField.field.name = mapping.Value.ExternalKey
                                mantisGenerateCustomField.field.id = ""
                            End If
                        End If
                    Next
                End If
            End If
        Next

        LogMessage(FUNC_NAME, "Leaving", EventLogEntryType.Information, 1)
    End Function

    '"ENUM" - parameters
    ''' <summary>
    ''' Returns an ObjectRef that match on both/either
    '''     InternalID and ProjectID.
    ''' </summary>
    ''' <param name="internalID">Nullable integer InternalID value stored on SPIRA</param>
    ''' <param name="DataMappings">RemoteDataMapping[]</param>
    ''' <param name="inProjectID">Integer Project ID in SPIRA</param>
    ''' <param name="MantisObjs">MantisSoapConnect.ObjectRef[] Mantis object reference number</param>
    ''' <returns>ObjectRef</returns>
    Private Function mantisGetObjRefFromInternalID(ByVal internalID As Nullable(Of Integer), _
                                                   ByVal DataMappings() As SpiraImportExport.RemoteDataMapping, _
                                                   ByVal inProjectID As Integer, _
                                                   ByVal MantisObjs() As MantisSoapConnect.ObjectRef) As MantisSoapConnect.ObjectRef
        Const FName As String = "mantisGetObjRefFromInternalID"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        mantisGetObjRefFromInternalID = Nothing

        ' Translates the Spira option ID to a Mantis name through the value mappings, then picks
        ' the enumeration entry with that name. The last match wins.
        Dim extName As String = spiraGetExtKeyFromInternalID(internalID, DataMappings, inProjectID)
        For Each item In MantisObjs
            If item.name = extName Then
                mantisGetObjRefFromInternalID = item
            End If
        Next

        ' With no mapping or no matching entry, an ObjectRef with empty name and id is returned
        ' instead of Nothing, so the issue field is always filled.
        If mantisGetObjRefFromInternalID Is Nothing Then
            mantisGetObjRefFromInternalID = New MantisSoapConnect.ObjectRef
            mantisGetObjRefFromInternalID.name = ""
            mantisGetObjRefFromInternalID.id = ""
        End If

        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns an ObjectRef presuming permanent id and name paris.
    ''' </summary>
    ''' <param name="internalName">String Internal Name Value</param>
    ''' <param name="MantisObjs">MantisSoapConnect.ObjectRef[]</param>
    ''' <returns>ObjectRef</returns>
    Private Function mantisGetObjRefFromInternalID(ByVal internalName As String, _
                                                   ByVal MantisObjs() As MantisSoapConnect.ObjectRef) As MantisSoapConnect.ObjectRef

        Const FName As String = "mantisGetObjRefFromInternalID"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        mantisGetObjRefFromInternalID = Nothing

        ' Matches on the name alone, for entries whose names are fixed.
        ' mantisCopyIncidentfromSpira passes "public" for the view state, and an empty list to get
        ' a blank reference.
        For Each item In MantisObjs
            If item.name = internalName Then
                mantisGetObjRefFromInternalID = item
            End If
        Next

        If mantisGetObjRefFromInternalID Is Nothing Then
            mantisGetObjRefFromInternalID = New MantisSoapConnect.ObjectRef
            mantisGetObjRefFromInternalID.name = ""
            mantisGetObjRefFromInternalID.id = ""
        End If

        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns a Mantis version number for a given version.
    ''' </summary>
    ''' <param name="internalID">Nullable InternalID value stored on SPIRA</param>
    ''' <returns>String Mantis version name</returns>
    Private Function mantisGetVersionFromInternalID(ByVal internalID As Nullable(Of Integer), ByRef xferArgs As CopyIncidentArgs) As String
        Const FName As String = "mantisGetVersionFromInternalID"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        ' Nothing is returned when the incident has no release, or when the release is mapped but
        ' its Mantis version ID is missing from the loaded list.
        mantisGetVersionFromInternalID = Nothing

        If internalID IsNot Nothing Then
            Dim extKey As String = spiraGetExtKeyFromInternalID(internalID, xferArgs.spiraMappings.mapReleases, xferArgs.spiraProjectID)
            ' No Mantis version is linked to this release yet. One is created in Mantis from the
            ' Spira release data, and a mapping is saved back in Spira.
            If String.IsNullOrEmpty(extKey) Then

                'Build sample spiraRelease for lookup.
                Dim spiraRelease As New SpiraImportExport.RemoteRelease

                ' The last entry with this ID wins. An ID not found in the list leaves the empty
                ' release created above.
                For Each item In xferArgs.spiraMappings.listReleases
                    If item.ReleaseId = internalID Then
                        spiraRelease = item
                    End If
                Next

                Dim pVer As New MantisSoapConnect.ProjectVersionData
                With pVer
                    .id = "0"
                    ' The Mantis project ID comes from the project mappings. Passing Nothing as
                    ' the project lets any mapping for this Spira project ID match.
                    .project_id = spiraGetExtKeyFromInternalID(xferArgs.spiraProjectID, xferArgs.spiraMappings.mapProjects, Nothing)
                    .released = True
                    .releasedSpecified = True
                    .date_order = spiraRelease.EndDate
                    .date_orderSpecified = True
                    ' For example, release "Beta" with version number "2.0" becomes "Beta (2.0)
                    ' [Imported]" in Mantis, and this name is returned for the issue field.
                    .name = spiraRelease.Name & " (" & spiraRelease.VersionNumber & ")" & " [Imported]"
                    If spiraRelease.Description Is Nothing Then
                        .description = .name
                    Else
                        ' The Spira description is HTML, so it is flattened to plain text before
                        ' it is sent. Without a description, the generated name is used instead.
                        .description = HTMLRenderAsPlainText(spiraRelease.Description)
                    End If
                End With
                Try
                    ' mc_project_version_add returns the new Mantis version ID. That ID becomes
                    ' the ExternalKey of the release mapping saved in Spira.
                    Dim NewExtKey As String = _mantisClient.mc_project_version_add(_mantisLoginUser, _mantisLoginPass, pVer)

                    Dim NewDM As New SpiraImportExport.RemoteDataMapping
                    With NewDM
                        .ExternalKey = NewExtKey
                        .InternalId = internalID
                        .ProjectId = xferArgs.spiraProjectID
                    End With
                    _spiraClient.DataMapping_AddArtifactMappings(_spiraDataSyncID, ARTIFACT_TYPE_ID_RELEASE, {NewDM})

                    'Add to list of versions -- to be now looked up.
                    ReDim Preserve xferArgs.spiraMappings.mapReleases(xferArgs.spiraMappings.mapReleases.Length)
                    xferArgs.spiraMappings.mapReleases(xferArgs.spiraMappings.mapReleases.Length - 1) = NewDM
                    ' pVer.id is set before storing, so the version kept in memory carries its new
                    ' ID. Both in-memory lists are extended, so later issues using this release in
                    ' the same run find the mapping and the name without another service call.
                    pVer.id = NewExtKey
                    ReDim Preserve xferArgs.mantisEnums.listReleases(xferArgs.mantisEnums.listReleases.Length)
                    xferArgs.mantisEnums.listReleases(xferArgs.mantisEnums.listReleases.Length - 1) = pVer
                Catch ex As Exception
                    ' If any step fails, the error is logged and the generated name is still
                    ' returned.
                    LogMessage(FName, "Error creating release in Mantis:", ex, 1)
                End Try
                mantisGetVersionFromInternalID = pVer.name
            Else
                ' The mapped external key is a Mantis version ID, so it is compared with id, and
                ' the matching version's name is returned.
                For Each item In xferArgs.mantisEnums.listReleases
                    If item.id = extKey Then
                        mantisGetVersionFromInternalID = item.name
                    End If
                Next
            End If
        End If

        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns the major, minor and build numbers from a version string.
    ''' </summary>
    ''' <param name="inVerString">String version string</param>
    ''' <returns>Integer() version number</returns>
    Private Function GetVersionArray(ByVal inVerString As String) As Integer()
        Const FuncName As String = "GetVersionArray"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' Expects at least three dot-separated parts; a shorter string such as "1.2" makes the
        ' index reads below throw. Val reads only the leading digits of each part, so "0rc1" gives
        ' 0 and an empty part gives 0.
        Dim verNumbers() As String = inVerString.Split(".")
        Dim verInt(2) As Integer
        verInt(0) = Val(verNumbers(0))
        verInt(1) = Val(verNumbers(1))
        verInt(2) = Val(verNumbers(2))

        GetVersionArray = verInt
        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns the List Value for a given list Id within
    '''     the mappings by searching for the option ID and returning
    '''     the external value.
    ''' </summary>
    ''' <param name="inID">String number that is the InternalID value on Spira</param>
    ''' <param name="inDataList">SpiraImportExport.RemoteDataMapping[]</param>
    ''' <returns>Sring Spira list value [enum]</returns>
    Private Function GetListValueFromID(ByVal inID As Integer, _
                                        ByVal inDataList() As SpiraImportExport.RemoteDataMapping) As String
        Const FName As String = "GetListValueFromID"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        GetListValueFromID = Nothing

        ' Scans the whole list. The last mapping with this internal ID wins, and Nothing is
        ' returned when none matches.
        For Each item In inDataList
            If item.InternalId = inID Then
                GetListValueFromID = item.ExternalKey
            End If
        Next

        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)

    End Function
    ''' <summary>
    ''' Allows a list of Mantis values to obtain the ID of a given list item.
    '''     Does not consider a project.
    ''' </summary>
    ''' <param name="inValue">String Internal Enumerated Value (Mantis)</param>
    ''' <param name="inDataList">SpiraImportExport.RemoteDataMapping[]</param>
    ''' <returns>Integer optionID (Spira)</returns>
    Private Function GetListIDFromValue(ByVal inValue As String, ByVal inDataList() As SpiraImportExport.RemoteDataMapping) As Nullable(Of Integer)
        Const FName As String = "GetListIDFromValue"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        GetListIDFromValue = Nothing

        ' Compares the Mantis value with ExternalKey and ignores projects. The last match wins.
        ' Nothing means no mapping, which spiraSetCustomProperty treats as a failure.
        For Each dataMap In inDataList
            If dataMap.ExternalKey = inValue Then
                GetListIDFromValue = dataMap.InternalId
            End If
        Next

        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Generates a list of unmapped fields in a log file
    ''' </summary>
    ''' <param name="inFields">FieldsNoMapping</param>
    ''' <returns>String List of mappings in a loggable format.</returns>
    Private Function GenerateLogFromFields(ByVal inFields As FieldsNoMapping) As String
        Const FName As String = "GenerateLogFromFields"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        GenerateLogFromFields = ""

        ' SortedList orders the lines alphabetically, using the text as the key. FieldsNoMapping
        ' never holds two tags that are equal after trimming, so Add never meets a duplicate key.
        Dim sortedLines As New SortedList(Of String, String)
        If inFields.HasEntries Then
            For Each item In inFields.FieldList
                sortedLines.Add("- Field '" & item.Field & "' with value '" & item.Value & "' has no mapping.", Nothing)
            Next
        End If
        ' With no entries the result stays empty, and Execute then writes its report as a success
        ' audit instead of a warning or error.
        For Each item In sortedLines
            GenerateLogFromFields = GenerateLogFromFields & item.Key & vbNewLine
        Next

        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Converts plain text into HTML.
    ''' </summary>
    ''' <param name="inString">String input plain text.</param>
    ''' <returns>String html mark-up.</returns>
    Private Function ConvertPlainToHTML(ByVal inString As String) As String
        If _ConvertCRLFtoBRTag Then
            ' CRLF is replaced before lone CR and LF. In the other order, one CRLF pair would turn
            ' into two <br> tags.
            Dim DataValue As String = inString.Replace(vbCrLf, "<br>")
            DataValue = DataValue.Replace(vbCr, "<br>")
            DataValue = DataValue.Replace(vbLf, "<br>")
            ' A tab becomes a space plus four non-breaking spaces, so the indentation survives
            ' HTML's collapsing of whitespace.
            DataValue = DataValue.Replace(vbTab, " &nbsp;&nbsp;&nbsp;&nbsp;")
            ' Each pass turns a pair of spaces into a space and a non-breaking space. "a   b" with
            ' three spaces becomes "a &nbsp; b", which has no double space left, so the loop ends
            ' after one pass.
            Do While DataValue.Contains("  ")
                DataValue = DataValue.Replace("  ", " &nbsp;")
            Loop
            Return DataValue
        Else
            ' With custom02 off, the text is returned unchanged, line breaks included.
            Return inString
        End If
    End Function
    ''' <summary>
    ''' Renders HTML text as plain text.
    ''' </summary>
    ''' <param name="source">String html input text.</param>
    ''' <returns>String plain text value.</returns>
    Private Function HTMLRenderAsPlainText(ByVal source As String) As String
        ' Removes namespaced element pairs with a one-letter prefix o, v, w, x or p, together with
        ' their content, before any other step.
        source = System.Text.RegularExpressions.Regex.Replace(source, "<([ovwxp]:\w+)>.*</([ovwxp]:\w+)>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)  '//Office Tags
        ' Line breaks in HTML source carry no meaning, so they become spaces. Line structure is
        ' rebuilt later from the br, li, div, tr and p tags.
        source = source.Replace(vbLf, " ").Replace(vbCr, " ")                                               '//New lines
        source = source.Replace(vbTab, "")                                                                  '//Spaces?

        ' Runs of spaces collapse to a single space, as a browser would display them.
        source = System.Text.RegularExpressions.Regex.Replace(source, "( )+", " ")                          '//Spaces?

        ' Variants of the opening and closing head tags are normalised first, for example "< HEAD
        ' lang=x>" to "<head>", so one plain pattern can then remove the block. Script and style
        ' get the same three steps.
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*head([^>])*>", "<head>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)                     '//HEAD
        source = System.Text.RegularExpressions.Regex.Replace(source, "(<( )*(/)( )*head( )*>)", "</head>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)         '//HEAD
        ' Because line breaks were removed earlier, .* can reach across the whole text. Being
        ' greedy, it removes everything from the first opening tag to the last closing tag.
        source = System.Text.RegularExpressions.Regex.Replace(source, "(<head>).*(</head>)", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)               '//HEAD

        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*script([^>])*>", "<script>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)            '//Script
        source = System.Text.RegularExpressions.Regex.Replace(source, "(<( )*(/)( )*script( )*>)", "</script>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)    '//Script
        source = System.Text.RegularExpressions.Regex.Replace(source, "(<script>).*(</script>)", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)          '//Script

        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*style([^>])*>", "<style>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)            '//Style
        source = System.Text.RegularExpressions.Regex.Replace(source, "(<( )*(/)( )*style( )*>)", "</style>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)    '//Style
        source = System.Text.RegularExpressions.Regex.Replace(source, "(<style>).*(</style>)", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)          '//Style

        ' Table cells become tabs, br and li one line break, and div, tr and p a blank line. The p
        ' pattern also matches other tags that start with p, such as <pre>.
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*td([^>])*>", vbTab, System.Text.RegularExpressions.RegexOptions.IgnoreCase)                   '//TD
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*br( )*>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)                       '//BR
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*li( )*>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)                       '//LI
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*div([^>])*>", vbCrLf + vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)            '//DIV
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*tr([^>])*>", vbCrLf + vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)            '//TR
        source = System.Text.RegularExpressions.Regex.Replace(source, "<( )*p([^>])*>", vbCrLf + vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)            '//P

        ' Any tag still left is dropped, keeping only the text between tags.
        source = System.Text.RegularExpressions.Regex.Replace(source, "<[^>]*>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)                               '//Remove remaining tags

        ' Entities are decoded only after the tags are gone, so an escaped &lt;b&gt; in the text
        ' survives as a literal <b> instead of being stripped as a tag.
        source = System.Text.RegularExpressions.Regex.Replace(source, "&nbsp;", " ", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&bull;", " * ", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&lsaquo;", "<", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&rsaquo;", ">", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&trade;", "(tm)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&frasl;", "/", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&lt;", "<", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&gt;", ">", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&copy;", "(c)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "&reg;", "(r)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        ' Any other entity whose name has two to six characters is deleted, for example &hellip;
        ' or &amp;.
        source = System.Text.RegularExpressions.Regex.Replace(source, "&(.{2,6});", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        ' These steps drop spaces or tabs left between line-break and tab characters by the tag
        ' replacements above, so empty rows and cells do not leave stray blanks.
        source = System.Text.RegularExpressions.Regex.Replace(source, "(\r)( )+(\r)", vbCrLf + vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)             '//TR
        source = System.Text.RegularExpressions.Regex.Replace(source, "(\t)( )+(\t)", vbTab + vbTab, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "(\t)( )+(\r)", vbTab + vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        source = System.Text.RegularExpressions.Regex.Replace(source, "(\r)( )+(\t)", vbCrLf + vbTab, System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        source = System.Text.RegularExpressions.Regex.Replace(source, "(\r)(\t)+(\r)", vbCrLf + vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)         '//TR
        source = System.Text.RegularExpressions.Regex.Replace(source, "(\r)(\t)+", vbCrLf + vbTab, System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        Return source
    End Function
#End Region

#Region "Mantis to Spira Transfer"
    ''' <summary>
    ''' Transfers incidents from Mantis to SPIRA, provided
    '''     that they have <c>lastsyncdate</c> more recent than the
    '''     most recent incident.
    ''' </summary>
    ''' <param name="lastSyncDate">Date/Time last sync</param>
    ''' <param name="serverDateTime">Date/Time of server (now)</param>
    ''' <returns>Service return type.</returns>
    Public Function Execute(ByVal lastSyncDate As System.Nullable(Of Date), ByVal serverDateTime As Date) As PlugInInterfaces.ServiceReturnType Implements PlugInInterfaces.IServicePlugIn.Execute
        Const FUNC_NAME As String = "Execute"
        LogMessage(FUNC_NAME, "Entering", EventLogEntryType.Information, 1)

        Try
            ' The status only gets worse during a run. Warnings lower OK to ConfigurationError,
            ' data errors set DataError, and nothing raises it back.
            Execute = ServiceReturnType.OK  'Execute is gold unless issues occur.

            'Setup default dates if they are not present.
            If lastSyncDate Is Nothing Then
                ' Without a previous sync, an early fixed date is used, so the time filters below
                ' let every issue and incident through.
                lastSyncDate = New Date(1900, 1, 1)
            End If

            'Generate mantis client.
            _mantisClient = mantisGetClient(_mantisLoginUser, _mantisLoginPass, _mantisURL)

            'Generate a Spira client instance.
            _spiraClient = spiraGetClient(_spiraLoginUser, _spiraLoginPass, _spiraURL)

            'Load the mappings and lists used by both directions.
            Dim transferArgs As New CopyIncidentArgs(_mantisLoginUser, _mantisLoginPass, _mantisClient, _spiraClient, _spiraDataSyncID)

            ' Each project mapping pairs a Spira project ID (InternalId) with a Mantis project ID
            ' (ExternalKey). A project whose Spira connection is refused in setProjectIDs is
            ' skipped without a log entry.
            For Each projectMapping In transferArgs.spiraMappings.mapProjects
                If transferArgs.setProjectIDs(projectMapping.InternalId, projectMapping.ExternalKey) Then

                    ' The Mantis login must find the mapped project among its accessible projects.
                    ' If that list cannot be read, access is assumed and the sync goes ahead.
                    Dim accessGranted As Boolean = False
                    Dim tokens As String = "TRACE: User has access to project tokens: "
                    Try
                        ' One service call per project returns the accessible projects. IDs are
                        ' compared after trimming, and each one is added to the trace text.
                        Dim projectList() As MantisSoapConnect.ProjectData = _mantisClient.mc_projects_get_user_accessible(_mantisLoginUser, _mantisLoginPass)
                        For Each access In projectList
                            If access.id.Trim = projectMapping.ExternalKey.Trim Then
                                accessGranted = True
                            End If
                            tokens = tokens & "'" & access.id.Trim & "'; "
                        Next
                    Catch ex As Exception
                        LogMessage(FUNC_NAME, "Error obtaining user-list from Mantis. Assuming user has access:", ex, 1)
                        accessGranted = True
                    End Try
                    ' The list of visible project IDs is written only with trace logging on,
                    ' because it is an Information entry.
                    LogMessage(FUNC_NAME, tokens.Trim, EventLogEntryType.Information, 0)

                    If accessGranted Then

                        'Transfer NEW incidents.
                        Dim warningReport As New FieldsNoMapping
                        ' Warnings and errors are gathered per project and direction. Both
                        ' collectors are replaced before the export section starts.
                        Dim errorReport As New FieldsNoMapping
                        Dim Log_ReportMessage As String

                        'New incidents in Spira are read before the import from Mantis.
                        Dim spiraIssues() As SpiraImportExport.RemoteIncident                   'Array of issues returned.
                        ' Read before the import so the array cannot hold incidents that this run
                        ' creates from Mantis issues; otherwise they could be sent straight back.
                        ' The offset moves the last sync time into the other server's clock.
                        spiraIssues = _spiraClient.Incident_RetrieveNew(lastSyncDate.Value.AddHours(_timeOffsetHours))

                        'IMPORT from Mantis
                        Dim mantisIssues() As MantisSoapConnect.IssueData                   'Array of issues returned.
                        Dim Log_SuccessNew As Integer = 0                                   'Number of incidents that were imported successfully
                        Dim Log_SuccessUpd As Integer = 0                                   'Number of incidents that were updated successfully
                        Dim Log_SuccessOUT As Integer = 0                                   'Number of incidents that were exported successfully.
                        Dim Log_ItemError As Integer = 0                                    'Number of individual incidents that had import errors
                        ' Counters are per project and continue across both directions.
                        ' Log_SectionError counts failed creates and gives the export report's
                        ' error figure. Log_ItemError counts failed updates and SOAP faults and
                        ' gives the import report's error figure.
                        Dim Log_SectionError As Integer = 0                                 'Number of times the import process threw overarching errors.
                        Dim pageNum As Integer = 1                                          'Mantis lacks syncing so we needue to pull by page.

                        ' Pages are fetched one after another until an empty batch comes back.
                        ' From the second page on, the previous batch is passed so
                        ' mantisRetreiveIssues can return an empty batch when a page repeats the
                        ' last one.
                        mantisIssues = mantisRetreiveIssues(pageNum, projectMapping.ExternalKey, Nothing)

                        While mantisIssues.Length > 0
                            For Each item In mantisIssues
                                Dim Log_ExtraData As String = ""

                                'If dataMap is less than 1 [New Incident]
                                If GetIDFromExternalKey(item.id, transferArgs.spiraMappings.mapIncident, projectMapping.InternalId, -1) < 1 Then
                                    ' The lookup falls back to -1 when the Mantis issue has no
                                    ' incident mapping in this project, which selects this create
                                    ' path. An issue mapped to, say, incident 57 takes the update
                                    ' path below instead.
                                    Dim newIncident As New SpiraImportExport.RemoteIncident

                                    'Copy the incidents and check for warnings.
                                    spiraCopyIncidentfromMantis(item, transferArgs, newIncident, Log_ExtraData)
                                    ' Unmapped status, priority, severity or user values of the
                                    ' new incident are reported as warnings but do not stop the
                                    ' create.
                                    Dim transferWarnings() As FieldsNoMapping.FieldTag = spiraCheckWarningIncidentStatus(newIncident, item)
                                    warningReport.AddItems(transferWarnings)

                                    'Begin transfer of copied incident.
                                    Dim iNew As SpiraImportExport.RemoteIncident = Nothing
                                    Try
                                        ' If the create fails, the error is logged and iNew stays
                                        ' Nothing, so no mapping, notes or transfer resolution are
                                        ' written for this issue.
                                        iNew = _spiraClient.Incident_Create(newIncident)
                                        Log_SuccessNew = Log_SuccessNew + 1

                                    Catch ex As Exception
                                        Log_ExtraData = Log_ExtraData & " - Error transferring Issue:"
                                        LogMessage(FUNC_NAME, Log_ExtraData, ex, 1)
                                        Log_SectionError = Log_SectionError + 1
                                    End Try

                                    'If non nothing (no error encountered)
                                    If Not iNew Is Nothing Then
                                        'Attempt to transfer notes.
                                        Dim newDm As New SpiraImportExport.RemoteDataMapping
                                        With newDm
                                            .ExternalKey = item.id
                                            .InternalId = iNew.IncidentId
                                            .ProjectId = projectMapping.InternalId
                                        End With
                                        ' The mapping is saved in Spira as soon as the incident
                                        ' exists, so later runs send this Mantis issue down the
                                        ' update path.
                                        _spiraClient.DataMapping_AddArtifactMappings(_spiraDataSyncID, ARTIFACT_TYPE_ID_INCIDENT, {newDm})

                                        ' No Spira resolutions exist yet, so an empty array is
                                        ' passed for the duplicate check. The result is Nothing
                                        ' when the issue has no notes to copy.
                                        Dim Resolutions() As SpiraImportExport.RemoteIncidentResolution = spiraCopyIncidentNotesfromMantis(item.notes, New SpiraImportExport.RemoteIncidentResolution() {}, transferArgs, iNew.IncidentId)
                                        If _CreateResolutionOfTransfer Then

                                            'Add successful transfer note.
                                            Dim iRes As New SpiraImportExport.RemoteIncidentResolution()
                                            iRes.CreationDate = Now
                                            Dim ActingUser As New MantisSoapConnect.AccountData

                                            ActingUser.name = _spiraLoginUser
                                            ' The Spira login name is looked up as if it were a
                                            ' Mantis user name in the user mappings. It falls back
                                            ' to auto-mapping and then to the default user.
                                            iRes.CreatorId = GetUserIDFromExternalKey(ActingUser, transferArgs.spiraMappings.mapUsers, projectMapping.InternalId, _spiraClient)
                                            iRes.IncidentId = iNew.IncidentId
                                            ' The resolution text carries a link back to the
                                            ' Mantis issue page built from the Mantis base URL and
                                            ' MANTIS_ISSUEVIEW.
                                            iRes.Resolution = "Incident #" & iNew.IncidentId & " imported from Mantis issue #" & "<a target='_blank' href='" & _mantisURL & MANTIS_ISSUEVIEW.Replace("%id%", item.id) & "'>" & item.id & "</a>."

                                            'This is hackish for a purpose. Simply add on to the
                                            ' number of available resolutions, which can be 0, and has not
                                            ' had the message inserted. By pushing the newly copied resolutions
                                            ' forward (down the array), we always get our comment to the top.
                                            If Resolutions IsNot Nothing Then
                                                ' The array grows by one and the transfer note fills
                                                ' the last slot. With two copied notes it lands at
                                                ' index 2; with none, a one-slot array holds it at
                                                ' index 0.
                                                ReDim Preserve Resolutions(Resolutions.Length)
                                            Else
                                                ReDim Preserve Resolutions(0)
                                            End If
                                            Resolutions(Resolutions.Length - 1) = iRes
                                        End If
                                        ' Nothing is sent when the issue had no notes and custom01
                                        ' is off.
                                        If Resolutions IsNot Nothing Then
                                            _spiraClient.Incident_AddResolutions(Resolutions)
                                        End If
                                    End If

                                Else
                                    'Update existing incident.
                                    If item.last_updated > lastSyncDate.Value.AddHours(_timeOffsetHours) Then
                                        ' A mapped issue is updated only when Mantis changed it
                                        ' after the offset last-sync time; older issues are left
                                        ' alone. This trace line uses an empty function name.
                                        LogMessage("", "Issue ID#" & item.id & " updated since last run.", EventLogEntryType.Information, 1)

                                        ' Nothing is the fallback here, so the incident ID must
                                        ' come from a mapping. The test above already found one
                                        ' for this issue.
                                        Dim remIncident As SpiraImportExport.RemoteIncident = _spiraClient.Incident_RetrieveById(GetIDFromExternalKey(item.id, transferArgs.spiraMappings.mapIncident, projectMapping.InternalId, Nothing))

                                        If Not remIncident Is Nothing Then

                                            'Copy the incidents and check for warnings.
                                            spiraCopyIncidentfromMantis(item, transferArgs, remIncident, Log_ExtraData, True)
                                            ' Unmapped status, priority and severity keep the
                                            ' values already in Spira through the previous-value
                                            ' fallback of GetIDFromExternalKey. Warnings here flag
                                            ' only values that are still -1, and users below 1.
                                            Dim transferWarnings() As FieldsNoMapping.FieldTag = spiraCheckWarningIncidentStatus(remIncident, item)
                                            warningReport.AddItems(transferWarnings)

                                            Try
                                                _spiraClient.Incident_Update(remIncident)
                                                Log_SuccessUpd = Log_SuccessUpd + 1

                                            Catch ex As Exception
                                                ' A failed update marks the whole run as a data
                                                ' error, but the notes of this issue and the
                                                ' remaining issues are still processed.
                                                Execute = ServiceReturnType.DataError
                                                Log_ExtraData = Log_ExtraData & " - Error updating issue."
                                                Log_ItemError = Log_ItemError + 1
                                            End Try

                                            ' Existing resolutions are read so
                                            ' spiraCopyIncidentNotesfromMantis can skip notes
                                            ' already copied. New notes are added even when the
                                            ' update above failed.
                                            Dim oldRes() As SpiraImportExport.RemoteIncidentResolution = _spiraClient.Incident_RetrieveResolutions(remIncident.IncidentId)

                                            'Transfer comments to note.
                                            Dim Resolutions() As SpiraImportExport.RemoteIncidentResolution = spiraCopyIncidentNotesfromMantis(item.notes, oldRes, transferArgs, remIncident.IncidentId)
                                            If Resolutions IsNot Nothing Then
                                                If Resolutions.Length > 0 Then
                                                    _spiraClient.Incident_AddResolutions(Resolutions)
                                                End If
                                            End If
                                        End If

                                    End If
                                End If
                            Next

                            'Run call again.
                            pageNum = pageNum + 1
                            ' The page number can have advanced further inside
                            ' mantisRetreiveIssues, because pages that failed to load are skipped
                            ' there.
                            mantisIssues = mantisRetreiveIssues(pageNum, projectMapping.ExternalKey, mantisIssues)
                        End While

                        'Finally report errors
                        Log_ReportMessage = "Syncronization from Mantis to Spira complete. %numnew% new issues, %numupd% updated issues, %numerr% issues with errors."
                        ' The import report fills its placeholders with the created, updated and
                        ' item-error counts.
                        Log_ReportMessage = Log_ReportMessage.Replace("%numnew%", Log_SuccessNew.ToString)
                        Log_ReportMessage = Log_ReportMessage.Replace("%numupd%", Log_SuccessUpd.ToString)
                        Log_ReportMessage = Log_ReportMessage.Replace("%numerr%", Log_ItemError.ToString)

                        Dim WrnMsg As String
                        Dim evtType As EventLogEntryType = EventLogEntryType.SuccessAudit
                        ' Any warning turns the entry into a Warning and lowers an OK result to
                        ' ConfigurationError, so unmapped values surface as a configuration
                        ' problem.
                        WrnMsg = GenerateLogFromFields(warningReport)
                        If WrnMsg <> "" Then
                            evtType = EventLogEntryType.Warning
                            Log_ReportMessage = Log_ReportMessage & vbNewLine & "Syncronization warnings:" & vbNewLine & WrnMsg
                            If Execute = ServiceReturnType.OK Then
                                Execute = ServiceReturnType.ConfigurationError
                            End If
                        End If
                        LogMessage(FUNC_NAME, Log_ReportMessage, evtType, 1000)

                        'TRANSFER SPIRA TO MANTIS
                        warningReport = New FieldsNoMapping
                        ' Fresh collectors, so the export report lists only problems found while
                        ' exporting.
                        errorReport = New FieldsNoMapping

                        'Translate Spira Issues into Mantis API calls.
                        For Each item In spiraIssues
                            Dim Log_ExtraData As String = ""

                            'Check mapping
                            Dim exKey As String = spiraGetExtKeyFromInternalID(item.IncidentId, transferArgs.spiraMappings.mapIncident, projectMapping.InternalId)

                            'If no URID exists, then we need to export, else it is updated
                            ' and handled elsewhere.
                            If exKey Is Nothing OrElse String.IsNullOrEmpty(exKey) Then
                                ' Incidents that already have an incident mapping are linked to a
                                ' Mantis issue and are not sent again; only unlinked incidents are
                                ' exported.
                                Dim fieldWarning As FieldsNoMapping.FieldTag = Nothing
                                ' fieldWarning is set only when the category had to fall back. It
                                ' names the category actually used, or the unmatched value when
                                ' the project has no categories.
                                Dim newIssue As MantisSoapConnect.IssueData = mantisCopyIncidentfromSpira(item, transferArgs, projectMapping, fieldWarning)
                                If Not fieldWarning Is Nothing Then
                                    warningReport.Add(fieldWarning)
                                End If

                                ' Called twice. The first call, in warning mode, adds nothing. The
                                ' second, in error mode, reports a category that is not in the
                                ' Mantis project, which blocks the export below.
                                Dim transferWarnings() As FieldsNoMapping.FieldTag = mantisCheckWarningIncidentStatus(newIssue, item, transferArgs)
                                Dim transferErrors() As FieldsNoMapping.FieldTag = mantisCheckWarningIncidentStatus(newIssue, item, transferArgs, True)
                                warningReport.AddItems(transferWarnings)
                                errorReport.AddItems(transferErrors)

                                If transferErrors.Length = 0 Then
                                    'Begin transfer of copied incident.
                                    Dim ExportSuccess As Boolean = False
                                    Dim newIssueKey As String = ""
                                    Try
                                        ' mc_issue_add returns the new Mantis issue ID, which is
                                        ' used for the mapping and for adding notes below.
                                        newIssueKey = _mantisClient.mc_issue_add(_mantisLoginUser, _mantisLoginPass, newIssue)
                                        ExportSuccess = True
                                    Catch ex As System.Web.Services.Protocols.SoapException
                                        ' A SOAP fault carrying a system notice still counts as
                                        ' exported, and the password is masked before the fault
                                        ' text is logged. Every SOAP fault adds to Log_ItemError,
                                        ' whether or not it is treated as success.
                                        If ex.Message.Contains("Error Type: SYSTEM NOTICE") Then
                                            Dim Alert As String = " - Warning transferring incident #" & item.IncidentId & ":" & vbNewLine & ex.Message.Replace(_mantisLoginPass, "*pswd*")
                                            LogMessage(FUNC_NAME, Alert, EventLogEntryType.Warning, 1000)
                                            ExportSuccess = True
                                        End If
                                        Log_ItemError = Log_ItemError + 1
                                    Catch ex As Exception
                                        Log_ExtraData = Log_ExtraData & " - Error transferring Issue:"
                                        LogMessage(FUNC_NAME, Log_ExtraData, ex, 1)
                                        Log_SectionError = Log_SectionError + 1
                                    End Try

                                    'If non nothing (no error encountered)
                                    If ExportSuccess Then
                                        Log_SuccessOUT = Log_SuccessOUT + 1
                                        Dim newDm As New SpiraImportExport.RemoteDataMapping
                                        With newDm
                                            .ExternalKey = newIssueKey
                                            .InternalId = item.IncidentId
                                            .ProjectId = projectMapping.InternalId
                                        End With
                                        ' Saving the mapping keeps the incident from being
                                        ' exported again, and makes later imports treat the Mantis
                                        ' issue as an update.
                                        _spiraClient.DataMapping_AddArtifactMappings(_spiraDataSyncID, ARTIFACT_TYPE_ID_INCIDENT, {newDm})

                                        ' Every existing Spira resolution becomes a Mantis note
                                        ' dated with the resolution's creation date. On 1.2 and
                                        ' newer servers, spiraCopyIncidentNotesfromMantis compares
                                        ' those dates to skip these notes when the issue comes
                                        ' back in an import.
                                        Dim oldRes() As SpiraImportExport.RemoteIncidentResolution = _spiraClient.Incident_RetrieveResolutions(item.IncidentId)
                                        If oldRes IsNot Nothing Then
                                            For Each iRes In oldRes

                                                Dim NewMn As New MantisSoapConnect.IssueNoteData
                                                NewMn.date_submitted = iRes.CreationDate
                                                NewMn.date_submittedSpecified = True
                                                NewMn.id = "0"
                                                NewMn.last_modified = NewMn.date_submitted
                                                NewMn.last_modifiedSpecified = True
                                                ' On Mantis 1.2 or newer, the note reporter is the
                                                ' mapped user. On older servers it is the plugin's
                                                ' login, which is how the import there recognises
                                                ' and skips its own notes.
                                                If MVER_120 Then
                                                    NewMn.reporter = mantisGetUserKeyFromInternalID(iRes.CreatorId, transferArgs, transferArgs.spiraProjectID, False)
                                                Else
                                                    NewMn.reporter = New MantisSoapConnect.AccountData
                                                    NewMn.reporter.name = _mantisLoginUser
                                                End If
                                                NewMn.text = HTMLRenderAsPlainText(iRes.Resolution)
                                                NewMn.view_state = mantisGetObjRefFromInternalID("public", transferArgs.mantisEnums.enuViewState)

                                                Try
                                                    ' A failed note is logged, and the remaining notes
                                                    ' are still sent.
                                                    _mantisClient.mc_issue_note_add(_mantisLoginUser, _mantisLoginPass, newIssueKey, NewMn)
                                                Catch ex As Exception
                                                    Log_ExtraData = Log_ExtraData & " - Error transferring notes for Issue #" & newIssueKey & ":"
                                                    LogMessage(FUNC_NAME, Log_ExtraData, ex, 1)
                                                End Try
                                            Next
                                        End If

                                    End If
                                End If
                            End If
                        Next

                        'Set report message.
                        Log_ReportMessage = "Syncronization from Spira to Mantis complete. %numnew% new issues, %numerr% issues with errors."
                        ' The export report uses the exported count and Log_SectionError, which
                        ' also includes failed creates from the import above.
                        Log_ReportMessage = Log_ReportMessage.Replace("%numnew%", Log_SuccessOUT.ToString)
                        Log_ReportMessage = Log_ReportMessage.Replace("%numerr%", Log_SectionError.ToString)

                        evtType = EventLogEntryType.SuccessAudit
                        WrnMsg = GenerateLogFromFields(warningReport)
                        Dim ErrMsg As String = GenerateLogFromFields(errorReport)
                        If WrnMsg <> "" Then
                            evtType = EventLogEntryType.Warning
                            Log_ReportMessage = Log_ReportMessage & vbNewLine & "Syncronization warnings:" & vbNewLine & WrnMsg
                            If Execute = ServiceReturnType.OK Then
                                Execute = ServiceReturnType.ConfigurationError
                            End If
                        End If
                        ' Any blocked export sets DataError whatever the earlier status, and turns
                        ' the entry into an Error.
                        If ErrMsg <> "" Then
                            evtType = EventLogEntryType.Error
                            Log_ReportMessage = Log_ReportMessage & vbNewLine & "Syncronization errors:" & vbNewLine & ErrMsg
                            Execute = ServiceReturnType.DataError
                        End If
                        LogMessage(FUNC_NAME, Log_ReportMessage, evtType, 1000)

                    Else
                        ' A project the Mantis login cannot see is logged as an error but does not
                        ' change the return value.
                        LogMessage(FUNC_NAME, "User '" & _mantisLoginUser & "' has no access to project '" & projectMapping.ExternalKey & "' in Mantis.", EventLogEntryType.Error, 1000)
                    End If
                End If
            Next

        Catch ex As Exception
            'Any errors are reported here.
            LogMessage(FUNC_NAME, "Error during syncronization:", ex, 1)
            ' An exception not handled above ends the run for all remaining projects and sets
            ' DataError.
            Execute = ServiceReturnType.DataError
        End Try

        LogMessage(FUNC_NAME, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Reads the settings of the data-sync entry and checks that
    '''     the Mantis server can be used.
    ''' </summary>
    ''' <param name="eventLog">Event log that messages are written to.</param>
    ''' <param name="traceLogging">Trace logging flag of the service.</param>
    ''' <param name="dataSyncSystemId">Integer data-sync system ID in Spira</param>
    ''' <param name="webServiceBaseUrl">String Spira Server URL</param>
    ''' <param name="spiraLogin">String Spira login name</param>
    ''' <param name="spiraPassword">String Spira password</param>
    ''' <param name="mantisURL">String Mantis Server URL</param>
    ''' <param name="mantisLogin">String Mantis login name</param>
    ''' <param name="mantisPassword">String Mantis password</param>
    ''' <param name="timeOffsetHours">Integer hours between the servers</param>
    ''' <param name="autoMapUsers">Boolean map users by name</param>
    ''' <param name="custom01">Boolean text: create a resolution noting the transfer.</param>
    ''' <param name="custom02">Boolean text: convert line breaks to BR tags.</param>
    ''' <param name="custom03">Boolean text: force Mantis user IDs.</param>
    ''' <param name="custom04">Boolean text: append additional information.</param>
    ''' <param name="custom05">Boolean text: trace logging.</param>
    Public Sub Setup(ByVal eventLog As EventLog, ByVal traceLogging As Boolean, ByVal dataSyncSystemId As Integer, _
                     ByVal webServiceBaseUrl As String, ByVal spiraLogin As String, ByVal spiraPassword As String, _
                     ByVal mantisURL As String, ByVal mantisLogin As String, ByVal mantisPassword As String, _
                     ByVal timeOffsetHours As Integer, ByVal autoMapUsers As Boolean, _
                     ByVal custom01 As String, ByVal custom02 As String, ByVal custom03 As String, _
                     ByVal custom04 As String, ByVal custom05 As String) Implements PlugInInterfaces.IServicePlugIn.Setup
        Const FUNC_NAME As String = "Setup"

        Try
            ' Trace logging stays off until custom05 is parsed, so the Entering entry below is not
            ' written. The event log is assigned first because every LogMessage call writes to it.
            _traceLogging = False
            _eventLog = eventLog
            LogMessage(FUNC_NAME, "Entering", EventLogEntryType.Information, 1)

            _spiraDataSyncID = dataSyncSystemId
            _spiraURL = webServiceBaseUrl
            _spiraLoginUser = spiraLogin
            _spiraLoginPass = spiraPassword
            ' Leading and trailing spaces, carriage returns, tabs and backslashes are trimmed, so
            ' the service paths appended later follow the base path directly.
            Me._mantisURL = mantisURL.Trim(New Char() {" "c, ControlChars.Cr, ControlChars.Tab, "\"c})
            _mantisLoginUser = mantisLogin
            _mantisLoginPass = mantisPassword
            _timeOffsetHours = timeOffsetHours
            _autoMapUsers = autoMapUsers

            'Custom options.
            Dim setupErrors As String = ""
            ' An empty field keeps the current value. Boolean.TryParse sets its output to False
            ' when parsing fails, so True is restored explicitly. For example, "yes" fails, gives
            ' True and adds a warning, while "false" gives False.
            If Not String.IsNullOrEmpty(custom01) AndAlso Not Boolean.TryParse(custom01, _CreateResolutionOfTransfer) Then
                setupErrors = setupErrors & "Error parsing setup value in Custom01: """ & custom01 & """. Default used." & vbCrLf
                _CreateResolutionOfTransfer = True
            End If
            If Not String.IsNullOrEmpty(custom02) AndAlso Not Boolean.TryParse(custom02, _ConvertCRLFtoBRTag) Then
                setupErrors = setupErrors & "Error parsing setup value in Custom02: """ & custom02 & """. Default used." & vbCrLf
                _ConvertCRLFtoBRTag = True
            End If
            If Not String.IsNullOrEmpty(custom03) AndAlso Not Boolean.TryParse(custom03, _ForceMantisUserIDs) Then
                setupErrors = setupErrors & "Error parsing setup value in Custom03: """ & custom03 & """. Default used." & vbCrLf
                _ForceMantisUserIDs = True
            End If
            If Not String.IsNullOrEmpty(custom04) AndAlso Not Boolean.TryParse(custom04, _AppendAddlInfo) Then
                setupErrors = setupErrors & "Error parsing setup value in Custom04: """ & custom04 & """. Default used." & vbCrLf
                _AppendAddlInfo = True
            End If
            ' Unlike the other flags, custom05 falls back to False, keeping tracing off.
            If Not String.IsNullOrEmpty(custom05) AndAlso Not Boolean.TryParse(custom05, _traceLogging) Then
                setupErrors = setupErrors & "Error parsing setup value in Custom05: """ & custom05 & """. Default used." & vbCrLf
                _traceLogging = False
            End If
            ' All parse problems are reported together in a single warning entry.
            If Not String.IsNullOrEmpty(setupErrors) Then
                LogMessage(FUNC_NAME, setupErrors, EventLogEntryType.Warning, 1000)
            End If

            'Check required values.
            If String.IsNullOrEmpty(_mantisURL) OrElse String.IsNullOrEmpty(_mantisLoginPass) OrElse String.IsNullOrEmpty(_mantisLoginUser) OrElse String.IsNullOrEmpty(_spiraLoginPass) OrElse String.IsNullOrEmpty(_spiraLoginUser) Then
                ' The Mantis URL and both logins and passwords must be present; otherwise setup
                ' stops with an exception.
                Throw New Exception("Not all of the required variables were set. Cannot continue.")
            End If

            'Check the Mantis server.
            Try
                ' A client is built and the version checked now, so a wrong URL, bad login or
                ' unsupported server fails at setup rather than in Execute. The check also sets
                ' MVER_120, which Execute and the note import read later.
                Dim mantisClient As MantisSoapConnect.MantisConnect = mantisGetClient(_mantisLoginUser, _mantisLoginPass, _mantisURL)
                mantisCheckVersion(mantisClient)
            Catch ex As Exception
                ' The error is logged here with the Mantis context, and again by the outer handler
                ' before it is rethrown.
                LogMessage(FUNC_NAME, "Setting up mantis client:", ex, 1)
                Throw
            End Try
        Catch ex As Exception
            Dim errText As String = "Setting up MantisSync."
            ' An access-denied error gets a hint naming the temporary folder path, added to the
            ' logged text.
            If TypeOf ex Is UnauthorizedAccessException Then
                errText = errText & Environment.NewLine & "UnauthorizedAccess detected. Temp Path is: " & IO.Path.GetTempPath() & " Be sure this path has full NTFS control given to the user that is running the DataSync Service."
            End If
            LogMessage(FUNC_NAME, errText, ex, 1)
            ' Leaving is logged before rethrowing, so the call chain kept by LogMessage is closed.
            LogMessage(FUNC_NAME, "Leaving", EventLogEntryType.Information, 1)
            Throw
        End Try

        LogMessage(FUNC_NAME, "Leaving", EventLogEntryType.Information, 1)
    End Sub
    ''' <summary>
    ''' Records that disposal has begun. Derived classes can override this to add their own cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        _Disposing = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Dispose(True) runs first, then finalization is suppressed, following the standard
        ' dispose pattern.
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Uses returned issue data from Mantis to fill in the
    '''     remote incident transfer argument.
    ''' </summary>
    ''' <param name="inMantisIssue">MantisSoapConnect.IssueData</param>
    ''' <param name="inArgs">Transfer arguments.</param>
    ''' <param name="inSpiraIssue">SpiraImportExport.RemoteIncident</param>
    ''' <param name="errMsg">Returned error message that is added to existing string
    ''' that was passed.</param>
    ''' <param name="Update">Boolean flag that defines if the incident is updated
    ''' in the mantis-to-spira sync process, default is initial False</param>
    ''' <returns>Transfer success or failure defined in Boolean variable.</returns>
    Private Function spiraCopyIncidentfromMantis(ByVal inMantisIssue As MantisSoapConnect.IssueData, _
                                        ByVal inArgs As CopyIncidentArgs, _
                                        ByRef inSpiraIssue As SpiraImportExport.RemoteIncident, _
                                        ByRef errMsg As String, _
                                        Optional ByVal Update As Boolean = False) As Boolean
        Const FuncName As String = "spiraCopyIncidentfromMantis"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        ' Fills the given incident in place, for new incidents and updates alike. The return value
        ' is False only when an exception is caught; problems with single fields are added to
        ' errMsg instead.
        spiraCopyIncidentfromMantis = True

        Try
            'Set values.
            inSpiraIssue.CreationDate = inMantisIssue.date_submitted
            ' The Mantis description goes through ConvertPlainToHTML, so its line breaks show in
            ' Spira when custom02 is on.
            inSpiraIssue.Description = ConvertPlainToHTML(inMantisIssue.description)

            'Append the Additional Information and Stepts To Reproduce fields.
            If _AppendAddlInfo Then
                If inMantisIssue.additional_information IsNot Nothing Then
                    ' The headings are joined with plain line breaks, which are not converted to
                    ' <br>. Only the appended field texts go through ConvertPlainToHTML.
                    inSpiraIssue.Description = inSpiraIssue.Description & vbNewLine & vbNewLine & "Additional Information:" & vbNewLine
                    inSpiraIssue.Description = inSpiraIssue.Description & ConvertPlainToHTML(inMantisIssue.additional_information)
                End If
                If inMantisIssue.steps_to_reproduce IsNot Nothing Then
                    inSpiraIssue.Description = inSpiraIssue.Description & vbNewLine & vbNewLine & "Steps To Reproduce:" & vbNewLine
                    inSpiraIssue.Description = inSpiraIssue.Description & ConvertPlainToHTML(inMantisIssue.steps_to_reproduce)
                End If
            End If

            inSpiraIssue.Name = inMantisIssue.summary
            inSpiraIssue.ProjectId = inArgs.spiraProjectID

            'Lookup mapped values:
            inSpiraIssue.DetectedReleaseId = GetVersionIDFromExternalKey(inMantisIssue.version, inArgs)
            ' Release lookups go from Mantis version name to Spira release. A version with no
            ' Spira release yet gets one created by GetVersionIDFromExternalKey.
            inSpiraIssue.ResolvedReleaseId = GetVersionIDFromExternalKey(inMantisIssue.fixed_in_version, inArgs)
            ' The incident's current value is the fallback, so an unmapped Mantis status leaves an
            ' updated incident unchanged. A fallback of 0 becomes -1, which
            ' spiraCheckWarningIncidentStatus reports as unmapped.
            inSpiraIssue.IncidentStatusId = GetIDFromExternalKey(inMantisIssue.status.name, inArgs.spiraMappings.mapStatus, inArgs.spiraProjectID, inSpiraIssue.IncidentStatusId)
            LogMessage(FuncName, "Looking for Mantis status '" & inMantisIssue.status.name & "', found mapping value " & inSpiraIssue.IncidentStatusId.ToString & ".", EventLogEntryType.Information, 1)

            'WORKAROUND: Map type "0" as unknown (-1).
            inSpiraIssue.IncidentTypeId = GetIDFromExternalKey(inMantisIssue.category, inArgs.spiraMappings.mapType, inArgs.spiraProjectID, inSpiraIssue.IncidentTypeId)
            ' GetIDFromExternalKey already turns a 0 fallback into -1. This step also covers a
            ' type mapping whose InternalId is 0.
            If inSpiraIssue.IncidentTypeId = 0 Then
                inSpiraIssue.IncidentTypeId = -1
            End If

            'Shared values:
            inSpiraIssue.PriorityId = GetIDFromExternalKey(inMantisIssue.priority.name, inArgs.spiraMappings.mapPriority, inArgs.spiraProjectID, inSpiraIssue.PriorityId)
            ' Severity, like priority and status, falls back to the incident's current value when
            ' the Mantis name has no mapping.
            inSpiraIssue.SeverityId = GetIDFromExternalKey(inMantisIssue.severity.name, inArgs.spiraMappings.mapSeverity, inArgs.spiraProjectID, inSpiraIssue.SeverityId)
            ' Reporter and handler are mapped by Mantis login name. With no mapping and no
            ' auto-map match, or with no Mantis user at all, both fall back to the default Spira
            ' user.
            inSpiraIssue.OpenerId = GetUserIDFromExternalKey(inMantisIssue.reporter, inArgs.spiraMappings.mapUsers, inArgs.spiraProjectID, _spiraClient)
            inSpiraIssue.OwnerId = GetUserIDFromExternalKey(inMantisIssue.handler, inArgs.spiraMappings.mapUsers, inArgs.spiraProjectID, _spiraClient)

            'Now for some custom mapping on the little things.
            If inMantisIssue.custom_fields IsNot Nothing Then
                ' Only Mantis fields listed in CustomPropsList are copied. Each is matched to its
                ' Spira definition by property ID, and the definition's slot name, such as TEXT_02
                ' or LIST_04, picks the incident field to set.
                For Each customField In inMantisIssue.custom_fields
                    If inArgs.spiraMappings.mapCustomProps.CustomPropsList.ContainsKey(customField.field.name) Then
                        Dim spiraCustProp As SpiraImportExport.RemoteDataMapping = inArgs.spiraMappings.mapCustomProps.CustomPropsList(customField.field.name)
                        If spiraCustProp IsNot Nothing Then
                            Dim cpId As Integer = spiraCustProp.InternalId 'This is the custom prop id.
                            For Each cpDefinition In inArgs.spiraMappings.mapCustomProps.CustomProps
                                If cpDefinition.CustomPropertyId = cpId Then
                                    Dim cpName As String = cpDefinition.CustomPropertyName
                                    Dim cpType As Integer = cpDefinition.CustomPropertyTypeId
                                    Dim bConvOk As Boolean = False
                                    Select Case cpType
                                        Case CUSTOM_PROPERTY_TYPE_TEXT  'No conversion needed.
                                            bConvOk = spiraSetCustomProperty(inSpiraIssue, cpName, customField.value)
                                            If Not bConvOk Then
                                                errMsg = errMsg & " - Mantis custom field '" & customField.field.name & "' has value '" & customField.value & "' and could not be set in Spira." & vbNewLine
                                            End If
                                        Case CUSTOM_PROPERTY_TYPE_LIST  'Custom mapping.
                                            ' List values are translated through the property's
                                            ' value mappings. A Mantis value with no mapping
                                            ' clears the list field and adds a line to errMsg.
                                            bConvOk = spiraSetCustomProperty(inSpiraIssue, cpName, customField.value, inArgs.spiraMappings.mapCustomProps.CustomPropsValueList(cpId))
                                            If Not bConvOk Then
                                                errMsg = errMsg & " - Mantis custom field '" & customField.field.name & "' has value '" & customField.value & "' with no list mapping in Spira." & vbNewLine
                                            End If
                                    End Select
                                End If
                            Next
                        End If
                    End If
                Next
            End If

        Catch ex As System.Exception
            ' An exception stops the copy partway, and the fields already set stay on the
            ' incident.
            LogMessage(FuncName, "Error in data casting:", ex, 1)
            spiraCopyIncidentfromMantis = False
        End Try

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Transfers note comments from Mantis to Spira, skipping notes that
    '''     are already present.
    ''' </summary>
    ''' <param name="mantisNotes">MantisSoapConnect.IssueNoteData[] notes of the Mantis issue</param>
    ''' <param name="spiraRes">RemoteIncidentResolution[] resolutions already in Spira</param>
    ''' <param name="inArgs">Transfer arguments.</param>
    ''' <param name="inIncidentID">Integer Spira incident ID</param>
    ''' <returns>RemoteIncidentResolution[] new resolutions, or Nothing if there are none.</returns>
    Private Function spiraCopyIncidentNotesfromMantis( _
                                    ByVal mantisNotes() As MantisSoapConnect.IssueNoteData, _
                                    ByVal spiraRes() As SpiraImportExport.RemoteIncidentResolution, _
                                    ByVal inArgs As CopyIncidentArgs, _
                                    ByVal inIncidentID As Integer) As SpiraImportExport.RemoteIncidentResolution()
        Const FName As String = "CopyIncidentNotes_Mantis2Spira"
        LogMessage(FName, "Entering", EventLogEntryType.Information, 1)
        spiraCopyIncidentNotesfromMantis = Nothing
        ' New resolutions are gathered here. Nothing, not an empty array, is returned when no note
        ' is new, and callers test for Nothing.
        Dim remoteResolutions() As SpiraImportExport.RemoteIncidentResolution = New SpiraImportExport.RemoteIncidentResolution() {}

        If mantisNotes IsNot Nothing Then
            For Each item In mantisNotes
                Dim isDuplicate As Boolean = False
                ' Duplicates are found differently by server version. From 1.2 on, a note whose
                ' submission date equals an existing resolution's creation date is skipped. On
                ' older servers, every note by the plugin's Mantis login is skipped, which covers
                ' the notes this plugin exported.
                If MVER_120 Then
                    For Each existingRes In spiraRes
                        If existingRes.CreationDate = item.date_submitted Then
                            isDuplicate = True
                        End If
                    Next
                ElseIf item.reporter.name = _mantisLoginUser Then
                    isDuplicate = True
                End If

                If Not isDuplicate Then
                    Dim newRes As New SpiraImportExport.RemoteIncidentResolution
                    newRes.CreationDate = item.date_submitted
                    ' The note author is mapped the same way as issue users and falls back to the
                    ' default Spira user.
                    newRes.CreatorId = GetUserIDFromExternalKey(item.reporter, inArgs.spiraMappings.mapUsers, inArgs.spiraProjectID, _spiraClient)
                    newRes.IncidentId = inIncidentID
                    ' Note text goes through ConvertPlainToHTML, so it follows the custom02
                    ' setting.
                    newRes.Resolution = ConvertPlainToHTML(item.text)
                    ReDim Preserve remoteResolutions(remoteResolutions.Length)
                    remoteResolutions(remoteResolutions.Length - 1) = newRes
                End If
            Next
        End If
        If remoteResolutions.Length > 0 Then
            spiraCopyIncidentNotesfromMantis = remoteResolutions
        End If
        LogMessage(FName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Checks the incident status between Mantis and Spira and 
    '''     Returns a fieldTag array to show what cannot be mapped.
    ''' </summary>
    ''' <param name="spiraIncident">SpiraImportExport.RemoteIncident</param>
    ''' <param name="mantisIssue">MantisSoapConnect.IssueData</param>
    ''' <returns>FieldsNoMapping.FieldTag[] array of fields without matched mappings.</returns>
    Private Function spiraCheckWarningIncidentStatus( _
                            ByVal spiraIncident As SpiraImportExport.RemoteIncident, _
                            ByVal mantisIssue As MantisSoapConnect.IssueData) As FieldsNoMapping.FieldTag()
        Const FuncName As String = "spiraCheckWarningIncidentStatus"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' One tag is added for each field still unmapped: -1 for status, priority and severity,
        ' below 1 for opener and owner. The tag carries the Mantis value, trimmed except for
        ' status.
        Dim Reports() As FieldsNoMapping.FieldTag = New FieldsNoMapping.FieldTag() {}

        If spiraIncident.IncidentStatusId = -1 Then
            ReDim Preserve Reports(Reports.Length)
            If mantisIssue.status IsNot Nothing Then
                Reports(Reports.Length - 1) = New FieldsNoMapping.FieldTag("status", mantisIssue.status.name)
            Else
                Reports(Reports.Length - 1) = New FieldsNoMapping.FieldTag("status", "")
            End If
        End If

        Dim MantisVal As String
        If spiraIncident.PriorityId = -1 Then
            ReDim Preserve Reports(Reports.Length)
            If mantisIssue.priority IsNot Nothing Then
                MantisVal = mantisIssue.priority.name.Trim
            Else
                MantisVal = ""
            End If
            Reports(Reports.Length - 1) = New FieldsNoMapping.FieldTag("priority", MantisVal)
        End If
        If spiraIncident.SeverityId = -1 Then
            ReDim Preserve Reports(Reports.Length)
            If mantisIssue.severity IsNot Nothing Then
                MantisVal = mantisIssue.severity.name.Trim
            Else
                MantisVal = ""
            End If
            Reports(Reports.Length - 1) = New FieldsNoMapping.FieldTag("severity", MantisVal)
        End If
        If spiraIncident.OpenerId < 1 Then
            ReDim Preserve Reports(Reports.Length)
            If mantisIssue.reporter IsNot Nothing Then
                MantisVal = mantisIssue.reporter.name.Trim
            Else
                MantisVal = ""
            End If
            Reports(Reports.Length - 1) = New FieldsNoMapping.FieldTag("user", MantisVal)
        End If
        ' Opener and owner both use the field name "user", so the collector keeps one entry when
        ' both names are the same.
        If spiraIncident.OwnerId < 1 Then
            ReDim Preserve Reports(Reports.Length)
            If mantisIssue.handler IsNot Nothing Then
                MantisVal = mantisIssue.handler.name.Trim
            Else
                MantisVal = ""
            End If
            Reports(Reports.Length - 1) = New FieldsNoMapping.FieldTag("user", MantisVal)
        End If

        spiraCheckWarningIncidentStatus = Reports
        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns if an exact match exists in an array.
    ''' </summary>
    ''' <param name="inString">String value to locate</param>
    ''' <param name="inArray">String[] array to search</param>
    ''' <returns>Boolean exists true/false</returns>
    Public Function mantisDoesExist(ByVal inString As String, ByVal inArray() As String) As Boolean
        ' Checks every element with VB string equality, under which Nothing equals an empty
        ' string. The result is True when any element matches.
        mantisDoesExist = False
        For Each item In inArray
            If inString = item Then
                mantisDoesExist = True
            End If
        Next
    End Function

#End Region

#Region "Mantis to Spira Transfer Helpers"
    ''' <summary>
    ''' Looks up a user name in a user list supplied to the Mantis server
    '''     that matches the passed name.
    ''' </summary>
    ''' <param name="inName">String user name to look for.</param>
    ''' <param name="inUserList">Mantis Account Data array to search for the user.</param>
    ''' <returns>MantisSoapConnect.AccountData with the user data or null if not found.</returns>
    Private Function mantisFindUser(ByVal inName As String, ByVal inUserList() As MantisSoapConnect.AccountData) As MantisSoapConnect.AccountData
        Const FuncName As String = "mantisFindUser"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        ' Compares trimmed names and returns a new AccountData copied from the last match, or
        ' Nothing when no account has that name.
        mantisFindUser = Nothing

        For Each user In inUserList
            If user.name.Trim = inName.Trim Then
                mantisFindUser = New MantisSoapConnect.AccountData
                mantisFindUser.name = user.name
                mantisFindUser.id = user.id
                mantisFindUser.email = user.email
                mantisFindUser.real_name = user.real_name
            End If
        Next

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns the User if for a given Spira mapping.
    ''' </summary>
    ''' <param name="internalID">Nullable InternalID Value.</param>
    ''' <param name="inArgs">CopyIncidentArgs list.</param>
    ''' <param name="inProjectID">Integer - Spira ProjectID Value.</param>
    ''' <param name="isReq">Boolean isRequired - For SPIRA = "opener/owner" is true</param>
    ''' <returns>MantisSoapConnect.AccountData user.</returns>
    Private Function mantisGetUserKeyFromInternalID(ByVal internalID As Nullable(Of Integer), _
                                                    ByVal inArgs As CopyIncidentArgs, _
                                                    ByVal inProjectID As Integer, _
                                                    Optional ByVal isReq As Boolean = False) _
                                                    As MantisSoapConnect.AccountData
        Const FuncName As String = "mantisGetUserKeyFromInternalID"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        mantisGetUserKeyFromInternalID = Nothing

        ' The starting value is the plugin's own Mantis account when isReq is set, as for the
        ' reporter, or a blank account otherwise. The steps below replace it when the Spira user
        ' can be resolved.
        If isReq Then
            mantisGetUserKeyFromInternalID = mantisFindUser(_mantisLoginUser, inArgs.mantisEnums.listUsers)
        Else
            mantisGetUserKeyFromInternalID = New MantisSoapConnect.AccountData
            mantisGetUserKeyFromInternalID.id = ""
            mantisGetUserKeyFromInternalID.name = ""
        End If

        ' A Nothing ID keeps the starting value.
        If internalID IsNot Nothing Then
            Dim extName As String = spiraGetExtKeyFromInternalID(internalID, inArgs.spiraMappings.mapUsers, inProjectID)
            ' With no user mapping and auto-mapping on, the Spira user's login name is looked up
            ' among the project's Mantis accounts.
            If extName Is Nothing OrElse String.IsNullOrEmpty(extName) Then
                If _autoMapUsers Then
                    Dim user As SpiraImportExport.RemoteUser = _spiraClient.User_RetrieveById(internalID)

                    If user IsNot Nothing Then
                        mantisGetUserKeyFromInternalID = mantisFindUser(user.UserName, inArgs.mantisEnums.listUsers)
                        ' With custom03 on, an unmatched Spira login name is still sent as the
                        ' account name. With it off, the result stays Nothing, replacing the
                        ' starting value.
                        If mantisGetUserKeyFromInternalID Is Nothing Then
                            If _ForceMantisUserIDs Then
                                mantisGetUserKeyFromInternalID = New MantisSoapConnect.AccountData
                                mantisGetUserKeyFromInternalID.name = user.UserName
                                mantisGetUserKeyFromInternalID.id = ""
                            End If
                        End If
                    End If
                End If
            Else
                ' A mapped user is sent by name with an empty id; the mapping's ExternalKey is the
                ' Mantis login name.
                mantisGetUserKeyFromInternalID = New MantisSoapConnect.AccountData
                mantisGetUserKeyFromInternalID.name = extName
                mantisGetUserKeyFromInternalID.id = ""
            End If
        End If

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
#End Region

#Region "Spira Client Methods"
    ''' <summary>
    ''' Returns a Spira data client.
    ''' </summary>
    ''' <param name="inUser">String user login name</param>
    ''' <param name="inPass">String user password</param>
    ''' <param name="inURL">String Spira Server URL</param>
    ''' <returns>Import Export instance for server access.</returns>
    Private Function spiraGetClient(ByVal inUser As String, ByVal inPass As String, ByVal inURL As String) As Object
        Const FuncName As String = "spiraGetClient"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' Client is declared without a type, so the calls below are late-bound. The function
        ' returns Object, which Execute assigns to the typed _spiraClient.
        Dim Client
        Try
            Client = New SpiraImportExport.ImportExport
            Client.url = inURL & SPIRA_DATASERVICE
            ' The cookie container keeps cookies the service sets during authentication and sends
            ' them with every later call on this client, which Execute reuses for the whole run.
            Client.CookieContainer = New Net.CookieContainer

            ' The product name is read before authenticating and is used in the text of the
            ' credential error.
            Dim ProductName As String = Client.System_GetProductName()

            Dim authResult = Client.Connection_Authenticate(inUser, inPass)

            If Not authResult Then
                Throw New System.Exception("Could not authenticate with " & ProductName & " at " & Client.url & " -- Invalid credentials.")
            End If
        Catch ex As System.Exception
            ' Connection errors and rejected credentials are both wrapped, with the original kept
            ' as InnerException.
            Throw New Exception("Could not configure client. See innerException for details.", ex)
        End Try

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
        Return Client
    End Function
    ''' <summary>
    ''' Creates a new release and returns the Global ID for a Mantis version.
    ''' </summary>
    ''' <param name="externalKey">String reference to a Mantis project release version</param>
    ''' <param name="mantisReleases">ProjectVersionData[] List, Mantis releases</param>
    ''' <param name="inSpiraClient">Import Export instance for server access.</param>
    ''' <param name="projectID">Integer project ID for Spira</param>
    ''' <returns>SpiraImportExport.RemoteDataMapping - new data mapping.</returns>
    Private Function spiraCreateNewRelease(ByVal externalKey As String, _
                                           ByVal mantisReleases() As MantisSoapConnect.ProjectVersionData, _
                                           ByVal inSpiraClient As SpiraImportExport.ImportExport, ByVal projectID As Integer) As SpiraImportExport.RemoteDataMapping
        Const FuncName As String = "spiraCreateNewRelease"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        spiraCreateNewRelease = Nothing

        Dim count As Integer = 0
        Dim isDone As Boolean = False
        Dim newMapped As SpiraImportExport.RemoteDataMapping = Nothing

        ' Stops at the first Mantis version whose id equals externalKey. With no match the result
        ' is Nothing, and no release is created.
        While count < mantisReleases.Length AndAlso Not isDone
            If mantisReleases(count).id = externalKey Then

                Dim newRelease As New SpiraImportExport.RemoteRelease
                newRelease.Active = True
                newRelease.CreationDate = Now
                newRelease.StartDate = Now
                ' The new release spans one week from now, is owned by user 1 and takes the Mantis
                ' version name as its version number.
                newRelease.EndDate = Now.Add(New TimeSpan(7, 0, 0, 0))
                newRelease.CreatorId = 1
                newRelease.Description = mantisReleases(count).description
                newRelease.ProjectId = projectID
                ' For example, Mantis version "2.1" with ID "14" becomes release "2.1 (#14)" with
                ' version number "2.1".
                newRelease.Name = mantisReleases(count).name.Trim & " (#" & externalKey & ")"
                newRelease.VersionNumber = mantisReleases(count).name.Trim

                Dim ReleaseOut As SpiraImportExport.RemoteRelease = inSpiraClient.Release_Create(newRelease, Nothing)
                Dim newDm As New SpiraImportExport.RemoteDataMapping
                With newDm
                    .ExternalKey = externalKey
                    .InternalId = ReleaseOut.ReleaseId
                    .ProjectId = ReleaseOut.ProjectId
                End With
                ' The mapping is saved in Spira right away, using the project ID returned by
                ' Release_Create.
                inSpiraClient.DataMapping_AddArtifactMappings(_spiraDataSyncID, ARTIFACT_TYPE_ID_RELEASE, {newDm})
                newMapped = newDm
                isDone = True
            End If
            count = count + 1
        End While

        spiraCreateNewRelease = newMapped

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Set's the value of an Spira incident's custom property based on type.
    ''' </summary>
    ''' <param name="inRemoteIncident">SpiraImportExport.RemoteIncident</param>
    ''' <param name="customPropName">String Field name [e.g. "text_01", "list_02"]</param>
    ''' <param name="customPropValue">String Field value to set.</param>
    ''' <param name="valueList">RemoteDataMapping list of all possible values,
    '''     needed for list properties.</param>
    ''' <returns>Boolean Success or Failure</returns>
    Private Function spiraSetCustomProperty(ByRef inRemoteIncident As SpiraImportExport.RemoteIncident, _
                                            ByVal customPropName As String, _
                                            ByVal customPropValue As String, _
                                            Optional ByVal valueList() As SpiraImportExport.RemoteDataMapping = Nothing) As Boolean
        Dim listID As Nullable(Of Integer)
        Const FuncName As String = "spiraSetCustomProperty"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' Returns True unless a list value has no mapping or an exception occurs. A slot name that
        ' matches no Case sets nothing and still returns True.
        spiraSetCustomProperty = True
        Try
            'First convert list information into a list if needed
            If customPropName.Substring(0, 4).ToUpper = "LIST" Then
                ' GetListIDFromValue gives Nothing for an unmapped value. The Select below still
                ' runs and writes Nothing into the list field.
                listID = GetListIDFromValue(customPropValue, valueList)
                If listID Is Nothing Then
                    'Failed
                    spiraSetCustomProperty = False
                End If
            End If

            Select Case customPropName.ToUpper
                Case "TEXT_01" : inRemoteIncident.Text01 = customPropValue
                Case "TEXT_02" : inRemoteIncident.Text02 = customPropValue
                Case "TEXT_03" : inRemoteIncident.Text03 = customPropValue
                Case "TEXT_04" : inRemoteIncident.Text04 = customPropValue
                Case "TEXT_05" : inRemoteIncident.Text05 = customPropValue
                Case "TEXT_06" : inRemoteIncident.Text06 = customPropValue
                Case "TEXT_07" : inRemoteIncident.Text07 = customPropValue
                Case "TEXT_08" : inRemoteIncident.Text08 = customPropValue
                Case "TEXT_09" : inRemoteIncident.Text09 = customPropValue
                Case "TEXT_10" : inRemoteIncident.Text10 = customPropValue

                Case "LIST_01" : inRemoteIncident.List01 = listID
                Case "LIST_02" : inRemoteIncident.List02 = listID
                Case "LIST_03" : inRemoteIncident.List03 = listID
                Case "LIST_04" : inRemoteIncident.List04 = listID
                Case "LIST_05" : inRemoteIncident.List05 = listID
                Case "LIST_06" : inRemoteIncident.List06 = listID
                Case "LIST_07" : inRemoteIncident.List07 = listID
                Case "LIST_08" : inRemoteIncident.List08 = listID
                Case "LIST_09" : inRemoteIncident.List09 = listID
                Case "LIST_10" : inRemoteIncident.List10 = listID
            End Select
        Catch ex As Exception
            spiraSetCustomProperty = False
            LogMessage(FuncName, "Trying to set """ & customPropValue & _
                       """ into field """ & customPropName & """ caused error:", ex, 1)
        End Try

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns a string value for the given custom property. Will return the String value
    '''     for list properties...
    ''' </summary>
    ''' <param name="inRemoteIncident">SpiraImportExport.RemoteIncident</param>
    ''' <param name="customPropName">String custom property field name</param>
    ''' <param name="inList">SpiraImportExport.RemoteDataMapping[]</param>
    ''' <returns>String value of the custom property requested</returns>
    Private Function spiraGetCustomProperty(ByVal inRemoteIncident As SpiraImportExport.RemoteIncident, _
                                            ByVal customPropName As String, _
                                            Optional ByVal inList() As SpiraImportExport.RemoteDataMapping = Nothing) As String
        Const FuncName As String = "spiraGetCustomProperty"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' Text slots return the stored text. List slots translate the stored option ID into its
        ' external value through inList. Errors are logged and Nothing is returned.
        spiraGetCustomProperty = Nothing
        Try
            Select Case customPropName.ToUpper
                Case "TEXT_01" : spiraGetCustomProperty = inRemoteIncident.Text01
                Case "TEXT_02" : spiraGetCustomProperty = inRemoteIncident.Text02
                Case "TEXT_03" : spiraGetCustomProperty = inRemoteIncident.Text03
                Case "TEXT_04" : spiraGetCustomProperty = inRemoteIncident.Text04
                Case "TEXT_05" : spiraGetCustomProperty = inRemoteIncident.Text05
                Case "TEXT_06" : spiraGetCustomProperty = inRemoteIncident.Text06
                Case "TEXT_07" : spiraGetCustomProperty = inRemoteIncident.Text07
                Case "TEXT_08" : spiraGetCustomProperty = inRemoteIncident.Text08
                Case "TEXT_09" : spiraGetCustomProperty = inRemoteIncident.Text09
                Case "TEXT_10" : spiraGetCustomProperty = inRemoteIncident.Text10

                Case "LIST_01" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List01, inList)
                Case "LIST_02" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List02, inList)
                Case "LIST_03" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List03, inList)
                Case "LIST_04" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List04, inList)
                Case "LIST_05" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List05, inList)
                Case "LIST_06" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List06, inList)
                Case "LIST_07" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List07, inList)
                Case "LIST_08" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List08, inList)
                Case "LIST_09" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List09, inList)
                Case "LIST_10" : spiraGetCustomProperty = GetListValueFromID(inRemoteIncident.List10, inList)
            End Select
        Catch ex As System.Exception
            LogMessage(FuncName, "Trying to retrieve """ & customPropName & """ from RemoteIncident failed:", ex, 1)
        End Try

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
#End Region

#Region "Spira Comm Methods"
    ''' <summary>
    ''' Gets the mapping from a list of known mappings based on the internal ID.
    ''' </summary>
    ''' <param name="internalID">Integer Spira Internal ID</param>
    ''' <param name="DataMappings">RemoteDataMappings[]</param>
    ''' <param name="inProjectID">Integer Project ID, can be Null</param>
    ''' <returns>String External Key on Mantis</returns>
    Private Function spiraGetExtKeyFromInternalID(ByVal internalID As Nullable(Of Integer), _
                                                  ByVal DataMappings() As SpiraImportExport.RemoteDataMapping, _
                                                  ByVal inProjectID As Nullable(Of Integer)) As String
        Const FuncName As String = "spiraGetExtKeyFromInternalID"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        ' An empty string means no mapping; callers test the result with String.IsNullOrEmpty.
        spiraGetExtKeyFromInternalID = ""

        ' A mapping with a project ID must match inProjectID unless inProjectID is Nothing, and
        ' one without a project ID matches any project. The last match wins. A Nothing internalID
        ' matches nothing, because the comparison is then not True.
        For Each item In DataMappings
            'Internal ID could be zero -- a new incident.
            If internalID = item.InternalId Then
                'Now, also test the project ID (optional value), or if it does not exist.
                If Not item.ProjectId Is Nothing Then
                    If inProjectID Is Nothing OrElse inProjectID = item.ProjectId Then
                        spiraGetExtKeyFromInternalID = item.ExternalKey
                    End If
                Else
                    spiraGetExtKeyFromInternalID = item.ExternalKey
                End If
            End If
        Next

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Gets the mapping from a list of known mappings based on the internal ID.
    ''' </summary>
    ''' <param name="internalID">Integer Spira Internal ID</param>
    ''' <param name="dataMappings">RemoteDataMapping[]</param>
    ''' <param name="projectID">Integer Project ID, can be Null</param>
    ''' <returns>RemoteDataMapping value.</returns>
    Private Function spiraGetMappingFromInternalID(ByVal internalID As System.Nullable(Of Integer), _
                                          ByVal dataMappings() As SpiraImportExport.RemoteDataMapping, _
                                          ByVal projectID As System.Nullable(Of Integer)) _
                                          As SpiraImportExport.RemoteDataMapping
        Const FuncName As String = "spiraGetMappingFromInternalID"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' Matches on internal ID alone and returns the last such mapping, or Nothing.
        spiraGetMappingFromInternalID = Nothing
        For Each item In dataMappings
            If item.InternalId = internalID Then
                spiraGetMappingFromInternalID = item
            End If
        Next

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
#End Region

#Region "Mantis to Spira helper functions"
    ''' <summary>
    ''' Returns the mapping from a Mantis to SPIRA incident.
    ''' </summary>
    ''' <param name="externalKey">String ExternalKey value (Mantis ID)</param>
    ''' <param name="DataMappings">RemoteDataMapping[]</param>
    ''' <param name="inProjectID">Integer Spira ProjectID</param>
    ''' <param name="PrevValue">Nullable Integer previous value.</param>
    ''' <returns>Integer internalID for a given external key, or the
    ''' previous value (-1 if it was 0)</returns>
    Private Function GetIDFromExternalKey(ByVal externalKey As String, _
                                          ByVal DataMappings() As SpiraImportExport.RemoteDataMapping, _
                                          ByVal inProjectID As Integer, _
                                          ByVal PrevValue As Nullable(Of Integer)) As Nullable(Of Integer)
        Const FuncName As String = "GetIDFromExternalKey"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        ' -1 marks not found during the scan. A mapping whose ProjectId equals inProjectID, or is
        ' empty, is accepted, and the last accepted one wins.
        GetIDFromExternalKey = -1
        For Each item In DataMappings
            If item.ExternalKey = externalKey Then
                If item.ProjectId IsNot Nothing AndAlso item.ProjectId = inProjectID Then                   'If project is specified, and it matches.
                    GetIDFromExternalKey = item.InternalId
                ElseIf item.ProjectId Is Nothing Then
                    GetIDFromExternalKey = item.InternalId      'Not project specific, take what ever we can get for the ext key.
                End If
            End If
        Next

        'If key is not found, give the previous value.
        If GetIDFromExternalKey = -1 Then
            ' Without a match, the fallback is returned with 0 changed to -1. A fallback of 0
            ' gives -1, 3 gives 3, and Nothing gives Nothing, since comparing Nothing with 0 is
            ' not True.
            If PrevValue = 0 Then PrevValue = -1
            GetIDFromExternalKey = PrevValue
        End If

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns the UserID (by ID) from an external key.
    ''' </summary>
    ''' <param name="externalKey">MantisSoapConnect.AccountData</param>
    ''' <param name="DataMappings">RemoteDataMapping[] local sync mappings</param>
    ''' <param name="inProjectID">Integer SpiraProjectID</param>
    ''' <param name="inClient">SpiraImportExport.ImportExport Passed Spira client</param>
    ''' <param name="UseDefault">Optional Boolean (default=true) for default
    '''     return of nobody</param>
    ''' <returns>Integer userID</returns>
    Private Function GetUserIDFromExternalKey(ByVal externalKey As MantisSoapConnect.AccountData, _
                                              ByVal DataMappings() As SpiraImportExport.RemoteDataMapping, _
                                              ByVal inProjectID As Integer, _
                                              ByVal inClient As SpiraImportExport.ImportExport, _
                                              Optional ByVal UseDefault As Boolean = True) As Nullable(Of Integer)
        Const FuncName As String = "GetUserIDFromExternalKey"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        GetUserIDFromExternalKey = Nothing

        If externalKey IsNot Nothing Then
            ' Nothing as the fallback makes an unmapped name come back as Nothing, which starts
            ' the auto-map lookup below.
            GetUserIDFromExternalKey = GetIDFromExternalKey(externalKey.name, DataMappings, inProjectID, Nothing)
            If GetUserIDFromExternalKey Is Nothing AndAlso _autoMapUsers Then
                'Do full name lookup here.
                Try
                    ' Lookup errors are ignored and leave the result as Nothing.
                    Dim spirUser As SpiraImportExport.RemoteUser = inClient.User_RetrieveByUserName(externalKey.name)
                    If spirUser IsNot Nothing Then
                        If spirUser.UserId IsNot Nothing Then
                            GetUserIDFromExternalKey = spirUser.UserId
                        End If
                    End If
                Catch
                End Try
            End If
        End If

        ' With UseDefault, the default user covers both an unknown name and a missing Mantis
        ' account.
        If UseDefault AndAlso GetUserIDFromExternalKey Is Nothing Then
            GetUserIDFromExternalKey = 1        'User #1 for Spira is "Admin"
        End If

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Returns the Version ID value for a given version.
    ''' </summary>
    ''' <param name="externalName">String Mantis version name</param>
    ''' <param name="xferArgs">Transfer arguments.</param>
    ''' <param name="CreateNew">Boolean if easy, create new values in Spira if the
    ''' version # does not exist on Spira. [default=true]</param>
    ''' <returns>Integer version ID</returns>
    Private Function GetVersionIDFromExternalKey(ByVal externalName As String, _
                                                 ByRef xferArgs As CopyIncidentArgs, _
                                                 Optional ByVal CreateNew As Boolean = True) As Nullable(Of Integer)
        Const FuncName As String = "GetVersionIDFromExternalKey"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        GetVersionIDFromExternalKey = Nothing

        Dim FoundKey As MantisSoapConnect.ProjectVersionData = Nothing
        ' Finds the Mantis version by name, the last match winning. The mapping is then looked up
        ' by that version's ID, because release mappings store Mantis version IDs as external
        ' keys.
        For Each item In xferArgs.mantisEnums.listReleases
            If item.name = externalName Then
                FoundKey = item
            End If
        Next
        ' A name not found among the Mantis versions returns Nothing, and no release is created.
        If FoundKey Is Nothing Then
            'Failed
        Else
            GetVersionIDFromExternalKey = GetIDFromExternalKey(FoundKey.id, _
                                                               xferArgs.spiraMappings.mapReleases, _
                                                               xferArgs.spiraProjectID, _
                                                               Nothing)

            Dim strID As String = "Null"
            If Not GetVersionIDFromExternalKey Is Nothing Then strID = GetVersionIDFromExternalKey.ToString
            LogMessage(FuncName, "TRACE: GetVersionIDFromExternalKey = " & strID & "; CreateNew = " & CreateNew.ToString, EventLogEntryType.Information, 1)
            'If we can create new values and the version was not found...
            If CreateNew AndAlso GetVersionIDFromExternalKey Is Nothing Then
                'Create a new version in SPIRA
                LogMessage(FuncName, "TRACE: CreateNew & ID Passed.", EventLogEntryType.Information, 1)
                ' FoundKey came from the same listReleases, so spiraCreateNewRelease finds its id
                ' and the new slot holds the new mapping. The lookup is then repeated on the grown
                ' array.
                ReDim Preserve xferArgs.spiraMappings.mapReleases(xferArgs.spiraMappings.mapReleases.Length)
                xferArgs.spiraMappings.mapReleases(xferArgs.spiraMappings.mapReleases.Length - 1) = spiraCreateNewRelease(FoundKey.id, xferArgs.mantisEnums.listReleases, _spiraClient, xferArgs.spiraProjectID)
                GetVersionIDFromExternalKey = GetIDFromExternalKey(FoundKey.id, _
                                                               xferArgs.spiraMappings.mapReleases, _
                                                               xferArgs.spiraProjectID, _
                                                               Nothing)
            End If
        End If

        ' A -1 result becomes Nothing, so the incident is left without a release.
        If GetVersionIDFromExternalKey = -1 Then GetVersionIDFromExternalKey = Nothing

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
#End Region

#Region "Mantis Incident Lookup Methods"
    ''' <summary>
    ''' Gets a group of 50 Mantis issues and returns them
    '''     as an array based on current page.
    ''' </summary>
    ''' <param name="inPageNum">ByRef incremented by GetIssues for
    ''' Mantis API/Web Sercie Interface--we can only pull Mantis issues
    ''' 50 at a time, so we need to increment the page number</param>
    ''' <param name="inProjectID">String Mantis project ID string.</param>
    ''' <param name="lastIssueCall">Last Issue Data[] returned in last call, used
    ''' to save on the load of the array.</param>
    ''' <returns>Array of MantisSoapConnect.IssueData[] that represents the
    ''' group of issues pulled down at one time.</returns>
    Private Function mantisRetreiveIssues(ByRef inPageNum As Integer, _
                                          ByVal inProjectID As String, _
                                          ByVal lastIssueCall() As MantisSoapConnect.IssueData) As MantisSoapConnect.IssueData()
        Const FuncName As String = "mantisRetreiveIssues"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)

        Dim Attempt As Integer
        ' Returns an empty array, not Nothing, when nothing new was read; that empty result is
        ' what ends the paging loop in Execute.
        mantisRetreiveIssues = New MantisSoapConnect.IssueData() {}
        Dim callIssues(-1) As MantisSoapConnect.IssueData

        Attempt = 1
        ' Up to six attempts. Each failure logs, moves to the next page and tries again, so a page
        ' that keeps failing is skipped. inPageNum is ByRef, so Execute continues after the last
        ' page tried.
        While Attempt <= 6
            Try
                callIssues = _mantisClient.mc_project_get_issues(_mantisLoginUser, _mantisLoginPass, inProjectID, inPageNum.ToString, MANTIS_ISSUESPERGET)
            Catch ex As Exception
                Dim msg As String = "Error pulling page #" & inPageNum.ToString & " from Mantis. Error reported:"
                LogMessage(FuncName, msg, ex, 1)
                inPageNum = inPageNum + 1
                Attempt = Attempt + 1
                Continue While
            End Try
            Exit While
        End While

        If callIssues IsNot Nothing Then
            If callIssues.Length > 0 Then
                If lastIssueCall IsNot Nothing Then
                    ' When this page's last issue ID equals the previous page's last issue ID, the
                    ' page is treated as a repeat and an empty array is returned. For example, if
                    ' page 4 came back identical to page 3, the loop ends there.
                    If lastIssueCall(lastIssueCall.GetUpperBound(0)).id <> callIssues(callIssues.GetUpperBound(0)).id Then
                        mantisRetreiveIssues = callIssues
                    End If
                Else
                    mantisRetreiveIssues = callIssues
                End If
            End If
        End If

        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
    ''' <summary>
    ''' Transfers an incident from Spira to Mantis.
    ''' </summary>
    ''' <param name="spiraIssue">RemoteIncident to be transfered.</param>
    ''' <param name="xferArgs">Lookup arguments</param>
    ''' <param name="spiraProject">Spira project to be transfered to.</param>
    ''' <param name="ReportFields">Transfer warnings defined as a custom fieldTag</param>
    ''' <returns>MantisSoapConnect.IssueData results.</returns>
    Private Function mantisCopyIncidentfromSpira(ByVal spiraIssue As SpiraImportExport.RemoteIncident, _
                                                 ByVal xferArgs As CopyIncidentArgs, _
                                                 ByVal spiraProject As SpiraImportExport.RemoteDataMapping, _
                                                 ByRef ReportFields As FieldsNoMapping.FieldTag) As MantisSoapConnect.IssueData
        Const FuncName As String = "mantisCopyIncidentfromSpira"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        mantisCopyIncidentfromSpira = Nothing

        Dim newIssue As New MantisSoapConnect.IssueData
        Try
            ' The Spira HTML description is flattened to plain text. Each date is marked as
            ' specified so the SOAP serializer sends it.
            newIssue.date_submitted = spiraIssue.CreationDate
            newIssue.date_submittedSpecified = True
            newIssue.description = HTMLRenderAsPlainText(spiraIssue.Description)
            newIssue.last_updated = spiraIssue.LastUpdateDate
            newIssue.last_updatedSpecified = True
            newIssue.project = New MantisSoapConnect.ObjectRef
            newIssue.project.id = spiraProject.ExternalKey
            newIssue.summary = spiraIssue.Name

            ' The real ID is the value that mc_issue_add returns in Execute.
            newIssue.id = "0"
            newIssue.category = spiraGetExtKeyFromInternalID(spiraIssue.IncidentTypeId, xferArgs.spiraMappings.mapType, xferArgs.spiraProjectID)
            ' A missing or unknown category falls back to the project's first Mantis category and
            ' is reported as a warning. If the project has no categories, the value is kept, and
            ' the error check in Execute then blocks the export.
            If String.IsNullOrEmpty(newIssue.category) OrElse Not mantisDoesExist(newIssue.category, xferArgs.mantisEnums.listCategories) Then
                'Mantis still does not support the ability to add categories during transfer.
                If xferArgs.mantisEnums.listCategories.Length > 0 Then
                    newIssue.category = xferArgs.mantisEnums.listCategories(0)
                End If
                ReportFields = New FieldsNoMapping.FieldTag("category", newIssue.category)
            End If

            ' Priority, severity and status go through the value mappings to Mantis enumeration
            ' names. An unmapped value gives an empty reference.
            newIssue.priority = mantisGetObjRefFromInternalID(spiraIssue.PriorityId, xferArgs.spiraMappings.mapPriority, xferArgs.spiraProjectID, xferArgs.mantisEnums.enuPriority)
            newIssue.severity = mantisGetObjRefFromInternalID(spiraIssue.SeverityId, xferArgs.spiraMappings.mapSeverity, xferArgs.spiraProjectID, xferArgs.mantisEnums.enuSeverity)
            newIssue.status = mantisGetObjRefFromInternalID(spiraIssue.IncidentStatusId, xferArgs.spiraMappings.mapStatus, xferArgs.spiraProjectID, xferArgs.mantisEnums.enuStatus)

            ' Release fields can create Mantis versions during the transfer through
            ' mantisGetVersionFromInternalID.
            newIssue.fixed_in_version = mantisGetVersionFromInternalID(spiraIssue.ResolvedReleaseId, xferArgs)
            newIssue.version = mantisGetVersionFromInternalID(spiraIssue.DetectedReleaseId, xferArgs)

            ' The handler is optional and falls back to a blank account. The reporter is required
            ' and starts from the plugin's Mantis account.
            newIssue.handler = mantisGetUserKeyFromInternalID(spiraIssue.OwnerId, xferArgs, xferArgs.spiraProjectID)
            newIssue.reporter = mantisGetUserKeyFromInternalID(spiraIssue.OpenerId, xferArgs, xferArgs.spiraProjectID, True)

            newIssue.custom_fields = mantisGenerateCustomFields(spiraIssue, xferArgs)

            'Mantis has no ids for the following values:
            newIssue.reproducibility = mantisGetObjRefFromInternalID("", {})
            ' Passing an empty list gives blank references for these fields.
            newIssue.resolution = mantisGetObjRefFromInternalID("", {})
            newIssue.projection = mantisGetObjRefFromInternalID("", {})
            newIssue.eta = mantisGetObjRefFromInternalID("", {})
            ' Exported issues get the view-state entry named "public".
            newIssue.view_state = mantisGetObjRefFromInternalID("public", xferArgs.mantisEnums.enuViewState)

            'Spira has no values for:
            '-- Target_Release 
            '-- Resolution
            '-- Build
        Catch ex As Exception
            LogMessage(FuncName, " - Error transferring incident #" & spiraIssue.IncidentId & ":", ex, 1)
            ' Any error returns Nothing for the whole issue.
            newIssue = Nothing
        End Try

        mantisCopyIncidentfromSpira = newIssue
        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function

    ''' <summary>
    ''' Checks a Mantis issue for fields that cannot be transferred.
    ''' </summary>
    ''' <param name="mantisIssue">MantisSoapConnect.IssueData</param>
    ''' <param name="spiraIncident">RemoteIncident item.</param>
    ''' <param name="xferArgs">Lookup arguments</param>
    ''' <param name="CheckForError">Boolean state if this process
    '''     is looking for an error or a warning only.</param>
    ''' <returns>fieldtag of potential issue.</returns>
    Private Function mantisCheckWarningIncidentStatus( _
                            ByVal mantisIssue As MantisSoapConnect.IssueData, _
                            ByVal spiraIncident As SpiraImportExport.RemoteIncident, _
                            ByVal xferArgs As CopyIncidentArgs, _
                            Optional ByVal CheckforError As Boolean = False) As FieldsNoMapping.FieldTag()
        Const FuncName As String = "mantisCheckWarningIncidentStatus"
        LogMessage(FuncName, "Entering", EventLogEntryType.Information, 1)
        mantisCheckWarningIncidentStatus = New FieldsNoMapping.FieldTag() {}
        Dim Reports() As FieldsNoMapping.FieldTag = New FieldsNoMapping.FieldTag() {}
        Dim Errors() As FieldsNoMapping.FieldTag = New FieldsNoMapping.FieldTag() {}

        ' Only error mode checks anything: the issue's category must be one of the project's
        ' Mantis categories, or one "category" tag is returned. Warning mode returns an empty
        ' array.
        If CheckforError AndAlso Not mantisDoesExist(mantisIssue.category, xferArgs.mantisEnums.listCategories) Then
            ReDim Preserve Errors(Errors.Length)
            Errors(Errors.Length - 1) = New FieldsNoMapping.FieldTag("category", mantisIssue.category)
        End If

        Reports = Errors

        mantisCheckWarningIncidentStatus = Reports
        LogMessage(FuncName, "Leaving", EventLogEntryType.Information, 1)
    End Function
#End Region

End Class
