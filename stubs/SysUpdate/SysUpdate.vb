' Stand-in for the vendor's updater SYS-UPDATE.exe, which the login downloads and runs when the
' program's version differs from the database's. It installs nothing: it says what it is and records
' that it ran in SYS-UPDATE.log beside itself.
Module SysUpdate
    Sub Main()
        ' Started by a path with backslashes (the login's), so its folder is found from its own location.
        Dim folder As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\", "/"))
        Dim log As String = IO.Path.Combine(folder, "SYS-UPDATE.log")
        IO.File.AppendAllText(log, DateTime.Now.ToString("s") & " SYS-UPDATE stand-in ran; nothing was updated." & Environment.NewLine)
        Console.WriteLine("SYS-UPDATE stand-in: the real updater would install the new version here.")
    End Sub
End Module
