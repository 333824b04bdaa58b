''' <summary>
''' The Run launcher. Pin writes a copy of it as "Run-&lt;Name&gt;.exe" and each pinned shortcut
''' targets that copy with the item's path as one quoted argument. Explorer opens what it is given:
''' a folder, a file or a shell: folder.
''' </summary>
Module Launcher
    Sub Main()
        Process.Start("explorer.exe", Command())
    End Sub
End Module
