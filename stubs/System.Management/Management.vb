' Stand-in for the WMI service, which this machine can't have: the System.Management members that
' Form1 calls. Instances are read from the text file that the environment variable WMI_DATA names:
' a line [namespace\Class] starts an instance, and each Property=value line after it is one of its
' properties.

Public Class ManagementObjectSearcher
    Private ReadOnly scope As String
    Private ReadOnly queryString As String

    Public Sub New(ByVal scope As String, ByVal queryString As String)
        Me.scope = scope
        Me.queryString = queryString
    End Sub

    ' Returns, in file order, the instances of the class named after FROM in the query, in the
    ' searcher's namespace.
    Public Function [Get]() As List(Of ManagementObject)
        Dim path = Environment.GetEnvironmentVariable("WMI_DATA")
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then
            Throw New ManagementException("No WMI data: WMI_DATA names no readable file")
        End If
        Dim words = queryString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim wanted = scope & "\" & words(Array.FindIndex(words, Function(w) w.Equals("FROM", StringComparison.OrdinalIgnoreCase)) + 1)
        Dim found As New List(Of ManagementObject)
        Dim current As ManagementObject = Nothing
        For Each line In File.ReadAllLines(path)
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                current = Nothing
                If line.Substring(1, line.Length - 2).Equals(wanted, StringComparison.OrdinalIgnoreCase) Then
                    current = New ManagementObject()
                    found.Add(current)
                End If
            ElseIf current IsNot Nothing AndAlso line.Contains("=") Then
                current.properties(line.Substring(0, line.IndexOf("="c))) = line.Substring(line.IndexOf("="c) + 1)
            End If
        Next
        Return found
    End Function
End Class

Public Class ManagementObject
    Friend ReadOnly properties As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ' A property that the instance lacks reads as Nothing.
    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Dim value As String = Nothing
            properties.TryGetValue(propertyName, value)
            Return value
        End Get
    End Property
End Class

Public Class ManagementException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
