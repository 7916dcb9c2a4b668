' Stand-in for Notepad, the Windows text editor, a host program that can't be had here. Given a
' file's path, it says that it opened the file, writes the file's text, and exits.
Module Notepad

    Sub Main(ByVal args() As String)
        Dim file As String = String.Join(" ", args)
        Console.Write("notepad.exe opened " & file & vbLf & IO.File.ReadAllText(file))
    End Sub

End Module
