' Stand-in for the COM interop assembly of the Windows Script Host Object Model, which can't be
' had here: only the members that W7TIP calls. A shortcut is saved as plain text, one
' "Name=value" line each for TargetPath, Arguments and IconLocation.

Public Interface WshShell
    Function CreateShortcut(ByVal PathLink As String) As WshShortcut
End Interface

Public Class WshShellClass
    Implements WshShell
    Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut Implements WshShell.CreateShortcut
        Return New WshShortcut(PathLink)
    End Function
End Class

Public Class WshShortcut
    Private ReadOnly PathLink As String
    Public Property TargetPath As String = ""
    Public Property Arguments As String = ""
    Public Property IconLocation As String = ""
    Public Sub New(ByVal PathLink As String)
        Me.PathLink = PathLink
    End Sub
    Public Sub Save()
        IO.File.WriteAllLines(PathLink, {"TargetPath=" & TargetPath, "Arguments=" & Arguments, "IconLocation=" & IconLocation})
    End Sub
End Class
