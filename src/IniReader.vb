Namespace workIni

    ''' <summary>
    ''' Reads and writes an INI file by the rules of the Windows profile functions: section and key
    ''' names match without regard to case, a value is trimmed and loses the quotes that enclose it,
    ''' and a write creates the file, the section or the key that is missing.
    ''' </summary>
    Public Class IniReader
        Private ReadOnly FilePath As String

        Public Sub New(path As String)
            FilePath = path
        End Sub

        Private Function ReadLines() As List(Of String)
            If Not IO.File.Exists(FilePath) Then Return New List(Of String)
            Return IO.File.ReadAllLines(FilePath).ToList()
        End Function

        ''' <summary>The name of a "[name]" line, or Nothing for any other line.</summary>
        Private Shared Function SectionOf(line As String) As String
            Dim text As String = line.Trim()
            If Not text.StartsWith("[") OrElse Not text.Contains("]") Then Return Nothing
            Return text.Substring(1, text.IndexOf("]") - 1).Trim()
        End Function

        ''' <summary>
        ''' The index of the section's header line, or -1. Past gets the index after the section's last
        ''' line that is not blank, and Ends the index of the next header (or the line count).
        ''' </summary>
        Private Shared Function FindSection(lines As List(Of String), section As String, ByRef past As Integer, ByRef ends As Integer) As Integer
            Dim start As Integer = -1
            ends = lines.Count
            For i As Integer = 0 To lines.Count - 1
                Dim name As String = SectionOf(lines(i))
                If name IsNot Nothing AndAlso start >= 0 Then
                    ends = i
                    Exit For
                ElseIf name IsNot Nothing AndAlso String.Equals(name, section, StringComparison.OrdinalIgnoreCase) Then
                    start = i
                    past = i + 1
                ElseIf start >= 0 AndAlso lines(i).Trim() <> "" Then
                    past = i + 1
                End If
            Next
            Return start
        End Function

        Private Shared Function FindKey(lines As List(Of String), section As String, key As String) As Integer
            Dim past, ends As Integer
            Dim start As Integer = FindSection(lines, section, past, ends)
            If start < 0 Then Return -1
            For i As Integer = start + 1 To past - 1
                Dim equals As Integer = lines(i).IndexOf("="c)
                If equals > 0 AndAlso String.Equals(lines(i).Substring(0, equals).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Public Function ReadString(section As String, key As String, Optional defaultValue As String = "") As String
            Dim lines As List(Of String) = ReadLines()
            Dim found As Integer = FindKey(lines, section, key)
            If found < 0 Then Return defaultValue
            Dim value As String = lines(found).Substring(lines(found).IndexOf("="c) + 1).Trim()
            If value.Length > 1 AndAlso (value(0) = """"c OrElse value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then
                value = value.Substring(1, value.Length - 2)
            End If
            Return value
        End Function

        Public Function ReadInteger(section As String, key As String, defaultValue As Integer) As Integer
            Dim value As Integer
            If Integer.TryParse(ReadString(section, key, Nothing), value) Then Return value
            Return defaultValue
        End Function

        Public Function ReadBoolean(section As String, key As String, defaultValue As Boolean) As Boolean
            Dim value As Boolean
            If Boolean.TryParse(ReadString(section, key, Nothing), value) Then Return value
            Return defaultValue
        End Function

        Public Sub Write(section As String, key As String, value As Object)
            Dim lines As List(Of String) = ReadLines()
            Dim entry As String = key & "=" & CStr(value)
            Dim found As Integer = FindKey(lines, section, key)
            Dim past, ends As Integer
            If found >= 0 Then
                lines(found) = entry
            ElseIf FindSection(lines, section, past, ends) >= 0 Then
                lines.Insert(past, entry)
            Else
                lines.Add("[" & section & "]")
                lines.Add(entry)
            End If
            IO.File.WriteAllLines(FilePath, lines)
        End Sub

        Public Sub DeleteSection(section As String)
            Dim lines As List(Of String) = ReadLines()
            Dim past, ends As Integer
            Dim start As Integer = FindSection(lines, section, past, ends)
            If start < 0 Then Return
            lines.RemoveRange(start, ends - start)
            IO.File.WriteAllLines(FilePath, lines)
        End Sub

        ''' <summary>The section names in file order; a single empty string when there are none.</summary>
        Public Function GetSectionNames() As String()
            Dim names As String() = ReadLines().Select(AddressOf SectionOf).Where(Function(name) name IsNot Nothing).ToArray()
            If names.Length = 0 Then Return New String() {""}
            Return names
        End Function
    End Class

End Namespace
