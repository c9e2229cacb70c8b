' Stand-in for the web browser and the mail program, which these machines lack. Mono hands a link's
' target on by running a program of that exact name, so this prints the name it was run under.
Module Browser
    Sub Main()
        Console.WriteLine("opens " & Path.GetFileName(Environment.GetCommandLineArgs()(0)))
    End Sub
End Module
