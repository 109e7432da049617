' Stand-in for a Mantis server's SOAP API (mantisconnect.php), which can't be had here. It serves
' only the operations that the plug-in calls, over the plug-in's own proxy data classes, and keeps
' its state in mantis.xml in the data folder (see StateFile.vb).
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Branonor.SpiraTest.PlugIns.MantisDataSync.MantisSoapConnect

''' <summary>
''' The whole state of the stand-in Mantis server.
''' </summary>
Public Class MantisData
    Public ServerVersion As String
    <XmlElement("User")> Public Users As New List(Of MantisUser)
    <XmlElement("Project")> Public Projects As New List(Of MantisProject)
    <XmlElement("Priority")> Public Priorities As New List(Of ObjectRef)
    <XmlElement("Severity")> Public Severities As New List(Of ObjectRef)
    <XmlElement("Status")> Public Statuses As New List(Of ObjectRef)
    <XmlElement("ViewState")> Public ViewStates As New List(Of ObjectRef)
    <XmlElement("ProjectVersion")> Public Versions As New List(Of ProjectVersionData)
    <XmlElement("Issue")> Public Issues As New List(Of IssueData)
End Class

Public Class MantisUser
    Inherits AccountData
    Public password As String
End Class

''' <summary>
''' A project with the names of the users that can reach it and its categories.
''' </summary>
Public Class MantisProject
    Public id As String
    Public name As String
    <XmlElement("member")> Public Members As New List(Of String)
    <XmlElement("category")> Public Categories As New List(Of String)
End Class

<WebService([Namespace]:=MantisConnectService.NS),
 SoapRpcService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class MantisConnectService
    Inherits WebService

    Public Const NS As String = "http://futureware.biz/mantisconnect"
    Private Const FILE_NAME As String = "mantis.xml"
    Private Data As MantisData = StateFile.Load(Of MantisData)(FILE_NAME)

    Private Sub CheckLogin(ByVal username As String, ByVal password As String)
        If Not Data.Users.Any(Function(u) u.name = username AndAlso u.password = password) Then
            Throw New SoapException("Access denied for user '" & username & "'.", SoapException.ClientFaultCode)
        End If
    End Sub

    Private Function Project(ByVal project_id As String) As MantisProject
        Return Data.Projects.First(Function(p) p.id = project_id)
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_version() As <SoapElement("return")> String
        Return Data.ServerVersion
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_enum_priorities(ByVal username As String, ByVal password As String) As <SoapElement("return")> ObjectRef()
        CheckLogin(username, password)
        Return Data.Priorities.ToArray
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_enum_severities(ByVal username As String, ByVal password As String) As <SoapElement("return")> ObjectRef()
        CheckLogin(username, password)
        Return Data.Severities.ToArray
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_enum_status(ByVal username As String, ByVal password As String) As <SoapElement("return")> ObjectRef()
        CheckLogin(username, password)
        Return Data.Statuses.ToArray
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_enum_view_states(ByVal username As String, ByVal password As String) As <SoapElement("return")> ObjectRef()
        CheckLogin(username, password)
        Return Data.ViewStates.ToArray
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_projects_get_user_accessible(ByVal username As String, ByVal password As String) As <SoapElement("return")> ProjectData()
        CheckLogin(username, password)
        Return (From p In Data.Projects Where p.Members.Contains(username) Select New ProjectData With {.id = p.id, .name = p.name}).ToArray
    End Function

    ''' <summary>
    ''' The access argument is ignored, so every member of the project comes back whatever its
    ''' level, unlike Mantis, which returns only the users that have at least that access level in
    ''' the project.
    ''' </summary>
    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_project_get_users(ByVal username As String, ByVal password As String, <SoapElement(DataType:="integer")> ByVal project_id As String, <SoapElement(DataType:="integer")> ByVal access As String) As <SoapElement("return")> AccountData()
        CheckLogin(username, password)
        Dim members As List(Of String) = Project(project_id).Members
        Return (From u In Data.Users Where members.Contains(u.name)
                Select New AccountData With {.id = u.id, .name = u.name, .real_name = u.real_name, .email = u.email}).ToArray
    End Function

    ''' <summary>
    ''' There is no check that the user can reach the project, so the categories of any project come
    ''' back, whereas Mantis refuses a project that the user has no access to.
    ''' </summary>
    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_project_get_categories(ByVal username As String, ByVal password As String, <SoapElement(DataType:="integer")> ByVal project_id As String) As <SoapElement("return")> String()
        CheckLogin(username, password)
        Return Project(project_id).Categories.ToArray
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_project_get_versions(ByVal username As String, ByVal password As String, <SoapElement(DataType:="integer")> ByVal project_id As String) As <SoapElement("return")> ProjectVersionData()
        CheckLogin(username, password)
        Return Data.Versions.Where(Function(v) v.project_id = project_id).ToArray
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_project_version_add(ByVal username As String, ByVal password As String, ByVal version As ProjectVersionData) As <SoapElement("return", DataType:="integer")> String
        CheckLogin(username, password)
        version.id = StateFile.NextId(Data.Versions.Select(Function(v) CInt(v.id))).ToString
        Data.Versions.Add(version)
        StateFile.Save(FILE_NAME, Data)
        Return version.id
    End Function

    ''' <summary>
    ''' Pages through a project's issues in the order of their ids, from page 1; past the last page
    ''' the array is empty.
    ''' </summary>
    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_project_get_issues(ByVal username As String, ByVal password As String, <SoapElement(DataType:="integer")> ByVal project_id As String, <SoapElement(DataType:="integer")> ByVal page_number As String, <SoapElement(DataType:="integer")> ByVal per_page As String) As <SoapElement("return")> IssueData()
        CheckLogin(username, password)
        Return Data.Issues.Where(Function(i) i.project.id = project_id).OrderBy(Function(i) CInt(i.id)) _
                          .Skip((CInt(page_number) - 1) * CInt(per_page)).Take(CInt(per_page)).ToArray
    End Function

    ''' <summary>
    ''' The issue is stored in whatever project it names, with no check that the user may report
    ''' there, unlike Mantis, which refuses an issue in a project where the user lacks enough
    ''' access.
    ''' </summary>
    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_issue_add(ByVal username As String, ByVal password As String, ByVal issue As IssueData) As <SoapElement("return", DataType:="integer")> String
        CheckLogin(username, password)
        issue.id = StateFile.NextId(Data.Issues.Select(Function(i) CInt(i.id))).ToString
        Data.Issues.Add(issue)
        StateFile.Save(FILE_NAME, Data)
        Return issue.id
    End Function

    <WebMethod, SoapRpcMethod(RequestNamespace:=NS, ResponseNamespace:=NS)>
    Public Function mc_issue_note_add(ByVal username As String, ByVal password As String, <SoapElement(DataType:="integer")> ByVal issue_id As String, ByVal note As IssueNoteData) As <SoapElement("return", DataType:="integer")> String
        CheckLogin(username, password)
        Dim issue As IssueData = Data.Issues.First(Function(i) i.id = issue_id)
        Dim notes As New List(Of IssueNoteData)
        If issue.notes IsNot Nothing Then notes.AddRange(issue.notes)
        note.id = StateFile.NextId(Data.Issues.Where(Function(i) i.notes IsNot Nothing).SelectMany(Function(i) i.notes).Select(Function(n) CInt(n.id))).ToString
        notes.Add(note)
        issue.notes = notes.ToArray
        StateFile.Save(FILE_NAME, Data)
        Return note.id
    End Function

End Class
