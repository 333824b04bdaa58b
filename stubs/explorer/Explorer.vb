' Stand-in for Explorer and the browser, which can't be had here. Given a shortcut (.lnk) written by
' the WshShortcut stand-in, it starts the shortcut's TargetPath with its Arguments, as Windows
' would. Given anything else (a folder, a file, a shell: folder, a web address), showing it is the
' host's part: it appends the argument as one line to %windir%\explorer.log.
Module Explorer
    Sub Main(ByVal Args As String())
        If Args(0).EndsWith(".lnk", StringComparison.OrdinalIgnoreCase) Then
            Dim Shortcut = IO.File.ReadAllLines(Args(0)).ToDictionary(Function(Line) Line.Split("="c)(0), Function(Line) Line.Substring(Line.IndexOf("="c) + 1))
            Process.Start(New ProcessStartInfo(Shortcut("TargetPath"), Shortcut("Arguments")) With {.UseShellExecute = False})
        Else
            IO.File.AppendAllText(IO.Path.Combine(Environment.GetEnvironmentVariable("windir"), "explorer.log"), Args(0) & Environment.NewLine)
        End If
    End Sub
End Module
