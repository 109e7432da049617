' Stand-in for a SpiraTest server's ImportExport v2.2 web service, which can't be had here. It
' serves only the operations that the plug-in calls, over the plug-in's own proxy data classes,
' and keeps its state in spira.xml in the data folder (see StateFile.vb).
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Branonor.SpiraTest.PlugIns.MantisDataSync.SpiraImportExport

''' <summary>
''' The whole state of the stand-in SpiraTest server. Custom properties are those of incidents.
''' </summary>
<XmlRoot("SpiraData", [Namespace]:=SpiraData.NS)>
Public Class SpiraData
    Public Const NS As String = "http://www.branonor.com/SpiraTest/Services/v2.2/"
    <XmlElement("User")> Public Users As New List(Of SpiraUser)
    <XmlElement("ProjectId")> Public ProjectIds As New List(Of Integer)
    <XmlElement("Release")> Public Releases As New List(Of RemoteRelease)
    <XmlElement("CustomProperty")> Public CustomProperties As New List(Of RemoteCustomProperty)
    <XmlElement("Incident")> Public Incidents As New List(Of RemoteIncident)
    <XmlElement("Resolution")> Public Resolutions As New List(Of RemoteIncidentResolution)
    <XmlElement("Mapping")> Public Mappings As New List(Of SpiraMapping)
End Class

<XmlType([Namespace]:=SpiraData.NS)>
Public Class SpiraUser
    Public UserId As Integer
    Public UserName As String
    Public Password As String
End Class

''' <summary>
''' A data mapping of a data-sync system. Kind is User, Project, FieldValue (FieldId is the
''' artifact field), Artifact, CustomProperty or CustomPropertyValue (FieldId is the custom
''' property).
''' </summary>
<XmlType([Namespace]:=SpiraData.NS)>
Public Class SpiraMapping
    Inherits RemoteDataMapping
    Public DataSyncSystemId As Integer
    Public Kind As String
    Public ArtifactTypeId As Integer
    Public FieldId As Integer
End Class

<WebService([Namespace]:=SpiraData.NS),
 SoapDocumentService(Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
Public Class SpiraImportExportService
    Inherits WebService

    Private Const FILE_NAME As String = "spira.xml"
    Private Data As SpiraData = StateFile.Load(Of SpiraData)(FILE_NAME)

    ''' <summary>
    ''' The project that Connection_ConnectToProject kept in the session; read once a call, so that
    ''' a call on project data without one fails.
    ''' </summary>
    Private ReadOnly Property ProjectId As Integer
        Get
            If Session("ProjectId") Is Nothing Then
                Throw New Exception("Not connected to a project.")
            End If
            Return CInt(Session("ProjectId"))
        End Get
    End Property

    Private Function Mappings(ByVal dataSyncSystemId As Integer, ByVal kind As String, _
                              Optional ByVal artifactTypeId As Integer = 0, Optional ByVal fieldId As Integer = 0) As RemoteDataMapping()
        Return (From m In Data.Mappings
                Where m.DataSyncSystemId = dataSyncSystemId AndAlso m.Kind = kind AndAlso m.ArtifactTypeId = artifactTypeId AndAlso m.FieldId = fieldId
                Select New RemoteDataMapping With {.ProjectId = m.ProjectId, .InternalId = m.InternalId, .ExternalKey = m.ExternalKey}).ToArray
    End Function

    Private Function FindUser(ByVal match As Func(Of SpiraUser, Boolean)) As RemoteUser
        Dim user As SpiraUser = Data.Users.FirstOrDefault(match)
        If user Is Nothing Then Return Nothing
        Return New RemoteUser With {.UserId = user.UserId, .UserName = user.UserName}
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function System_GetProductName() As String
        Return "SpiraTest"
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Connection_Authenticate(ByVal userName As String, ByVal password As String) As Boolean
        Dim user As SpiraUser = Data.Users.FirstOrDefault(Function(u) u.UserName = userName AndAlso u.Password = password)
        If user Is Nothing Then Return False
        Session("UserId") = user.UserId
        Return True
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Connection_ConnectToProject(ByVal projectId As Integer) As Boolean
        ' Only the project's existence is checked, not whether the session's user belongs to it,
        ' unlike SpiraTest, which refuses a project the user is not a member of.
        If Session("UserId") Is Nothing OrElse Not Data.ProjectIds.Contains(projectId) Then Return False
        Session("ProjectId") = projectId
        Return True
    End Function

    ''' <summary>
    ''' This and the other mapping, resolution and user calls here read no session, so they answer
    ''' before Connection_Authenticate has run, unlike SpiraTest, which requires an authenticated
    ''' session for its calls.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Function DataMapping_RetrieveUserMappings(ByVal dataSyncSystemId As Integer) As RemoteDataMapping()
        Return Mappings(dataSyncSystemId, "User")
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function DataMapping_RetrieveProjectMappings(ByVal dataSyncSystemId As Integer) As RemoteDataMapping()
        Return Mappings(dataSyncSystemId, "Project")
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function DataMapping_RetrieveFieldValueMappings(ByVal dataSyncSystemId As Integer, ByVal artifactFieldId As Integer) As RemoteDataMapping()
        Return Mappings(dataSyncSystemId, "FieldValue", 0, artifactFieldId)
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function DataMapping_RetrieveArtifactMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer) As RemoteDataMapping()
        Return Mappings(dataSyncSystemId, "Artifact", artifactTypeId)
    End Function

    <WebMethod(EnableSession:=True)>
    Public Sub DataMapping_AddArtifactMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal remoteDataMappings() As RemoteDataMapping)
        For Each m In remoteDataMappings
            Data.Mappings.Add(New SpiraMapping With {.DataSyncSystemId = dataSyncSystemId, .Kind = "Artifact", .ArtifactTypeId = artifactTypeId, _
                                                     .ProjectId = m.ProjectId, .InternalId = m.InternalId, .ExternalKey = m.ExternalKey})
        Next
        StateFile.Save(FILE_NAME, Data)
    End Sub

    <WebMethod(EnableSession:=True)>
    Public Function DataMapping_RetrieveCustomPropertyMapping(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer) As RemoteDataMapping
        Return Mappings(dataSyncSystemId, "CustomProperty", artifactTypeId, customPropertyId).FirstOrDefault
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function DataMapping_RetrieveCustomPropertyValueMappings(ByVal dataSyncSystemId As Integer, ByVal artifactTypeId As Integer, ByVal customPropertyId As Integer) As RemoteDataMapping()
        Return Mappings(dataSyncSystemId, "CustomPropertyValue", artifactTypeId, customPropertyId)
    End Function

    ''' <summary>
    ''' The artifactTypeId argument is ignored, so the project's incident properties come back for
    ''' any artifact type, unlike SpiraTest, which returns only the properties of the given type.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Function CustomProperty_RetrieveProjectProperties(ByVal artifactTypeId As Integer) As RemoteCustomProperty()
        Dim project As Integer = ProjectId
        Return Data.CustomProperties.Where(Function(p) p.ProjectId = project).ToArray
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Release_Retrieve(ByVal activeOnly As Boolean) As RemoteRelease()
        Dim project As Integer = ProjectId
        Return Data.Releases.Where(Function(r) r.ProjectId = project AndAlso (r.Active OrElse Not activeOnly)).ToArray
    End Function

    ''' <summary>
    ''' The parentReleaseId argument is ignored and every release is stored at the top level, unlike
    ''' SpiraTest, which places the new release under the given parent.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Function Release_Create(ByVal remoteRelease As RemoteRelease, <XmlElement(IsNullable:=True)> ByVal parentReleaseId As Nullable(Of Integer)) As RemoteRelease
        remoteRelease.ProjectId = ProjectId
        remoteRelease.ReleaseId = StateFile.NextId(Data.Releases.Select(Function(r) r.ReleaseId.Value))
        Data.Releases.Add(remoteRelease)
        StateFile.Save(FILE_NAME, Data)
        Return remoteRelease
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Incident_RetrieveNew(ByVal creationDate As Date) As RemoteIncident()
        Dim project As Integer = ProjectId
        Return Data.Incidents.Where(Function(i) i.ProjectId = project AndAlso i.CreationDate > creationDate).ToArray
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Incident_RetrieveById(ByVal incidentId As Integer) As RemoteIncident
        Dim project As Integer = ProjectId
        Return Data.Incidents.FirstOrDefault(Function(i) i.ProjectId = project AndAlso i.IncidentId = incidentId)
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Incident_Create(ByVal remoteIncident As RemoteIncident) As RemoteIncident
        remoteIncident.ProjectId = ProjectId
        remoteIncident.IncidentId = StateFile.NextId(Data.Incidents.Select(Function(i) i.IncidentId.Value))
        If remoteIncident.CreationDate Is Nothing Then remoteIncident.CreationDate = Now
        remoteIncident.LastUpdateDate = Now
        Data.Incidents.Add(remoteIncident)
        StateFile.Save(FILE_NAME, Data)
        Return remoteIncident
    End Function

    <WebMethod(EnableSession:=True)>
    Public Sub Incident_Update(ByVal remoteIncident As RemoteIncident)
        Dim project As Integer = ProjectId
        Dim index As Integer = Data.Incidents.FindIndex(Function(i) i.ProjectId = project AndAlso i.IncidentId = remoteIncident.IncidentId)
        If index < 0 Then Throw New Exception("Incident " & remoteIncident.IncidentId & " does not exist in the project.")
        remoteIncident.LastUpdateDate = Now
        Data.Incidents(index) = remoteIncident
        StateFile.Save(FILE_NAME, Data)
    End Sub

    <WebMethod(EnableSession:=True)>
    Public Function Incident_RetrieveResolutions(ByVal incidentId As Integer) As RemoteIncidentResolution()
        Return Data.Resolutions.Where(Function(r) r.IncidentId = incidentId).ToArray
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function Incident_AddResolutions(ByVal remoteIncidentResolutions() As RemoteIncidentResolution) As RemoteIncidentResolution()
        Data.Resolutions.AddRange(remoteIncidentResolutions)
        StateFile.Save(FILE_NAME, Data)
        Return remoteIncidentResolutions
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function User_RetrieveById(ByVal userId As Integer) As RemoteUser
        Return FindUser(Function(u) u.UserId = userId)
    End Function

    <WebMethod(EnableSession:=True)>
    Public Function User_RetrieveByUserName(ByVal userName As String) As RemoteUser
        Return FindUser(Function(u) u.UserName = userName)
    End Function

End Class
