' Stand-in for updateSS.exe, the updater, whose web site cannot be had here: it says that it ran
' and that no update information is available, and exits.
Module updateSS
    Sub Main()
        Console.WriteLine("updateSS stand-in ran: no update information is available here.")
    End Sub
End Module
