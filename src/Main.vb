' Lets the user pin shell folders and chosen paths to the taskbar and unpin them again. Pin writes
' a launcher exe, a shortcut to it and a VBScript into PinDirectory, then runs the script, which
' invokes the shell's taskbar verb on that shortcut. UnPin runs the same script template against
' the taskbar's own copy. Both wait a second and call Reload, which rebuilds the pinned list and
' button states from TaskBarDirectory, while CheckBoxes sets each fixed checkbox from that same
' folder. Checkbox handlers, Add Item and Unpin all funnel into Pin and UnPin, and Load creates
' PinDirectory before syncing the boxes and the list.
Imports System.IO
''' <summary>
''' Main form. A pin counts as present when a shortcut named "&lt;Name&gt;.lnk" exists in
''' TaskBarDirectory, so the checkboxes, the list and the duplicate check all derive from that
''' folder rather than from state held here.
''' </summary>
Public Class Main
    ''' <summary>
    ''' Each pinned name leaves "Run-&lt;Name&gt;.exe", "&lt;Name&gt;.lnk" and a "Pin-"/"UnPin-"
    ''' script here. Name is used verbatim in these file names, so Add Item refuses a name with a
    ''' character not allowed in file names.
    ''' </summary>
    Dim PinDirectory As String = Environment.GetEnvironmentVariable("windir") & "\W7TIP\"
    ''' <summary>
    ''' The taskbar keeps its pinned shortcuts in this folder. Pin state is read here, never from
    ''' PinDirectory.
    ''' </summary>
    Dim TaskBarDirectory As String = Environment.GetEnvironmentVariable("AppData") & "\Microsoft\Internet Explorer\Quick Launch\User Pinned\TaskBar\"
    ''' <summary>
    ''' VBScript template filled by String.Format, where {0} is the folder holding the shortcut, {1}
    ''' its name without ".lnk" and {2} the verb text. It walks the shortcut's shell verbs, drops
    ''' the "&amp;" marks from each verb name, and runs the one whose name then equals {2} exactly.
    ''' Under On Error Resume Next any failure, such as a missing folder or shortcut, ends silently,
    ''' and nothing is pinned or unpinned. Doubled quotes are VB escapes that become single quotes
    ''' in the script, and any literal brace added here would have to be written as {{ or }} for
    ''' String.Format.
    ''' </summary>
    Dim Script As String = "On Error Resume Next
Const CSIDL_COMMON_PROGRAMS = 23
Const CSIDL_PROGRAMS = 2
Set objShell = CreateObject(""Shell.Application"")
Set objFolder = objShell.Namespace(""{0}"")
Set objFolderItem = objFolder.ParseName(""{1}.lnk"")
Set colVerbs = objFolderItem.Verbs
For Each objVerb in colVerbs
If Replace(objVerb.name, ""&"", """") = ""{2}"" Then objVerb.DoIt
Next"
    ''' <summary>
    ''' Windows Script Host shell object from the IWshRuntimeLibrary COM interop; in this form it is
    ''' used only to create and save .lnk files.
    ''' </summary>
    Dim WSShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShellClass
    ''' <summary>
    ''' Holds the last shortcut Pin built; Pin replaces it on every call and nothing else reads it.
    ''' </summary>
    Dim Shortcut As IWshRuntimeLibrary.WshShortcut
    ''' <summary>
    ''' Builds the files for Name in PinDirectory, runs the pin script, then refreshes the list. For
    ''' Pin("Computer", "imageres.dll", 104, "shell:MyComputerFolder") the shortcut is
    ''' PinDirectory\Computer.lnk, its target is PinDirectory\Run-Computer.exe and its argument is
    ''' "shell:MyComputerFolder" in quotes. The exe and script are written with append set to False,
    ''' so pinning a name again rebuilds its files.
    ''' </summary>
    Sub Pin(ByVal Name As String, ByVal IconLocation As String, ByVal IconNo As Integer, ByVal Path As String)
        My.Computer.FileSystem.WriteAllBytes(PinDirectory & "Run-" & Name & ".exe", My.Resources.Run, False) 'Write the exe file
        ' CreateShortcut only builds the object in memory; nothing reaches the disk until Save.
        Me.Shortcut = WSShell.CreateShortcut(PinDirectory & Name & ".lnk")
        ' IconLocation takes the "file,index" form, so the call above gives "imageres.dll,104".
        Me.Shortcut.IconLocation = IconLocation & "," & IconNo
        Me.Shortcut.TargetPath = PinDirectory & "Run-" & Name & ".exe"
        ' Path is wrapped in quotes so that a path containing spaces reaches the exe as one
        ' argument.
        Me.Shortcut.Arguments = """" & Path & """"
        Me.Shortcut.Save()
        ' ASCII encoding turns any non-ASCII character in PinDirectory or Name into "?", and the
        ' script then looks for a shortcut that does not exist.
        My.Computer.FileSystem.WriteAllText(PinDirectory & "Pin-" & Name & ".vbs", String.Format(Script, PinDirectory, Name, "Pin to Taskbar"), False, System.Text.Encoding.ASCII)
        ' Process.Start returns as soon as the script is launched. The sleep gives it time to
        ' finish before Reload reads TaskBarDirectory; if it takes longer, the list stays stale
        ' until the next Reload.
        Process.Start("wscript.exe", """" & PinDirectory & "Pin-" & Name & ".vbs""")
        System.Threading.Thread.Sleep(1000)
        Reload()
    End Sub
    Sub UnPin(ByVal Name As String)
        ' Unpinning runs the verb on the shortcut in TaskBarDirectory, the taskbar's copy, while
        ' pinning runs it on the one in PinDirectory. The files in PinDirectory are not removed
        ' here.
        My.Computer.FileSystem.WriteAllText(PinDirectory & "UnPin-" & Name & ".vbs", String.Format(Script, Me.TaskBarDirectory, Name, "Unpin from Taskbar"), False, System.Text.Encoding.ASCII)
        Process.Start("wscript.exe", """" & PinDirectory & "UnPin-" & Name & ".vbs""")
        ' Same one-second wait as in Pin before the list is rebuilt from TaskBarDirectory.
        System.Threading.Thread.Sleep(1000)
        Reload()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from every .lnk in TaskBarDirectory and sets both buttons' Enabled state.
    ''' It also runs on each edit of the three text boxes, so Add Item is enabled only while all
    ''' three hold text. The list holds file names with their extension, for example "Computer.lnk",
    ''' and bUnpinItem_Click and the double-click handler depend on that form.
    ''' </summary>
    Sub Reload() Handles tbPath.TextChanged, tbIcon.TextChanged, tbIconNo.TextChanged
        ' GetFileSystemInfos throws DirectoryNotFoundException when TaskBarDirectory does not
        ' exist.
        lbCurrentlyPinnedItems.DataSource = Array.ConvertAll(New IO.DirectoryInfo(TaskBarDirectory).GetFileSystemInfos("*.lnk"), Function(Item) Item.Name)
        If lbCurrentlyPinnedItems.Items.Count = 0 Then
            bUnpinItem.Enabled = False
        Else
            bUnpinItem.Enabled = True
        End If
        ' tbIconNo accepts only digits and Backspace from the keyboard, so non-empty text here
        ' normally parses with Val in bAddItem_Click.
        If tbPath.Text = "" Or tbIcon.Text = "" Or tbIconNo.Text = "" Then
            bAddItem.Enabled = False
        Else
            bAddItem.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' True only if "&lt;Name&gt;.lnk" exists in TaskBarDirectory. Case follows the file system's
    ''' rules.
    ''' </summary>
    Function Check(ByVal Name As String) As Boolean
        Return My.Computer.FileSystem.FileExists(TaskBarDirectory & Name & ".lnk")
    End Function
    ''' <summary>
    ''' Sets each fixed checkbox from whether its shortcut is in TaskBarDirectory, and the name
    ''' tested for each box is the same Name its handler passes to Pin and UnPin. Changing
    ''' CheckState raises CheckedChanged, so any box whose state changes here also runs its
    ''' handler's Pin or UnPin.
    ''' </summary>
    Sub CheckBoxes()
        If Check("Computer") Then
            cbComputer.CheckState = CheckState.Checked
        Else
            cbComputer.CheckState = CheckState.Unchecked
        End If
        If Check("Recycle Bin") Then
            cbRecycleBin.CheckState = CheckState.Checked
        Else
            cbRecycleBin.CheckState = CheckState.Unchecked
        End If
        If Check("Control Panel") Then
            cbControlPanel.CheckState = CheckState.Checked
        Else
            cbControlPanel.CheckState = CheckState.Unchecked
        End If
        If Check("Network") Then
            cbNetwork.CheckState = CheckState.Checked
        Else
            cbNetwork.CheckState = CheckState.Unchecked
        End If
        If Check("User Files") Then
            cbUserFiles.CheckState = CheckState.Checked
        Else
            cbUserFiles.CheckState = CheckState.Unchecked
        End If
        If Check("Documents") Then
            cbDocuments.CheckState = CheckState.Checked
        Else
            cbDocuments.CheckState = CheckState.Unchecked
        End If
        If Check("Pictures") Then
            cbPictures.CheckState = CheckState.Checked
        Else
            cbPictures.CheckState = CheckState.Unchecked
        End If
        If Check("Music") Then
            cbMusic.CheckState = CheckState.Checked
        Else
            cbMusic.CheckState = CheckState.Unchecked
        End If
        If Check("Videos") Then
            cbVideos.CheckState = CheckState.Checked
        Else
            cbVideos.CheckState = CheckState.Unchecked
        End If
        If Check("Downloads") Then
            cbDownloads.CheckState = CheckState.Checked
        Else
            cbDownloads.CheckState = CheckState.Unchecked
        End If
        If Check("Favorites") Then
            cbFavorites.CheckState = CheckState.Checked
        Else
            cbFavorites.CheckState = CheckState.Unchecked
        End If
        If Check("Games") Then
            cbGames.CheckState = CheckState.Checked
        Else
            cbGames.CheckState = CheckState.Unchecked
        End If
        If Check("History") Then
            cbHistory.CheckState = CheckState.Checked
        Else
            cbHistory.CheckState = CheckState.Unchecked
        End If
        If Check("Contacts") Then
            cbContacts.CheckState = CheckState.Checked
        Else
            cbContacts.CheckState = CheckState.Unchecked
        End If
        If Check("Start Menu") Then
            cbStartMenu.CheckState = CheckState.Checked
        Else
            cbStartMenu.CheckState = CheckState.Unchecked
        End If
        If Check("Startup") Then
            cbStartup.CheckState = CheckState.Checked
        Else
            cbStartup.CheckState = CheckState.Unchecked
        End If
        If Check("Users") Then
            cbUsers.CheckState = CheckState.Checked
        Else
            cbUsers.CheckState = CheckState.Unchecked
        End If
        If Check("Public") Then
            cbPublic.CheckState = CheckState.Checked
        Else
            cbPublic.CheckState = CheckState.Unchecked
        End If
        If Check("Program Files") Then
            cbProgramFiles.CheckState = CheckState.Checked
        Else
            cbProgramFiles.CheckState = CheckState.Unchecked
        End If
        If Check("Windows") Then
            cbWindows.CheckState = CheckState.Checked
        Else
            cbWindows.CheckState = CheckState.Unchecked
        End If
        If Check("System") Then
            cbSystem.CheckState = CheckState.Checked
        Else
            cbSystem.CheckState = CheckState.Unchecked
        End If
        If Check("Resources") Then
            cbResources.CheckState = CheckState.Checked
        Else
            cbResources.CheckState = CheckState.Unchecked
        End If
        If Check("Administrative Tools") Then
            cbAdministrativeTools.CheckState = CheckState.Checked
        Else
            cbAdministrativeTools.CheckState = CheckState.Unchecked
        End If
        If Check("Fonts") Then
            cbFonts.CheckState = CheckState.Checked
        Else
            cbFonts.CheckState = CheckState.Unchecked
        End If
        If Check("Network Connections") Then
            cbNetworkConnections.CheckState = CheckState.Checked
        Else
            cbNetworkConnections.CheckState = CheckState.Unchecked
        End If
        If Check("Printers") Then
            cbPrinters.CheckState = CheckState.Checked
        Else
            cbPrinters.CheckState = CheckState.Unchecked
        End If
        ' The "&" here is part of the shortcut's file name; only the verb names inside the script
        ' have their "&" removed.
        If Check("Programs & Features") Then
            cbProgramsFeatures.CheckState = CheckState.Checked
        Else
            cbProgramsFeatures.CheckState = CheckState.Unchecked
        End If
        If Check("Common Documents") Then
            cbCommonDocuments.CheckState = CheckState.Checked
        Else
            cbCommonDocuments.CheckState = CheckState.Unchecked
        End If
        If Check("Common Pictures") Then
            cbCommonPictures.CheckState = CheckState.Checked
        Else
            cbCommonPictures.CheckState = CheckState.Unchecked
        End If
        If Check("Common Music") Then
            cbCommonMusic.CheckState = CheckState.Checked
        Else
            cbCommonMusic.CheckState = CheckState.Unchecked
        End If
        If Check("Common Videos") Then
            cbCommonVideos.CheckState = CheckState.Checked
        Else
            cbCommonVideos.CheckState = CheckState.Unchecked
        End If
        If Check("Common Downloads") Then
            cbCommonDownloads.CheckState = CheckState.Checked
        Else
            cbCommonDownloads.CheckState = CheckState.Unchecked
        End If
        If Check("Common Startup") Then
            cbCommonStartup.CheckState = CheckState.Checked
        Else
            cbCommonStartup.CheckState = CheckState.Unchecked
        End If
    End Sub
    ''' <summary>
    ''' PinDirectory must exist before Pin writes into it. CreateDirectory does nothing if the
    ''' folder is already there.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.FileSystem.CreateDirectory(PinDirectory)
        CheckBoxes()
        ' Reload runs last, so the list and button states reflect the folder after any handlers
        ' that CheckBoxes set off.
        Reload()
    End Sub
    ''' <summary>
    ''' Every checkbox handler follows this pattern: when checked, it pins the name with an icon
    ''' file, an icon index and a shell: path that Pin stores as the shortcut's argument; when
    ''' unchecked, it unpins the same name.
    ''' </summary>
    Private Sub cbComputer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbComputer.CheckedChanged
        If cbComputer.Checked = True Then
            Pin("Computer", "imageres.dll", 104, "shell:MyComputerFolder")
        Else
            UnPin("Computer")
        End If
    End Sub
    Private Sub cbRecycleBin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRecycleBin.CheckedChanged
        If cbRecycleBin.Checked = True Then
            Pin("Recycle Bin", "imageres.dll", 50, "shell:RecycleBinFolder")
        Else
            UnPin("Recycle Bin")
        End If
    End Sub
    Private Sub cbControlPanel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbControlPanel.CheckedChanged
        If cbControlPanel.Checked = True Then
            Pin("Control Panel", "imageres.dll", 22, "shell:ControlPanelFolder")
        Else
            UnPin("Control Panel")
        End If
    End Sub
    Private Sub cbNetwork_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNetwork.CheckedChanged
        If cbNetwork.Checked = True Then
            Pin("Network", "imageres.dll", 114, "shell:NetworkPlacesFolder")
        Else
            UnPin("Network")
        End If
    End Sub
    Private Sub cbUserFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUserFiles.CheckedChanged
        If cbUserFiles.Checked = True Then
            Pin("User Files", "imageres.dll", 117, "shell:Profile")
        Else
            UnPin("User Files")
        End If
    End Sub
    Private Sub cbDocuments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDocuments.CheckedChanged
        If cbDocuments.Checked = True Then
            Pin("Documents", "imageres.dll", 188, "shell:Personal")
        Else
            UnPin("Documents")
        End If
    End Sub
    Private Sub cbPictures_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPictures.CheckedChanged
        If cbPictures.Checked = True Then
            Pin("Pictures", "imageres.dll", 189, "shell:My Pictures")
        Else
            UnPin("Pictures")
        End If
    End Sub
    Private Sub cbMusic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMusic.CheckedChanged
        If cbMusic.Checked = True Then
            Pin("Music", "imageres.dll", 190, "shell:My Music")
        Else
            UnPin("Music")
        End If
    End Sub
    Private Sub cbVideos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVideos.CheckedChanged
        If cbVideos.Checked = True Then
            Pin("Videos", "imageres.dll", 191, "shell:My Video")
        Else
            UnPin("Videos")
        End If
    End Sub
    Private Sub cbDownloads_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDownloads.CheckedChanged
        If cbDownloads.Checked = True Then
            Pin("Downloads", "imageres.dll", 175, "shell:Downloads")
        Else
            UnPin("Downloads")
        End If
    End Sub
    Private Sub cbFavorites_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFavorites.CheckedChanged
        If cbFavorites.Checked = True Then
            Pin("Favorites", "imageres.dll", 199, "shell:Favorites")
        Else
            UnPin("Favorites")
        End If
    End Sub
    Private Sub cbGames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGames.CheckedChanged
        If cbGames.Checked = True Then
            Pin("Games", "imageres.dll", 10, "shell:Games")
        Else
            UnPin("Games")
        End If
    End Sub
    Private Sub cbHistory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHistory.CheckedChanged
        If cbHistory.Checked = True Then
            Pin("History", "imageres.dll", 3, "shell:History")
        Else
            UnPin("History")
        End If
    End Sub
    Private Sub cbContacts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbContacts.CheckedChanged
        If cbContacts.Checked = True Then
            Pin("Contacts", "imageres.dll", 172, "shell:Contacts")
        Else
            UnPin("Contacts")
        End If
    End Sub
    Private Sub cbStartMenu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStartMenu.CheckedChanged
        If cbStartMenu.Checked = True Then
            Pin("Start Menu", "imageres.dll", 75, "shell:Start Menu")
        Else
            UnPin("Start Menu")
        End If
    End Sub
    Private Sub cbStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStartup.CheckedChanged
        If cbStartup.Checked = True Then
            Pin("Startup", "imageres.dll", 3, "shell:Startup")
        Else
            UnPin("Startup")
        End If
    End Sub
    Private Sub cbUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUsers.CheckedChanged
        If cbUsers.Checked = True Then
            Pin("Users", "imageres.dll", 193, "shell:UserProfiles")
        Else
            UnPin("Users")
        End If
    End Sub
    Private Sub cbPublic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPublic.CheckedChanged
        If cbPublic.Checked = True Then
            Pin("Public", "imageres.dll", 3, "shell:Public")
        Else
            UnPin("Public")
        End If
    End Sub
    Private Sub cbProgramFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProgramFiles.CheckedChanged
        If cbProgramFiles.Checked = True Then
            Pin("Program Files", "imageres.dll", 3, "shell:ProgramFiles")
        Else
            UnPin("Program Files")
        End If
    End Sub
    Private Sub cbWindows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWindows.CheckedChanged
        If cbWindows.Checked = True Then
            Pin("Windows", "imageres.dll", 3, "shell:Windows")
        Else
            UnPin("Windows")
        End If
    End Sub
    Private Sub cbSystem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSystem.CheckedChanged
        If cbSystem.Checked = True Then
            Pin("System", "imageres.dll", 3, "shell:System")
        Else
            UnPin("System")
        End If
    End Sub
    Private Sub cbResources_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbResources.CheckedChanged
        If cbResources.Checked = True Then
            Pin("Resources", "imageres.dll", 3, "shell:ResourceDir")
        Else
            UnPin("Resources")
        End If
    End Sub
    Private Sub cbAdministrativeTools_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAdministrativeTools.CheckedChanged
        If cbAdministrativeTools.Checked = True Then
            Pin("Administrative Tools", "imageres.dll", 109, "shell:Common Administrative Tools")
        Else
            UnPin("Administrative Tools")
        End If
    End Sub
    Private Sub cbFonts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFonts.CheckedChanged
        If cbFonts.Checked = True Then
            Pin("Fonts", "imageres.dll", 123, "shell:Fonts")
        Else
            UnPin("Fonts")
        End If
    End Sub
    Private Sub cbNetworkConnections_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNetworkConnections.CheckedChanged
        If cbNetworkConnections.Checked = True Then
            Pin("Network Connections", "imageres.dll", 146, "shell:ConnectionsFolder")
        Else
            UnPin("Network Connections")
        End If
    End Sub
    Private Sub cbPrinters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrinters.CheckedChanged
        If cbPrinters.Checked = True Then
            Pin("Printers", "imageres.dll", 21, "shell:PrintersFolder")
        Else
            UnPin("Printers")
        End If
    End Sub
    Private Sub cbProgramsFeatures_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProgramsFeatures.CheckedChanged
        If cbProgramsFeatures.Checked = True Then
            Pin("Programs & Features", "imageres.dll", 82, "shell:ChangeRemoveProgramsFolder")
        Else
            UnPin("Programs & Features")
        End If
    End Sub
    Private Sub cbCommonDocuments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommonDocuments.CheckedChanged
        If cbCommonDocuments.Checked = True Then
            ' The Common items take their icons from shell32.dll rather than imageres.dll.
            Pin("Common Documents", "shell32.dll", 126, "shell:Common Documents")
        Else
            UnPin("Common Documents")
        End If
    End Sub
    Private Sub cbCommonPictures_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommonPictures.CheckedChanged
        If cbCommonPictures.Checked = True Then
            Pin("Common Pictures", "shell32.dll", 127, "shell:CommonPictures")
        Else
            UnPin("Common Pictures")
        End If
    End Sub
    Private Sub cbCommonMusic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommonMusic.CheckedChanged
        If cbCommonMusic.Checked = True Then
            Pin("Common Music", "shell32.dll", 128, "shell:CommonMusic")
        Else
            UnPin("Common Music")
        End If
    End Sub
    Private Sub cbCommonVideos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommonVideos.CheckedChanged
        If cbCommonVideos.Checked = True Then
            Pin("Common Videos", "shell32.dll", 129, "shell:CommonVideo")
        Else
            UnPin("Common Videos")
        End If
    End Sub
    Private Sub cbCommonDownloads_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommonDownloads.CheckedChanged
        If cbCommonDownloads.Checked = True Then
            Pin("Common Downloads", "shell32.dll", 3, "shell:CommonDownloads")
        Else
            UnPin("Common Downloads")
        End If
    End Sub
    Private Sub cbCommonStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommonStartup.CheckedChanged
        If cbCommonStartup.Checked = True Then
            Pin("Common Startup", "shell32.dll", 3, "shell:Common Startup")
        Else
            UnPin("Common Startup")
        End If
    End Sub
    ''' <summary>
    ''' A new two-item menu is built on each click and shown at (11, 11) in the button's client
    ''' coordinates. Folder fills tbPath from FBD and File fills it from OFD.
    ''' </summary>
    Private Sub bPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPath.Click
        bPath.ContextMenu = New ContextMenu
        bPath.ContextMenu.MenuItems.Add("Folder", AddressOf bFolder_Click)
        bPath.ContextMenu.MenuItems.Add("File", AddressOf bFile_Click)
        bPath.ContextMenu.Show(bPath, New Point(11, 11))
    End Sub
    Private Sub bIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bIcon.Click
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tbIcon.Text = OFD.FileName
            ' The integer is converted to the text "0". Its TextChanged runs Reload, so this also
            ' satisfies the non-empty check for the index.
            tbIconNo.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' TopMost is off while the InputBox is shown and is set back on for every outcome, so the form
    ''' ends up topmost after any click.
    ''' </summary>
    Private Sub bAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddItem.Click
        Me.TopMost = False
        Dim Name As String = InputBox("Enter the name of the item:", "Name Item")
        ' InputBox returns an empty string on Cancel, so cancelling lands here as well. For a
        ' String, Name = Nothing is already true for "".
        If Name = Nothing Or Name = "" Then
            MsgBox("Please enter the name of the item!", MsgBoxStyle.Critical, "Error!")
        ' PinDirectory and TaskBarDirectory are joined with "\", so a "\" in the name is refused
        ' too, whatever the system.
        ElseIf Name.IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Or Name.Contains("\") Then
            MsgBox("The name of the item contains a character that is not allowed in file names! Please enter a different name.", MsgBoxStyle.Critical, "Error!")
        Else
            ' Duplicates are refused only against shortcuts already in TaskBarDirectory.
            If Check(Name) = True Then
                MsgBox("An item with that name already exists! Please enter a different name.", MsgBoxStyle.Critical, "Error!")
            Else
                ' Val reads the digit-only index text, so "104" gives 104. Val returns a Double,
                ' which is narrowed to the Integer IconNo.
                Pin(Name, tbIcon.Text, Val(tbIconNo.Text), tbPath.Text)
            End If
        End If
        Me.TopMost = True
        ' Reload runs even when the name was refused, which keeps the button states current.
        Reload()
    End Sub
    Private Sub bFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            tbPath.Text = FBD.SelectedPath
        End If
    End Sub
    Private Sub bFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' OFD is shared with bIcon_Click. The filter is cleared so that any file can be picked as
        ' a path, then set back to the icon filter whatever the dialog result.
        OFD.Filter = ""
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tbPath.Text = OFD.FileName
        End If
        OFD.Filter = "Icons|*.exe;*.ico"
    End Sub
    Private Sub tbIconNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbIconNo.KeyPress
        ' Lets through only '0' to '9' (codes 48 to 57) and Backspace (code 8). Any other key is
        ' marked handled and never reaches the box.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Not Asc(e.KeyChar) = 8 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub bUnpinItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bUnpinItem.Click
        On Error Resume Next
        ' The list holds "Name.lnk", so the last four characters are cut off; "Recycle Bin.lnk"
        ' gives "Recycle Bin". With nothing selected, SelectedItem is Nothing and this line
        ' throws; On Error Resume Next skips it, and the box and list refresh still run.
        UnPin(lbCurrentlyPinnedItems.SelectedItem.ToString.Remove(lbCurrentlyPinnedItems.SelectedItem.ToString.Length - 4))
        ' CheckBoxes follows so that a fixed item unpinned from the list also unchecks its box.
        ' That change raises the box's CheckedChanged, which calls UnPin for the same name.
        CheckBoxes()
        Reload()
    End Sub
    Private Sub lbCurrentlyPinnedItems_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbCurrentlyPinnedItems.MouseDoubleClick
        ' Opens the pinned shortcut itself from TaskBarDirectory by its file name; with nothing
        ' selected, nothing.
        If lbCurrentlyPinnedItems.SelectedItem IsNot Nothing Then
            ' The path is quoted because pinned names may contain spaces.
            Process.Start("explorer.exe", """" & TaskBarDirectory & lbCurrentlyPinnedItems.SelectedItem.ToString() & """")
        End If
    End Sub
    Private Sub lllDev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lllDev.LinkClicked
        Process.Start("explorer.exe", "http://www.lantevan.com/")
    End Sub
End Class
