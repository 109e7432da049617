Imports System.Xml.Linq
Imports PlugInInterfaces
Imports Xunit

<Collection("servers")>
Public Class SyncTests
    Private Shared ReadOnly S As XNamespace = SyncRun.S

    ''' <summary>
    ''' Element gives Nothing for a missing child, so a missing field ends in a
    ''' NullReferenceException rather than a failed assertion.
    ''' </summary>
    Private Shared Function Value(ByVal element As XElement, ByVal name As String) As String
        Return element.Element(S + name).Value
    End Function

    ''' <summary>
    ''' The Spira artifact mappings of a type (3 incident, 4 release), as external key to internal id.
    ''' </summary>
    Private Shared Function ArtifactMappings(ByVal artifactTypeId As Integer) As Dictionary(Of String, Integer)
        ' The keys are Mantis ids as text. ToDictionary throws on a repeated key, so an issue or
        ' version that was mapped twice fails the test here.
        Return SyncRun.Items(SyncRun.Spira, S + "Mapping") _
            .Where(Function(m) Value(m, "Kind") = "Artifact" AndAlso CInt(Value(m, "ArtifactTypeId")) = artifactTypeId) _
            .ToDictionary(Function(m) Value(m, "ExternalKey"), Function(m) CInt(Value(m, "InternalId")))
    End Function

    ''' <summary>
    ''' Gives the text of each resolution of the incident, matched by IncidentId alone.
    ''' </summary>
    Private Shared Function Resolutions(ByVal incidentId As Integer) As List(Of String)
        Return SyncRun.Items(SyncRun.Spira, S + "Resolution").Where(Function(r) CInt(Value(r, "IncidentId")) = incidentId) _
            .Select(Function(r) Value(r, "Resolution")).ToList
    End Function

    <Fact>
    Public Sub Import_BringsANewMantisIssueIntoSpira()
        SyncRun.Reset()
        ' No last sync date is passed, so this is treated as a first run over the example data.
        Assert.Equal(ServiceReturnType.OK, SyncRun.Execute())

        ' Looks up the Spira incident that Mantis issue 1 became. A KeyNotFoundException here
        ' means the issue was never mapped.
        Dim incident As XElement = SyncRun.Incident(ArtifactMappings(3)("1"))
        Assert.Equal("Invoice number skips a value", Value(incident, "Name"))
        Assert.Equal("2", Value(incident, "IncidentStatusId"))      'assigned
        Assert.Equal("1", Value(incident, "PriorityId"))            'high
        Assert.Equal("1", Value(incident, "SeverityId"))            'major
        Assert.Equal("1", Value(incident, "IncidentTypeId"))        'General
        Assert.Equal("2", Value(incident, "OpenerId"))              'fred
        Assert.Equal("1", Value(incident, "OwnerId"))               'sync
        Assert.Equal("Chrome", Value(incident, "Text01"))           'custom field Browser
        'Mantis version 2.0 had no Spira release: one is created and mapped.
        Dim release As XElement = SyncRun.Items(SyncRun.Spira, S + "Release").Single(Function(r) Value(r, "ReleaseId") = Value(incident, "DetectedReleaseId"))
        Assert.Equal("2.0", Value(release, "VersionNumber"))
        ' The Mantis version with id 1 is mapped, as type 4, to the release that was just created.
        Assert.Equal(CInt(Value(release, "ReleaseId")), ArtifactMappings(4)("1"))
        Dim notes As List(Of String) = Resolutions(CInt(Value(incident, "IncidentId")))
        Assert.Contains("Happens since 2.0.", notes)
        Assert.Contains("Checked on the test system.", notes)
        Assert.Contains(notes, Function(n) n.Contains("imported from Mantis issue") AndAlso n.Contains("/mantis/view.php?id=1'"))
        ' The two new issues are the two issues in the example Mantis data.
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("SuccessAudit") AndAlso e.Contains("Mantis to Spira complete. 2 new issues, 0 updated issues"))
    End Sub

    <Fact>
    Public Sub Import_ReportsAValueWithNoMappingAsAWarning()
        SyncRun.Reset()
        Dim status As XElement = SyncRun.Issue(2).Element("status")
        ' Status 20 "feedback" has no field-value mapping, so the run returns ConfigurationError
        ' instead of stopping.
        status.Element("id").Value = "20"
        status.Element("name").Value = "feedback"
        Assert.Equal(ServiceReturnType.ConfigurationError, SyncRun.Execute())
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Warning") AndAlso e.Contains("- Field 'status' with value 'feedback' has no mapping."))
    End Sub

    <Fact>
    Public Sub Update_CarriesAChangedMantisIssueAndItsNewNotesOnly()
        SyncRun.Reset()
        SyncRun.Execute()
        Dim changed As XElement = SyncRun.Issue(1)
        changed.Element("summary").Value = "Invoice number skips two values"
        ' This date is later than the sync date of 2026-12-10 passed below, which is what marks
        ' issue 1 as changed.
        changed.Element("last_updated").Value = "2026-12-20T09:30:00"
        changed.Element("notes").Add(New XElement("IssueNoteData", New XElement("id", "9"), _
            New XElement("reporter", New XElement("id", "2"), New XElement("name", "fred")), _
            New XElement("text", "Also after a credit note."), New XElement("date_submitted", "2026-12-20T09:30:00")))
        'Changed, but not since the last sync date: left as it was.
        SyncRun.Issue(2).Element("summary").Value = "Footer"

        Assert.Equal(ServiceReturnType.OK, SyncRun.Execute(New Date(2026, 12, 10)))
        Dim incident As XElement = SyncRun.Incident(ArtifactMappings(3)("1"))
        Assert.Equal("Invoice number skips two values", Value(incident, "Name"))
        Dim notes As List(Of String) = Resolutions(CInt(Value(incident, "IncidentId")))
        ' Each note text appears exactly once: the new note is added and the note imported by the
        ' first run is not added again.
        Assert.Equal(1, notes.Where(Function(n) n = "Also after a credit note.").Count)
        Assert.Equal(1, notes.Where(Function(n) n = "Happens since 2.0.").Count)
        ' Issue 2 keeps the name it had after the first run, so the summary "Footer" was not
        ' carried over.
        Assert.Equal("Report footer shows last year", Value(SyncRun.Incident(ArtifactMappings(3)("2")), "Name"))
        Assert.Contains(SyncRun.Entries(), Function(e) e.Contains("Mantis to Spira complete. 0 new issues, 1 updated issues"))
    End Sub

    <Fact>
    Public Sub Export_SendsANewSpiraIncidentToMantis()
        SyncRun.Reset()
        ' Gives incident 1 a resolved release as well, the same release 1 as its detected release,
        ' so both Mantis version fields must point to a single Mantis version.
        SyncRun.Incident(1).Element(S + "DetectedReleaseId").AddAfterSelf(New XElement(S + "ResolvedReleaseId", 1))
        Assert.Equal(ServiceReturnType.OK, SyncRun.Execute())

        ' Single fails if Spira incident 1 was exported more than once or not at all.
        Dim issueId As String = ArtifactMappings(3).Single(Function(m) m.Value = 1).Key
        Dim issue As XElement = SyncRun.Issue(CInt(issueId))
        Assert.Equal("Report totals are rounded", issue.Element("summary").Value)
        Assert.Equal("1", issue.Element("project").Element("id").Value)
        Assert.Equal("Reports", issue.Element("category").Value)
        Assert.Equal("high", issue.Element("priority").Element("name").Value)
        Assert.Equal("minor", issue.Element("severity").Element("name").Value)
        Assert.Equal("new", issue.Element("status").Element("name").Value)
        Assert.Equal("fred", issue.Element("reporter").Element("name").Value)
        'Spira release 1 had no Mantis version: one is created, mapped, and found again for the other field.
        Dim version As XElement = SyncRun.Items(SyncRun.Mantis, "ProjectVersion").Single(Function(v) v.Element("name").Value = issue.Element("version").Value)
        Assert.Equal("First release (1.0) [Imported]", version.Element("name").Value)
        ' The null-conditional turns a missing fixed_in_version into Nothing, so the test fails on
        ' Equal rather than throwing.
        Assert.Equal(version.Element("name").Value, issue.Element("fixed_in_version")?.Value)
        Assert.Equal(1, ArtifactMappings(4)(version.Element("id").Value))
        ' Only the incident's own resolution becomes a note; the run adds no note of its own to
        ' the new issue.
        Assert.Equal({"Seen on every report of December."}, issue.Element("notes").Elements.Select(Function(n) n.Element("text").Value))
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("SuccessAudit") AndAlso e.Contains("Spira to Mantis complete. 1 new issues, 0 issues with errors."))
    End Sub

    <Fact>
    Public Sub Export_ReportsAnIncidentWithNoMantisCategoryAsAnError()
        SyncRun.Reset()
        SyncRun.Mantis.Root.Element("Project").Elements("category").Remove()
        Assert.Equal(ServiceReturnType.DataError, SyncRun.Execute())
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Error") AndAlso e.Contains("Syncronization errors:" & vbCrLf & "     - Field 'category' with value 'Reports' has no mapping."))
        ' Still only the two example issues: nothing reached Mantis, and incident 1 got no
        ' mapping.
        Assert.Equal(2, SyncRun.Items(SyncRun.Mantis, "Issue").Count)
        Assert.DoesNotContain(1, ArtifactMappings(3).Values)
    End Sub

    <Fact>
    Public Sub AProjectTheMantisUserCannotReachIsSkipped()
        SyncRun.Reset()
        ' Without "sync" among the members, mc_projects_get_user_accessible leaves project 1 out,
        ' so neither direction touches it.
        SyncRun.Mantis.Root.Element("Project").Elements("member").Where(Function(m) m.Value = "sync").Remove()
        SyncRun.Execute()
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Error") AndAlso e.Contains("User 'sync' has no access to project '1' in Mantis."))
        Assert.Single(SyncRun.Items(SyncRun.Spira, S + "Incident"))
        Assert.Equal(2, SyncRun.Items(SyncRun.Mantis, "Issue").Count)
    End Sub

    <Fact>
    Public Sub ARunStoppedByAnError_IsNotReportedAsOK_AndLeavesNoLevelOpenInTheLog()
        SyncRun.Reset()
        ' A wrong Spira password makes Connection_Authenticate return False, and the run ends as
        ' DataError.
        SyncRun.Spira.Root.Element(S + "User").Element(S + "Password").Value = "changed"
        Assert.Equal(ServiceReturnType.DataError, SyncRun.Execute())
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Error") AndAlso e.Contains("Invalid credentials"))
        'The next run's entries open with its own level only.
        SyncRun.Reset()
        SyncRun.Execute()
        ' Every entry of the clean run must sit under its own Execute level; an open level left
        ' over from the failed run would make this fail.
        Assert.All(SyncRun.Entries(), Sub(e) Assert.StartsWith("SuccessAudit: » [Execute]" & vbCrLf & "     Syncronization", e))
    End Sub

    <Fact>
    Public Sub Import_PagesThroughAllOfAProjectsIssues()
        SyncRun.Reset()
        Dim template As XElement = SyncRun.Issue(2)
        ' Adds 58 copies of issue 2 with ids 3 to 60. Together with the example's two issues that
        ' gives 60 Mantis issues, and with the one incident already in Spira, 61 incidents are
        ' expected.
        For id As Integer = 3 To 60
            Dim copy As New XElement(template)
            copy.Element("id").Value = id.ToString
            copy.Element("notes").Remove()
            SyncRun.Mantis.Root.Add(copy)
        Next
        SyncRun.Execute()
        Assert.Equal(61, SyncRun.Items(SyncRun.Spira, S + "Incident").Count)
        Assert.Contains(SyncRun.Entries(), Function(e) e.Contains("Mantis to Spira complete. 60 new issues"))
    End Sub

    <Fact>
    Public Sub Lookups_TakeTheMappingsOfTheProjectOrOfNoProject()
        SyncRun.Reset()
        ' Finds the single FieldValue mapping for a field id and a Mantis value. The
        ' null-conditional lets mappings without a FieldId be skipped, and Single throws unless
        ' exactly one matches.
        Dim mapping = Function(fieldId As Integer, key As String) SyncRun.Items(SyncRun.Spira, S + "Mapping") _
            .Single(Function(m) Value(m, "Kind") = "FieldValue" AndAlso m.Element(S + "FieldId")?.Value = fieldId.ToString AndAlso Value(m, "ExternalKey") = key)
        ' Ties "assigned" to project 1 and both "high" and "minor" to project 2, while the run
        ' works on project 1.
        mapping(3, "assigned").AddFirst(New XElement(S + "ProjectId", 1))
        mapping(2, "high").AddFirst(New XElement(S + "ProjectId", 2))
        mapping(1, "minor").AddFirst(New XElement(S + "ProjectId", 2))

        Assert.Equal(ServiceReturnType.ConfigurationError, SyncRun.Execute())
        Dim imported As XElement = SyncRun.Incident(ArtifactMappings(3)("1"))
        Assert.Equal("2", Value(imported, "IncidentStatusId"))
        ' "high" now belongs to project 2 only, so the import finds no priority for project 1 and
        ' stores -1 with a warning.
        Assert.Equal("-1", Value(imported, "PriorityId"))
        Assert.Equal("1", Value(imported, "SeverityId"))
        Assert.Contains(SyncRun.Entries(), Function(e) e.Contains("- Field 'priority' with value 'high' has no mapping."))
        'The other way, Spira's severity 2 (minor) of project 1 has no Mantis value.
        Dim exported As XElement = SyncRun.Issue(CInt(ArtifactMappings(3).Single(Function(m) m.Value = 1).Key))
        ' Spira severity 2 maps to "minor" only in project 2, so the exported issue's severity
        ' name is empty.
        Assert.Equal("", exported.Element("severity").Element("name").Value)
        Assert.Equal("new", exported.Element("status").Element("name").Value)
    End Sub

End Class
