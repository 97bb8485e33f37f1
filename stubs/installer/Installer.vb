' Stand-in for the installer that the update wizard downloads and starts. The real one installs
' the program; this one only records, in installer.log beside itself, that it ran.
Module Installer
    Sub Main()
        ' Started by a Windows path such as "folder\setup.exe", Mono gives that path back as it is.
        Dim folder = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c))
        Dim log = IO.Path.Combine(folder, "installer.log")
        IO.File.AppendAllText(log, "Installer ran at " & DateTime.Now.ToString("s") & Environment.NewLine)
        Console.WriteLine("Installer stand-in ran; see " & log)
    End Sub
End Module
