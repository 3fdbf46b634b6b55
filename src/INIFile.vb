Namespace INIFile
    ''' <summary>
    ''' Writes INI files (key=value lines under [section] headers) as Windows does.
    ''' </summary>
    Public Class INIFile

        ''' <summary>
        ''' Sets key to value in section of fileName. The file and the section are created when
        ''' missing, and every other line is kept as it was.
        ''' </summary>
        Public Shared Sub SetValue(ByVal section As String, ByVal key As String, ByVal value As String, ByVal fileName As String)
            Dim lines As New List(Of String)
            If IO.File.Exists(fileName) Then
                lines.AddRange(IO.File.ReadAllLines(fileName))
            End If
            Dim inSection As Boolean = False
            ' The index after the last non-blank line of the section, where a new key goes.
            Dim sectionEnd As Integer = -1
            For n = 0 To lines.Count - 1
                Dim line As String = lines(n).Trim
                If line.StartsWith("[") And line.Contains("]") Then
                    inSection = String.Equals(line.Substring(1, line.IndexOf("]") - 1).Trim, section, StringComparison.OrdinalIgnoreCase)
                    If inSection Then sectionEnd = n + 1
                ElseIf inSection And line <> "" Then
                    sectionEnd = n + 1
                    If line.Contains("=") AndAlso String.Equals(line.Substring(0, line.IndexOf("=")).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                        lines(n) = key & "=" & value
                        Save(lines, fileName)
                        Exit Sub
                    End If
                End If
            Next
            If sectionEnd = -1 Then
                lines.Add("[" & section & "]")
                lines.Add(key & "=" & value)
            Else
                lines.Insert(sectionEnd, key & "=" & value)
            End If
            Save(lines, fileName)
        End Sub

        Private Shared Sub Save(ByVal lines As List(Of String), ByVal fileName As String)
            IO.File.WriteAllText(fileName, String.Join(vbCrLf, lines.ToArray) & vbCrLf)
        End Sub
    End Class
End Namespace
