' Stand-in for the Controlli library's INI file access, which cannot be had: reads and writes
' "key=value" lines in [section] blocks, section and key names compared without case.
Public Module clsINI

    Public Function INI_LEGGI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal def As Object) As String
        If Not IO.File.Exists(file) Then Return CStr(def)
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(file)
            Dim t As String = line.Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso t.Contains("=") AndAlso
                    String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return t.Substring(t.IndexOf("=") + 1).Trim()
            End If
        Next
        Return CStr(def)
    End Function

    Public Sub INI_SCRIVI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As Object)
        Dim lines As New List(Of String)
        If IO.File.Exists(file) Then
            lines.AddRange(IO.File.ReadAllLines(file))
        Else
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(file)))
        End If
        Dim entry As String = key & "=" & CStr(value)
        Dim sectionEnd As Integer = -1
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                If inSection Then sectionEnd = i + 1
            ElseIf inSection Then
                If t.Contains("=") AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = entry
                    IO.File.WriteAllLines(file, lines)
                    Return
                End If
                If t <> "" Then sectionEnd = i + 1
            End If
        Next
        If sectionEnd = -1 Then
            lines.Add("[" & section & "]")
            lines.Add(entry)
        Else
            lines.Insert(sectionEnd, entry)
        End If
        IO.File.WriteAllLines(file, lines)
    End Sub

End Module
