''' <summary>
''' The program's settings file: an INI file of [Section] headers and Key=Value lines. Every call
''' reads the file anew, and every write rewrites it whole, so the file always holds what was
''' chosen last.
''' </summary>
Public Class ClsIniFile
    Private ReadOnly FileName As String

    Public Sub New(_FileName As String)
        FileName = _FileName
    End Sub

    ''' <summary>
    ''' The value of Key in Section, or Default when the file, the section or the key is missing.
    ''' </summary>
    Public Function GetString(Section As String, Key As String, [Default] As String) As String
        Dim lines As List(Of String) = ReadLines()
        Dim idx As Integer = FindKey(lines, Section, Key)
        If idx < 0 Then Return [Default]
        Return lines(idx).Substring(lines(idx).IndexOf("="c) + 1)
    End Function

    ''' <summary>
    ''' As GetString, and Default too for a stored value that is not a whole number.
    ''' </summary>
    Public Function GetInteger(Section As String, Key As String, [Default] As Integer) As Integer
        Dim value As Integer
        If Integer.TryParse(GetString(Section, Key, [Default].ToString).Trim, value) Then Return value
        Return [Default]
    End Function

    ''' <summary>
    ''' Adds or replaces Key in Section, adding the section at the end when it is missing. The
    ''' other lines of the file stay as they are.
    ''' </summary>
    Public Sub WriteString(Section As String, Key As String, Value As String)
        Dim lines As List(Of String) = ReadLines()
        Dim idx As Integer = FindKey(lines, Section, Key)
        If idx >= 0 Then
            lines(idx) = Key & "=" & Value
        Else
            Dim sectionIdx As Integer = lines.FindIndex(Function(s) IsSection(s, Section))
            If sectionIdx < 0 Then
                lines.Add("[" & Section & "]")
                lines.Add(Key & "=" & Value)
            Else
                ' A new key goes after the last non-blank line of its section.
                Dim insertAt As Integer = sectionIdx + 1
                For i As Integer = sectionIdx + 1 To lines.Count - 1
                    If lines(i).Trim.StartsWith("[") Then Exit For
                    If lines(i).Trim <> "" Then insertAt = i + 1
                Next
                lines.Insert(insertAt, Key & "=" & Value)
            End If
        End If
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FileName))
        IO.File.WriteAllLines(FileName, lines)
    End Sub

    Public Sub WriteInteger(Section As String, Key As String, Value As Integer)
        WriteString(Section, Key, Value.ToString)
    End Sub

    Private Function ReadLines() As List(Of String)
        If Not IO.File.Exists(FileName) Then Return New List(Of String)
        Return IO.File.ReadAllLines(FileName).ToList
    End Function

    Private Shared Function IsSection(Line As String, Section As String) As Boolean
        Return String.Equals(Line.Trim, "[" & Section & "]", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' The line index of Key inside Section, or -1. Names are matched ignoring case.
    ''' </summary>
    Private Shared Function FindKey(Lines As List(Of String), Section As String, Key As String) As Integer
        Dim inSection As Boolean = False
        For i As Integer = 0 To Lines.Count - 1
            Dim line As String = Lines(i).Trim
            If line.StartsWith("[") Then
                inSection = IsSection(line, Section)
            ElseIf inSection AndAlso line.Contains("=") AndAlso
                String.Equals(line.Substring(0, line.IndexOf("="c)).Trim, Key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function
End Class
