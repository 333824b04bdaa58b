''' <summary>
''' Tests drive the real Main form in the fresh %windir% and %AppData% that Windows sets up. They
''' then check the taskbar folder, the pinned list, and the shortcut and launcher files written to
''' the program's folder. Pinning is driven through the checkboxes and the add-item fields, and
''' unpinning through cleared boxes and the list's unpin button. Dialogs are answered by Answering,
''' whose returned captions show whether an error box appeared.
''' </summary>
Public Class PinTests
    Inherits Windows

    ''' <summary>
    ''' Shortcuts are saved as Name=value lines, so the result is the TargetPath, Arguments and
    ''' IconLocation lines, in that order.
    ''' </summary>
    Private Function Shortcut(ByVal Name As String) As String()
        Return File.ReadAllLines(Path.Combine(PinDirectory, Name & ".lnk"))
    End Function

    <Fact>
    Public Sub TickingAPredefinedBoxPinsIt()
        Open()
        Find(Of CheckBox)("cbRecycleBin").Checked = True
        Assert.True(File.Exists(Path.Combine(TaskBarDirectory, "Recycle Bin.lnk")))
        Assert.Equal({"Recycle Bin.lnk"}, Listed())
        Dim Windir As String = Environment.GetEnvironmentVariable("windir")
        ' The shortcut targets the launcher copy in the program's folder, with the shell: folder
        ' passed as one quoted argument.
        Assert.Equal({"TargetPath=" & Windir & "\W7TIP\Run-Recycle Bin.exe", "Arguments=""shell:RecycleBinFolder""", "IconLocation=imageres.dll,50"}, Shortcut("Recycle Bin"))
        Assert.True(File.Exists(Path.Combine(PinDirectory, "Run-Recycle Bin.exe")))
    End Sub

    <Fact>
    Public Sub ClearingABoxUnpinsIt()
        ' An empty Computer.lnk is enough for the box to start ticked.
        File.WriteAllText(Path.Combine(TaskBarDirectory, "Computer.lnk"), "")
        Open()
        Dim Box = Find(Of CheckBox)("cbComputer")
        Assert.True(Box.Checked)
        Box.Checked = False
        Assert.False(File.Exists(Path.Combine(TaskBarDirectory, "Computer.lnk")))
        Assert.Empty(Listed())
    End Sub

    <Fact>
    Public Sub AddItemPinsTheTypedPathAndIconUnderTheTypedName()
        Open()
        Fill(Root, "C:\Icons\work.ico", "7")
        ' An empty list of captions means no message box appeared, and "Work" was typed into the
        ' name prompt.
        Assert.Empty(Answering("Work", AddressOf Find(Of Button)("bAddItem").PerformClick))
        Assert.Equal({"Work.lnk"}, Listed())
        ' Skip(1) drops the TargetPath line; the icon file and number are joined as "file,number".
        Assert.Equal({"Arguments=""" & Root & """", "IconLocation=C:\Icons\work.ico,7"}, Shortcut("Work").Skip(1))
    End Sub

    <Fact>
    Public Sub AddItemRefusesAnEmptyNameAFileNameItCantHoldAndOneAlreadyPinned()
        ' This existing Work.lnk makes the third name a duplicate, and the refused add must leave
        ' it untouched.
        File.WriteAllText(Path.Combine(TaskBarDirectory, "Work.lnk"), "pinned before")
        Open()
        Fill(Root, "shell32.dll", "3")
        Assert.Equal({"Error!"}, Answering("", AddressOf Find(Of Button)("bAddItem").PerformClick))
        ' A slash can't be part of a file name.
        Assert.Equal({"Error!"}, Answering("AC/DC", AddressOf Find(Of Button)("bAddItem").PerformClick))
        Assert.True(Form.TopMost)
        Assert.Equal({"Error!"}, Answering("Work", AddressOf Find(Of Button)("bAddItem").PerformClick))
        Assert.Equal({"Work.lnk"}, Listed())
        Assert.Equal("pinned before", File.ReadAllText(Path.Combine(TaskBarDirectory, "Work.lnk")))
        Assert.False(File.Exists(Path.Combine(PinDirectory, "Work.lnk")))
    End Sub

    <Fact>
    Public Sub AddItemIsEnabledOnlyWhenAllThreeFieldsAreFilled()
        Open()
        Dim Add = Find(Of Button)("bAddItem")
        ' The button stays disabled until the last of the three fields is filled.
        For Each Field In {"tbPath", "tbIcon", "tbIconNo"}
            Assert.False(Add.Enabled)
            Find(Of TextBox)(Field).Text = "1"
        Next
        Assert.True(Add.Enabled)
        Find(Of TextBox)("tbIcon").Text = ""
        Assert.False(Add.Enabled)
    End Sub

    <Fact>
    Public Sub IconNumberTakesDigitsAndBackspaceOnly()
        Open()
        Dim Number = Find(Of TextBox)("tbIconNo")
        ' ChrW(8) is backspace; "/" and ":" sit just below "0" and just above "9" in ASCII, so
        ' they test both edges of the digit range.
        For Each Key In {"0"c, "9"c, ChrW(8), "a"c, "/"c, ":"c, " "c}
            Dim Press As New KeyPressEventArgs(Key)
            Raise(Number, "OnKeyPress", Press)
            ' Handled set to True means the key is rejected.
            Assert.Equal(Not (Char.IsDigit(Key) Or Key = ChrW(8)), Press.Handled)
        Next
    End Sub

    <Fact>
    Public Sub UnpinItemUnpinsTheSelectedItemAndClearsItsBox()
        File.WriteAllText(Path.Combine(TaskBarDirectory, "Music.lnk"), "")
        File.WriteAllText(Path.Combine(TaskBarDirectory, "Notes.lnk"), "")
        Open()
        Dim List = Find(Of ListBox)("lbCurrentlyPinnedItems")
        ' Items are the .lnk file names, so selecting by text works.
        List.SelectedItem = "Music.lnk"
        Find(Of Button)("bUnpinItem").PerformClick()
        Assert.Equal({"Notes.lnk"}, Listed())
        Assert.False(File.Exists(Path.Combine(TaskBarDirectory, "Music.lnk")))
        ' Unpinning from the list also clears the matching checkbox.
        Assert.False(Find(Of CheckBox)("cbMusic").Checked)
    End Sub

    <Fact>
    Public Sub UnpinItemWithNothingSelectedChangesNothing()
        File.WriteAllText(Path.Combine(TaskBarDirectory, "Notes.lnk"), "")
        Open()
        Find(Of ListBox)("lbCurrentlyPinnedItems").SelectedIndex = -1
        Assert.Empty(Answering("", AddressOf Find(Of Button)("bUnpinItem").PerformClick))
        Assert.Equal({"Notes.lnk"}, Listed())
    End Sub
End Class
