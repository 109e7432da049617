' Part of the stand-in servers (stubs/Servers): each server keeps its whole state in one XML file
' in the data folder that the environment variable STUB_DATA names. The file is read at each call
' and written back after each change, so a person or a test sets up the input by writing it and
' reads the outcome from it.
Imports System.IO
Imports System.Xml.Serialization

Public Module StateFile

    Private Function PathOf(ByVal fileName As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("STUB_DATA"), fileName)
    End Function

    Public Function Load(Of T)(ByVal fileName As String) As T
        Using stream As FileStream = File.OpenRead(PathOf(fileName))
            Return CType(New XmlSerializer(GetType(T)).Deserialize(stream), T)
        End Using
    End Function

    Public Sub Save(Of T)(ByVal fileName As String, ByVal data As T)
        Using stream As FileStream = File.Create(PathOf(fileName))
            Call New XmlSerializer(GetType(T)).Serialize(stream, data)
        End Using
    End Sub

    ''' <summary>
    ''' The id that a new record gets: one more than the highest in use.
    ''' </summary>
    Public Function NextId(ByVal ids As IEnumerable(Of Integer)) As Integer
        Return If(ids.Any, ids.Max, 0) + 1
    End Function

End Module
