''' <summary>
''' Stand-in for the Windows file manager (explorer.exe), which the editor starts with a folder to
''' show. Under Mono, Process.Start("explorer.exe", folder) runs the launcher stubs/bin/explorer.exe
''' (or Explorer.exe) when stubs/bin is on PATH, and it starts this program, which shows the folder by
''' listing its entries, reading backslashes as slashes.
''' </summary>
Module Explorer

    Function Main(ByVal args As String()) As Integer
        Dim folder As String = String.Join(" ", args).Replace("\"c, "/"c)
        If Not IO.Directory.Exists(folder) Then
            Console.Error.WriteLine("explorer: no such folder: " & folder)
            Return 1
        End If
        Console.WriteLine(IO.Path.GetFullPath(folder))
        For Each entry As String In IO.Directory.GetFileSystemEntries(folder)
            Console.WriteLine("    " & IO.Path.GetFileName(entry))
        Next
        Return 0
    End Function

End Module
