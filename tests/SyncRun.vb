Imports System.IO
Imports System.Xml.Linq
Imports PlugInInterfaces
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stand-in servers once for all tests, over a data folder of their own, with the
''' example data set of stubs/example as every test's starting input, and stops them at the end.
''' </summary>
Public Class StandInServers
    Implements IDisposable

    Public Const PORT As Integer = 18080
    Public Shared ReadOnly Root As String = FindRoot()

    Private Shared Function FindRoot() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(folder, "stubs", "example"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return folder
    End Function

    Private Sub Script(ByVal name As String, ByVal arguments As String)
        Using process As Process = Process.Start(New ProcessStartInfo("bash", Path.Combine(Root, "stubs", name) & " " & arguments) With {.UseShellExecute = False})
            process.WaitForExit()
            If process.ExitCode <> 0 Then Throw New Exception(name & " failed; see " & SyncRun.DataFolder)
        End Using
    End Sub

    Public Sub New()
        SyncRun.Reset()
        SyncRun.Save()
        Script("start-servers.sh", """" & SyncRun.DataFolder & """ " & PORT)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Script("stop-servers.sh", """" & SyncRun.DataFolder & """")
    End Sub
End Class

<CollectionDefinition("servers")>
Public Class ServersCollection
    Implements ICollectionFixture(Of StandInServers)
End Class

''' <summary>
''' One run of the plug-in as the data-sync service makes it: Setup, then Execute, through
''' IServicePlugIn, over the servers' files in Spira and Mantis.
''' </summary>
Public Module SyncRun
    Public ReadOnly S As XNamespace = "http://www.branonor.com/SpiraTest/Services/v2.2/"
    Public ReadOnly DataFolder As String = MakeDataFolder()
    Public Spira As XDocument
    Public Mantis As XDocument
    Public ReadOnly Log As New EventLog("Application", ".", "MantisDataSync.Tests")
    Private firstEntry As Integer

    ''' <summary>
    ''' The servers' data folder, which also holds the event log: Mono stores entries there once
    ''' MONO_EVENTLOG_TYPE names it, before the first EventLog is made.
    ''' </summary>
    Private Function MakeDataFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "MantisDataSync.Tests." & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(folder, "eventlog"))
        Return folder
    End Function

    ''' <summary>
    ''' Starts again from the example data set; Save writes it for the next run.
    ''' </summary>
    Public Sub Reset()
        Spira = XDocument.Load(Path.Combine(StandInServers.Root, "stubs", "example", "spira.xml"))
        Mantis = XDocument.Load(Path.Combine(StandInServers.Root, "stubs", "example", "mantis.xml"))
    End Sub

    Public Sub Save()
        Spira.Save(Path.Combine(DataFolder, "spira.xml"))
        Mantis.Save(Path.Combine(DataFolder, "mantis.xml"))
    End Sub

    Public Sub Reload()
        Spira = XDocument.Load(Path.Combine(DataFolder, "spira.xml"))
        Mantis = XDocument.Load(Path.Combine(DataFolder, "mantis.xml"))
    End Sub

    Public Function Setup(Optional ByVal mantisPassword As String = "mantis-pass", Optional ByVal custom01 As String = "true") As IServicePlugIn
        Save()
        firstEntry = If(EventLog.Exists(Log.Log), Log.Entries.Count, 0)
        Dim plugIn As IServicePlugIn = New Branonor.SpiraTest.PlugIns.MantisDataSync.MantisDataSync
        plugIn.Setup(Log, False, 1, "http://127.0.0.1:" & StandInServers.PORT, "administrator", "spira-pass", _
                     "http://127.0.0.1:" & StandInServers.PORT & "/mantis", "sync", mantisPassword, 0, False, _
                     custom01, "true", "true", "true", "false")
        Return plugIn
    End Function

    ''' <summary>
    ''' Setup and Execute on the current data; the servers' files are read back after the run.
    ''' </summary>
    Public Function Execute(Optional ByVal lastSyncDate As Nullable(Of Date) = Nothing, Optional ByVal custom01 As String = "true") As ServiceReturnType
        Using plugIn As IServicePlugIn = Setup(custom01:=custom01)
            Execute = plugIn.Execute(lastSyncDate, Now)
        End Using
        Reload()
    End Function

    ''' <summary>
    ''' The messages that the last run wrote to the event log, with their types.
    ''' </summary>
    Public Function Entries() As List(Of String)
        Dim messages As New List(Of String)
        For index As Integer = firstEntry To Log.Entries.Count - 1
            messages.Add(Log.Entries(index).EntryType.ToString & ": " & Log.Entries(index).Message)
        Next
        Return messages
    End Function

    Public Function Items(ByVal doc As XDocument, ByVal name As XName) As List(Of XElement)
        Return doc.Root.Elements(name).ToList
    End Function

    Public Function Incident(ByVal id As Integer) As XElement
        Return Items(Spira, S + "Incident").Single(Function(i) CInt(i.Element(S + "IncidentId")) = id)
    End Function

    Public Function Issue(ByVal id As Integer) As XElement
        Return Items(Mantis, "Issue").Single(Function(i) CInt(i.Element("id")) = id)
    End Function
End Module
