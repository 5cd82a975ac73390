' Stand-in for XR_3DA.exe, the game engine, which cannot be had here: it writes the folder it runs
' in and the arguments it got to standard output, appends the arguments as one line to launch.log
' in that folder, and exits.
Module XR_3DA
    Sub Main(args As String())
        Dim line As String = String.Join(" ", args)
        Console.WriteLine(Environment.CurrentDirectory)
        Console.WriteLine(line)
        File.AppendAllText(Path.Combine(Environment.CurrentDirectory, "launch.log"), line & Environment.NewLine)
    End Sub
End Module
