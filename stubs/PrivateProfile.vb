' Stand-in for the kernel32 functions GetPrivateProfileStringA and WritePrivateProfileStringA,
' which can't be had here. It reads and writes the INI file itself, the way the callers rely on.
Module PrivateProfile

    ''' <summary>
    ''' Copies the key's value (else the default, else an empty string) into the start of the
    ''' buffer, followed by a null character, and returns the number of characters copied.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String,
                                            ByVal lpDefault As String, ByRef lpReturnedString As String,
                                            ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim at As Integer = FindKey(lines, lpApplicationName, lpKeyName)
        Dim value As String = If(lpDefault, "")
        If at >= 0 Then value = lines(at).Substring(lines(at).IndexOf("="c) + 1).Trim()
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString = value & vbNullChar & Mid(lpReturnedString, value.Length + 2)
        Return value.Length
    End Function

    ''' <summary>
    ''' Creates the file, the section and the key as needed, or replaces the value. A Nothing value
    ''' removes the key.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String,
                                              ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim at As Integer = FindKey(lines, lpApplicationName, lpKeyName)
        If at >= 0 AndAlso lpString Is Nothing Then
            lines.RemoveAt(at)
        ElseIf at >= 0 Then
            lines(at) = lpKeyName & "=" & lpString
        ElseIf lpString IsNot Nothing Then
            Dim section As Integer = lines.FindIndex(Function(l) IsSection(l, lpApplicationName))
            If section < 0 Then
                lines.Add("[" & lpApplicationName & "]")
                lines.Add(lpKeyName & "=" & lpString)
            Else
                ' The new key goes after the section's last line that is not blank.
                Dim last As Integer = section
                For i As Integer = section + 1 To lines.Count - 1
                    If lines(i).Trim().StartsWith("[") Then Exit For
                    If lines(i).Trim() <> "" Then last = i
                Next
                lines.Insert(last + 1, lpKeyName & "=" & lpString)
            End If
        End If
        System.IO.File.WriteAllBytes(lpFileName, System.Text.Encoding.Default.GetBytes(String.Join(vbCrLf, lines) & vbCrLf))
        Return 1
    End Function

    ''' <summary>The file's lines, or none when it can't be read.</summary>
    Private Function ReadProfile(ByVal path As String) As List(Of String)
        Try
            Return New List(Of String)(System.IO.File.ReadAllLines(path, System.Text.Encoding.Default))
        Catch ex As System.IO.IOException
            Return New List(Of String)
        End Try
    End Function

    Private Function IsSection(ByVal line As String, ByVal name As String) As Boolean
        Return String.Equals(line.Trim(), "[" & name & "]", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Returns the line of the key in the section, or -1. Names match without regard to case.
    ''' </summary>
    Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") Then
                inSection = IsSection(line, section)
            ElseIf inSection AndAlso line.Contains("=") AndAlso
                String.Equals(line.Substring(0, line.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

End Module
