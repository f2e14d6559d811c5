' A stand-in for Windows Management Instrumentation (WMI), which this machine lacks.
' Get answers a query "SELECT * FROM <class>" with one ManagementObject for each line of the
' file <class>.txt in the folder that the environment variable WMI_DATA names; the line is
' the object's Name, and an empty line is an object without a Name. Nothing here holds a native
' handle, so Dispose has nothing to free.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class ManagementObjectSearcher
    Implements IDisposable

    Private ReadOnly queryString As String

    Public Sub New(queryString As String)
        Me.queryString = queryString
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        Dim query As Match = Regex.Match(queryString, "^SELECT \* FROM (\w+)$", RegexOptions.IgnoreCase)
        If Not query.Success Then Throw New ManagementException("Invalid query")
        Dim folder As String = Environment.GetEnvironmentVariable("WMI_DATA")
        Dim classFile As String = Path.Combine(If(folder, ""), query.Groups(1).Value & ".txt")
        If folder Is Nothing OrElse Not File.Exists(classFile) Then Throw New ManagementException("Invalid class")
        Return New ManagementObjectCollection(File.ReadAllLines(classFile).Select(Function(line) New ManagementObject(line)).ToList())
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class ManagementObjectCollection
    Implements IEnumerable, IDisposable

    Private ReadOnly objects As List(Of ManagementObject)

    Friend Sub New(objects As List(Of ManagementObject))
        Me.objects = objects
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return objects.GetEnumerator()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class ManagementObject
    Implements IDisposable

    Private ReadOnly name As String

    Friend Sub New(name As String)
        Me.name = If(name = "", Nothing, name)
    End Sub

    Default Public ReadOnly Property Item(propertyName As String) As Object
        Get
            Return If(String.Equals(propertyName, "Name", StringComparison.OrdinalIgnoreCase), name, Nothing)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class ManagementException
    Inherits SystemException

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
