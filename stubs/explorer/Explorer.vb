' Stand-in for Windows Explorer, which these machines lack: prints the folder it was asked to open,
' reading backslashes as path separators, and that folder's listing.
Module Explorer
    Sub Main()
        Dim folder = Command().Trim(""""c, " "c).Replace("\", "/")
        Console.WriteLine("explorer.exe opens " & folder)
        For Each entry In Directory.GetFileSystemEntries(folder)
            Console.WriteLine(Path.GetFileName(entry))
        Next
    End Sub
End Module
