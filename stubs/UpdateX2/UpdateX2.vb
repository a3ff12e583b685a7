' Stand-in for UpdateX2.exe, the X2 application's own updater that each update package carries
' (outside this project): it records the version it was started with, as a line in UpdateX2.log
' beside it, and exits. Under Mono its path may come with Windows separators: they are turned into this machine's.
Module UpdateX2
    Sub Main(ByVal args() As String)
        Dim exe As String = Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, IO.Path.DirectorySeparatorChar)
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetDirectoryName(exe), "UpdateX2.log"), String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
