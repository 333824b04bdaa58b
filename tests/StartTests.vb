''' <summary>
''' Opening the form creates the program's folder and lists the shortcuts already in the taskbar;
''' with only Notes.lnk pinned, 33 predefined boxes stay unticked.
''' </summary>
Public Class StartTests
    Inherits Windows

    <Fact>
    Public Sub StartListsTheTaskbarAndCreatesTheProgramFolder()
        File.WriteAllText(Path.Combine(TaskBarDirectory, "Notes.lnk"), "")
        Open()
        Assert.True(Directory.Exists(PinDirectory))
        Assert.Equal({"Notes.lnk"}, Listed())
        Assert.Equal(33, Find(Of GroupBox)("gbAddPreDefinedFolders").Controls.OfType(Of CheckBox)().Count(Function(Box) Not Box.Checked))
        Assert.NotNull(Find(Of PictureBox)("pbDev").Image)
    End Sub
End Class
