' Stand-in for n.exe, the helper that Apply and Undo start from the program folder with
' "shellrefresh" to make the shell reload its icons. There is no shell here: it says what it was
' asked and does nothing else.
Module N
    Sub Main(args As String())
        Console.WriteLine("n.exe stand-in: " & String.Join(" ", args))
    End Sub
End Module
