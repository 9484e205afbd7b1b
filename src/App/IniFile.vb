Imports CydeDor
Imports System.IO
Namespace Global.App
    ''' <summary>
    ''' Profile (INI) files on any path: "[section]" lines, then "key=value" lines. Sections and
    ''' keys are matched without regard to case, the first match counts, and values are trimmed
    ''' and lose one pair of enclosing quotes. Every write goes to the file at once.
    ''' </summary>
    Friend Module IniFile
        Private trackedEntries As New Collection
        ''' <summary>
        ''' Value type: changing a copy read from trackedEntries leaves the stored entry unchanged.
        ''' </summary>
        Private Structure TrackedEntry
            Public Path As String
            Public Renames As SortedList
            Public Undo As SortedList
        End Structure

        ''' <summary>The value of key in section, or "" when the file, section or key is missing.</summary>
        Friend Function fstrGetProfileString(ByVal section As String, ByVal key As String, ByVal file As String) As String
            Dim lines As List(Of String) = ReadLines(file)
            Dim i As Integer = FindKey(lines, section, key)
            If i < 0 Then Return ""
            Dim value As String = lines(i).Substring(lines(i).IndexOf("="c) + 1).Trim
            If value.Length >= 2 AndAlso value.StartsWith("""") AndAlso value.EndsWith("""") Then value = value.Substring(1, value.Length - 2)
            Return value
        End Function

        ''' <summary>
        ''' The value as a number: an optional sign and the digits it starts with, so "210.5"
        ''' gives 210. -1 when the value is missing, starts with no digit or does not fit.
        ''' </summary>
        Friend Function ReadIntKey(ByVal section As String, ByVal key As String, ByVal file As String) As Integer
            Dim value As String = fstrGetProfileString(section, key, file)
            Dim digits As Integer = 0
            If value.StartsWith("-") OrElse value.StartsWith("+") Then digits = 1
            Do While digits < value.Length AndAlso Char.IsDigit(value(digits))
                digits += 1
            Loop
            Dim result As Integer
            If Not Integer.TryParse(value.Substring(0, digits), result) Then Return -1
            Return result
        End Function

        ''' <summary>
        ''' Writes key=value into section, adding the section or key when missing. An empty value
        ''' (or Nothing) is written as "key=", which reads back as "".
        ''' </summary>
        Friend Sub SaveValue(ByVal section As String, ByVal key As String, ByVal value As Object, ByVal file As String)
            Dim lines As List(Of String) = ReadLines(file)
            Dim line As String = key & "=" & If(value Is Nothing, "", CStr(value))
            Dim i As Integer = FindKey(lines, section, key)
            If i >= 0 Then
                lines(i) = line
            Else
                Dim first As Integer = FindSection(lines, section)
                If first < 0 Then
                    If lines.Count > 0 AndAlso lines(lines.Count - 1).Trim <> "" Then lines.Add("")
                    lines.Add("[" & section & "]")
                    lines.Add(line)
                Else
                    ' After the section's last non-blank line, so blank lines stay between sections.
                    Dim last As Integer = first
                    For j As Integer = first + 1 To SectionEnd(lines, first) - 1
                        If lines(j).Trim <> "" Then last = j
                    Next
                    lines.Insert(last + 1, line)
                End If
            End If
            WriteLines(file, lines)
        End Sub

        Friend Sub DeleteKey(ByVal section As String, ByVal key As String, ByVal file As String)
            Dim lines As List(Of String) = ReadLines(file)
            Dim i As Integer = FindKey(lines, section, key)
            If i < 0 Then Return
            lines.RemoveAt(i)
            WriteLines(file, lines)
        End Sub

        ''' <summary>Removes the section with all its keys.</summary>
        Friend Sub ClearProfileSection(ByVal section As String, ByVal file As String)
            Dim lines As List(Of String) = ReadLines(file)
            Dim first As Integer = FindSection(lines, section)
            If first < 0 Then Return
            lines.RemoveRange(first, SectionEnd(lines, first) - first)
            WriteLines(file, lines)
        End Sub

        ''' <summary>Writes are never held back, so there is nothing left to commit.</summary>
        Friend Sub Flush(ByVal file As String)
        End Sub

        ''' <summary>The names of all sections in the file, in file order.</summary>
        Friend Function getProfileList(ByVal file As String) As String()
            Dim names As New List(Of String)
            For Each line As String In ReadLines(file)
                If IsSectionLine(line) Then names.Add(SectionName(line))
            Next
            Return names.ToArray
        End Function

        ''' <summary>
        ''' The title stored in a script file, which is a profile file like the others. A script
        ''' without a stored title shows its file name.
        ''' </summary>
        Friend Function GetScriptTitle(ByVal section As String, ByVal key As String, ByVal file As String) As String
            Dim title As String = fstrGetProfileString(section, key, file)
            If title = "" Then title = Path.GetFileNameWithoutExtension(LocalPath(file))
            Return title
        End Function

        ''' <summary>Backslashes in the callers' paths become this system's separator.</summary>
        Private Function LocalPath(ByVal file As String) As String
            If file Is Nothing Then Return ""
            Return file.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Function ReadLines(ByVal file As String) As List(Of String)
            file = LocalPath(file)
            If file = "" OrElse Not IO.File.Exists(file) Then Return New List(Of String)
            Return New List(Of String)(IO.File.ReadAllLines(file))
        End Function

        Private Sub WriteLines(ByVal file As String, ByVal lines As List(Of String))
            file = LocalPath(file)
            Dim folder As String = Path.GetDirectoryName(file)
            If folder <> "" Then Directory.CreateDirectory(folder)
            IO.File.WriteAllLines(file, lines.ToArray)
        End Sub

        Private Function IsSectionLine(ByVal line As String) As Boolean
            line = line.Trim
            Return line.StartsWith("[") AndAlso line.IndexOf("]"c) > 0
        End Function

        Private Function SectionName(ByVal line As String) As String
            line = line.Trim
            Return line.Substring(1, line.IndexOf("]"c) - 1).Trim
        End Function

        ''' <summary>Index of the section's header line, or -1.</summary>
        Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
            For i As Integer = 0 To lines.Count - 1
                If IsSectionLine(lines(i)) AndAlso String.Equals(SectionName(lines(i)), If(section, "").Trim, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Index of the next section's header after first, or the line count.</summary>
        Private Function SectionEnd(ByVal lines As List(Of String), ByVal first As Integer) As Integer
            For i As Integer = first + 1 To lines.Count - 1
                If IsSectionLine(lines(i)) Then Return i
            Next
            Return lines.Count
        End Function

        ''' <summary>Index of the key's line inside the section, or -1.</summary>
        Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
            Dim first As Integer = FindSection(lines, section)
            If first < 0 Then Return -1
            For i As Integer = first + 1 To SectionEnd(lines, first) - 1
                Dim pos As Integer = lines(i).IndexOf("="c)
                If pos >= 0 AndAlso Not lines(i).TrimStart.StartsWith(";") AndAlso
                    String.Equals(lines(i).Substring(0, pos).Trim, If(key, "").Trim, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function
    End Module
End Namespace
