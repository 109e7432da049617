' Stand-in for the data-sync service of the test-management server, which loads this plug-in and
' can't be had here. It does that service's part and no more: it reads the settings, makes an
' EventLog, creates the plug-in through IServicePlugIn, calls Setup, then Execute, and prints the
' result and the log entries that the run wrote.
'
' Usage: mono DataSyncHost.exe SETTINGS_FILE [Key=Value ...]
' The settings file holds Key=Value lines; the same pairs on the command line override it. Keys:
' DataSyncSystemId, SpiraUrl, SpiraLogin, SpiraPassword, MantisUrl, MantisLogin, MantisPassword,
' TimeOffsetHours, AutoMapUsers, TraceLogging, Custom01 to Custom05, and LastSyncDate (left out on
' a first run). The log is stored in the folder that MONO_EVENTLOG_TYPE=local:FOLDER names, or
' else in eventlog/ beside the settings file.
Imports System.IO
Imports PlugInInterfaces

Module Program

    Function Main(ByVal args() As String) As Integer
        Dim settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each line In File.ReadAllLines(args(0)).Concat(args.Skip(1))
            Dim pair() As String = line.Split(New Char() {"="c}, 2)
            If pair.Length = 2 AndAlso Not line.TrimStart.StartsWith("#") Then settings(pair(0).Trim) = pair(1).Trim
        Next
        Dim setting = Function(key As String) If(settings.ContainsKey(key), settings(key), "")

        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE")) Then
            Dim folder As String = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(args(0))), "eventlog")
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & folder)
        End If
        Dim log As New EventLog("Application", ".", "MantisDataSync")
        Dim firstEntry As Integer = If(EventLog.Exists(log.Log), log.Entries.Count, 0)

        Dim lastSyncDate As Nullable(Of Date) = Nothing
        If setting("LastSyncDate") <> "" Then lastSyncDate = Date.Parse(setting("LastSyncDate"))
        Dim serverDateTime As Date = Now
        Dim exitCode As Integer = 0

        Using plugIn As IServicePlugIn = New Branonor.SpiraTest.PlugIns.MantisDataSync.MantisDataSync
            Try
                plugIn.Setup(log, setting("TraceLogging") = "true", Val(setting("DataSyncSystemId")), _
                             setting("SpiraUrl"), setting("SpiraLogin"), setting("SpiraPassword"), _
                             setting("MantisUrl"), setting("MantisLogin"), setting("MantisPassword"), _
                             Val(setting("TimeOffsetHours")), setting("AutoMapUsers") = "true", _
                             setting("Custom01"), setting("Custom02"), setting("Custom03"), setting("Custom04"), setting("Custom05"))
                Console.WriteLine("Result: " & plugIn.Execute(lastSyncDate, serverDateTime).ToString)
                Console.WriteLine("Next LastSyncDate=" & serverDateTime.ToString("s"))
            Catch ex As Exception
                Console.WriteLine("Setup failed: " & ex.Message)
                exitCode = 1
            End Try
        End Using

        For index As Integer = firstEntry To log.Entries.Count - 1
            Dim entry As EventLogEntry = log.Entries(index)
            Console.WriteLine("--- " & entry.EntryType.ToString & " " & entry.InstanceId & vbNewLine & entry.Message)
        Next
        Return exitCode
    End Function

End Module
