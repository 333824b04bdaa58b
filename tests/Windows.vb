<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets a fresh %windir% and %AppData% with the taskbar's folder, as Windows has them,
''' and opens the real form Main there.
''' </summary>
Public MustInherit Class Windows
    Implements IDisposable
    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "w7tip-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The taskbar's folder.</summary>
    Protected ReadOnly TaskBarDirectory As String = Path.Combine(Root, "AppData", "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", "TaskBar")
    ''' <summary>The program's own folder.</summary>
    Protected ReadOnly PinDirectory As String = Path.Combine(Root, "Windows", "W7TIP")
    Protected Form As Main

    Protected Sub New()
        Directory.CreateDirectory(TaskBarDirectory)
        Environment.SetEnvironmentVariable("windir", Path.Combine(Root, "Windows"))
        Environment.SetEnvironmentVariable("AppData", Path.Combine(Root, "AppData"))
    End Sub

    Protected Sub Open()
        Form = New Main()
        Form.Show()
        Application.DoEvents()
    End Sub

    Protected Function Find(Of T As Control)(ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Fills the custom item's Path, Icon and icon number.</summary>
    Protected Sub Fill(ByVal ItemPath As String, ByVal Icon As String, ByVal Number As String)
        Find(Of TextBox)("tbPath").Text = ItemPath
        Find(Of TextBox)("tbIcon").Text = Icon
        Find(Of TextBox)("tbIconNo").Text = Number
    End Sub

    ''' <summary>
    ''' Raises a protected On... event method of a control, as the user's mouse or keyboard would.
    ''' </summary>
    Protected Shared Sub Raise(ByVal Target As Control, ByVal OnEvent As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    Protected Function Listed() As String()
        Return Find(Of ListBox)("lbCurrentlyPinnedItems").Items.Cast(Of Object)().Select(Function(Item) Item.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Answers the dialogs that Action opens, as a user would: the name prompt with Name, and each
    ''' message box by closing it. Returns the captions of the message boxes.
    ''' </summary>
    Protected Function Answering(ByVal Name As String, ByVal Action As Action) As List(Of String)
        Dim Messages As New List(Of String)
        Using Timer As New Timer With {.Interval = 200}
            AddHandler Timer.Tick, Sub()
                                       For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(Open) Open IsNot Form).ToArray()
                                           Dim Boxes = Dialog.Controls.OfType(Of TextBox)()
                                           If Boxes.Any() Then
                                               Boxes.First().Text = Name
                                               CType(Dialog.AcceptButton, Button).PerformClick()
                                           Else
                                               Messages.Add(Dialog.Text)
                                               Dialog.Close()
                                           End If
                                       Next
                                   End Sub
            Timer.Start()
            Action()
        End Using
        Return Messages
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        Directory.Delete(Root, True)
    End Sub
End Class
