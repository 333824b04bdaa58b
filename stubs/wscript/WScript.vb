' Stand-in for Windows Script Host running a Pin-/UnPin- script, with Shell.Application and the
' Windows 7 taskbar behind it, which can't be had here. It reads the folder (objShell.Namespace),
' the item (ParseName) and the verb the script compares against, and does what the taskbar does:
' "Pin to Taskbar" copies the item into the taskbar's folder, "Unpin from Taskbar" deletes it from
' there. As under the script's On Error Resume Next, a folder, item or verb that isn't there ends
' it silently.
Module WScript
    Sub Main(ByVal Args As String())
        Dim Script As String = IO.File.ReadAllText(Args(0))
        Dim Folder As String = Regex.Match(Script, "\.Namespace\(""(.*)""\)").Groups(1).Value
        Dim Name As String = Regex.Match(Script, "\.ParseName\(""(.*)""\)").Groups(1).Value
        Dim Item As String = IO.Path.Combine(Folder, Name)
        Dim Verb As String = Regex.Match(Script, "\) = ""(.*)"" Then").Groups(1).Value
        Dim TaskBar As String = IO.Path.Combine(Environment.GetEnvironmentVariable("AppData"), "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", "TaskBar")
        If Not IO.File.Exists(Item) Then Return
        If Verb = "Pin to Taskbar" Then
            IO.File.Copy(Item, IO.Path.Combine(TaskBar, Name), True)
        ElseIf Verb = "Unpin from Taskbar" Then
            IO.File.Delete(IO.Path.Combine(TaskBar, Name))
        End If
    End Sub
End Module
