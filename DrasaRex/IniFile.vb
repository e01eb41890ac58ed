Imports System.IO

''' <summary>
''' Reads and writes keys of an INI file: [section] lines, each followed by its key=value lines.
''' Section and key names match without regard to case.
''' </summary>
Public Class IniFile
    Private ReadOnly path As String

    Public Sub New(ByVal path As String)
        Me.path = path
    End Sub

    ''' <summary>
    ''' Returns the value of key in section, or defaultValue when the file, the section or the key
    ''' is missing.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim lines As List(Of String) = ReadLines()
        Dim i As Integer = FindKey(lines, section, key)
        If i < 0 Then Return defaultValue
        Return lines(i).Substring(lines(i).IndexOf("="c) + 1).Trim()
    End Function

    ''' <summary>
    ''' Sets key in section to value, adding the section or the key where missing and creating the
    ''' file where it does not exist. Every other line stays as it was.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As List(Of String) = ReadLines()
        Dim i As Integer = FindKey(lines, section, key)
        If i >= 0 Then
            lines(i) = key & "=" & value
        Else
            Dim start As Integer = FindSection(lines, section)
            If start < 0 Then
                lines.Add("[" & section & "]")
                lines.Add(key & "=" & value)
            Else
                ' The key goes after the section's last line, before the next section.
                Dim ending As Integer = start + 1
                While ending < lines.Count AndAlso Not lines(ending).Trim().StartsWith("[")
                    ending += 1
                End While
                lines.Insert(ending, key & "=" & value)
            End If
        End If
        File.WriteAllLines(path, lines)
    End Sub

    Private Function ReadLines() As List(Of String)
        If Not File.Exists(path) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(path))
    End Function

    Private Shared Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            If String.Equals(lines(i).Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>The index of the key's line within its section, or -1.</summary>
    Private Shared Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        Dim start As Integer = FindSection(lines, section)
        If start < 0 Then Return -1
        For i As Integer = start + 1 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") Then Exit For
            Dim equals As Integer = line.IndexOf("="c)
            If equals > 0 AndAlso String.Equals(line.Substring(0, equals).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function
End Class
