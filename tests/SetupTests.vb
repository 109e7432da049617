Imports PlugInInterfaces
Imports Xunit

<Collection("servers")>
Public Class SetupTests

    <Fact>
    Public Sub Setup_RefusesAnEmptyRequiredValue()
        SyncRun.Reset()
        ' An empty Mantis password is passed to Setup, and the refusal must come as an exception
        ' with an Error entry in the log.
        Assert.ThrowsAny(Of Exception)(Sub() SyncRun.Setup(mantisPassword:=""))
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Error") AndAlso e.Contains("Not all of the required variables were set"))
        'A refused Setup leaves no level open in the log: the next one's entries start at its own.
        Assert.ThrowsAny(Of Exception)(Sub() SyncRun.Setup(mantisPassword:="", custom01:="yes"))
        ' The message's first line follows straight after Setup's own level, which shows that no
        ' level was left open by the refused Setup.
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Warning: » [Setup]" & vbCrLf & "     Error parsing"))
    End Sub

    <Theory>
    <InlineData("2.0.0", True)>
    <InlineData("1.2.0", True)>
    <InlineData("1.1.8", True)>
    <InlineData("1.1.7", False)>
    <InlineData("1.0.9", False)>
    <InlineData("0.9.9", False)>
    Public Sub Setup_TakesMantis118OrNewerOnly(ByVal version As String, ByVal supported As Boolean)
        SyncRun.Reset()
        SyncRun.Mantis.Root.Element("ServerVersion").Value = version
        If supported Then
            SyncRun.Setup().Dispose()
            ' With trace logging off, an accepted Setup writes nothing to the log.
            Assert.Empty(SyncRun.Entries())
        Else
            Dim refused As Exception = Assert.ThrowsAny(Of Exception)(Sub() SyncRun.Setup())
            Assert.Contains("Mantis version " & version & " is not supported", refused.Message)
        End If
    End Sub

    <Fact>
    Public Sub Setup_WarnsOfACustomValueThatIsNotTrueOrFalse_AndKeepsItsDefault()
        SyncRun.Reset()
        ' Only custom01 is invalid, and the run still goes ahead.
        SyncRun.Execute(custom01:="yes")
        Assert.Contains(SyncRun.Entries(), Function(e) e.StartsWith("Warning") AndAlso e.Contains("Error parsing setup value in Custom01: ""yes"". Default used."))
        'Custom01 defaults to true: the import leaves a resolution that names the Mantis issue.
        Assert.Contains(SyncRun.Items(SyncRun.Spira, SyncRun.S + "Resolution"), Function(r) r.Value.Contains("imported from Mantis issue"))
    End Sub

End Class
