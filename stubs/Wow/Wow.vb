' Stand-in for the game's executable, a host program that can't be had here. It carries the file
' version of a real game build, says that it was started and with which arguments, and exits.
Module Wow

    Sub Main(ByVal args() As String)
        Console.WriteLine("Wow.exe started with arguments: " & String.Join(" ", args))
    End Sub

End Module
