' Stand-in for the interface assembly of the data-sync service that loads this plug-in.
' That service can't be had here; this holds only what the plug-in implements and returns.
Namespace PlugInInterfaces

    ''' <summary>
    ''' Outcome of one run of a plug-in, read by the data-sync service.
    ''' </summary>
    Public Enum ServiceReturnType
        OK
        ConfigurationError
        DataError
    End Enum

    ''' <summary>
    ''' What the data-sync service calls on a plug-in: Setup once, then Execute on each run.
    ''' </summary>
    Public Interface IServicePlugIn
        Inherits IDisposable

        Sub Setup(ByVal eventLog As EventLog, ByVal traceLogging As Boolean, ByVal dataSyncSystemId As Integer, _
                  ByVal webServiceBaseUrl As String, ByVal spiraLogin As String, ByVal spiraPassword As String, _
                  ByVal mantisURL As String, ByVal mantisLogin As String, ByVal mantisPassword As String, _
                  ByVal timeOffsetHours As Integer, ByVal autoMapUsers As Boolean, _
                  ByVal custom01 As String, ByVal custom02 As String, ByVal custom03 As String, _
                  ByVal custom04 As String, ByVal custom05 As String)

        Function Execute(ByVal lastSyncDate As Nullable(Of Date), ByVal serverDateTime As Date) As ServiceReturnType

    End Interface

End Namespace
