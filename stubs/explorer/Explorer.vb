' Stand-in for Windows Explorer, which Apply and Undo start as
' explorer.exe /n, ::{645FF040-5081-101B-9F08-00AA002F954E} to open the Recycle Bin's window.
' There is no shell here: it says what it was asked and opens no window.
Module Explorer
    Sub Main(args As String())
        Console.WriteLine("explorer stand-in: " & String.Join(" ", args))
    End Sub
End Module
