' Stand-in for Windows' regedit, which Undo starts as regedit /s "<folder>\currentuser.reg".
' It imports the file's HKEY_CURRENT_USER keys and their string values into the current user's
' registry, the one that Microsoft.Win32.Registry reads and writes under Mono. Other hives are
' skipped.
Module Regedit
    Private Const CurrentUser As String = "[HKEY_CURRENT_USER\"

    Sub Main(args As String())
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        For Each line In IO.File.ReadAllLines(args(args.Length - 1))
            line = line.Trim()
            If line.StartsWith("[") Then
                If key IsNot Nothing Then key.Close()
                key = Nothing
                If line.StartsWith(CurrentUser) Then key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(line.Substring(CurrentUser.Length).TrimEnd("]"c))
            ElseIf key IsNot Nothing AndAlso line.Contains("=") Then
                Dim parts = line.Split(New Char() {"="c}, 2)
                key.SetValue(If(parts(0) = "@", "", Unquote(parts(0))), Unquote(parts(1)))
            End If
        Next
        If key IsNot Nothing Then key.Close()
    End Sub

    ' "C:\\Windows" in a .reg file stands for the string C:\Windows.
    Private Function Unquote(text As String) As String
        Return text.Substring(1, text.Length - 2).Replace("\\", "\").Replace("\""", """")
    End Function
End Module
