Imports System.Collections.Generic
Imports System.IO
Imports System.Text

''' <summary>
''' Reads and writes [Section] / key=value text (UTF-8). Names match case-insensitively; a missing
''' file, section or key gives the default.
''' </summary>
Public Class IniFile
    Private path As String

    Public Sub New(ByVal path As String)
        Me.path = path
    End Sub

    Public Function GetString(ByVal section As String, ByVal key As String, ByVal def As String) As String
        If Not File.Exists(path) Then Return def
        Dim sec As String = Nothing
        For Each line As String In File.ReadAllLines(path, Encoding.UTF8)
            Dim s As String = line.Trim()
            If s.StartsWith("[") And s.EndsWith("]") Then
                sec = s.Substring(1, s.Length - 2)
            ElseIf Same(sec, section) And Same(KeyOf(s), key) Then
                Return s.Substring(s.IndexOf("=") + 1).Trim()
            End If
        Next
        Return def
    End Function

    ''' <summary>
    ''' Replaces the key's line, or adds the key after the section's last line (and the section at
    ''' the end when missing), then writes the file back.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(path) Then lines.AddRange(File.ReadAllLines(path, Encoding.UTF8))
        Dim sec As String = Nothing, pos As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim s As String = lines(i).Trim()
            If s.StartsWith("[") And s.EndsWith("]") Then
                If pos >= 0 Then Exit For
                sec = s.Substring(1, s.Length - 2)
                If Same(sec, section) Then pos = i + 1
            ElseIf pos >= 0 And Same(KeyOf(s), key) Then
                lines(i) = key & "=" & value
                pos = -2
                Exit For
            ElseIf pos >= 0 And s <> "" Then
                pos = i + 1
            End If
        Next
        If pos = -1 Then
            lines.Add("[" & section & "]")
            pos = lines.Count
        End If
        If pos >= 0 Then lines.Insert(pos, key & "=" & value)
        File.WriteAllLines(path, lines.ToArray())
    End Sub

    Private Function KeyOf(ByVal s As String) As String
        If s.IndexOf("=") < 0 Then Return Nothing
        Return s.Substring(0, s.IndexOf("="))
    End Function

    Private Function Same(ByVal a As String, ByVal b As String) As Boolean
        Return a IsNot Nothing AndAlso String.Equals(a.Trim(), b, StringComparison.OrdinalIgnoreCase)
    End Function
End Class
