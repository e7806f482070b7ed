''' <summary>
''' Runs the program's forms on a UI thread of their own, as the program does, on a settings.ini
''' the test writes, and answers the message boxes and file dialogs that they open.
''' </summary>
Module Gui
    ''' <summary>The folder that the program keeps its Settings folder in.</summary>
    Public ReadOnly AppDir As String = CrosshairSwitcher.My.Application.Info.DirectoryPath
    Public ReadOnly SettingsFile As String = Path.Combine(AppDir, "Settings", "settings.ini")
    Public ReadOnly Version As String = CrosshairSwitcher.My.Application.Info.Version.ToString()
    ''' <summary>The text of each dialog shown during the last Run, in turn.</summary>
    Public Messages As New List(Of String)
    Private Replies As Queue(Of String)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Failure As Exception

    ''' <summary>The program's default form instances of the running UI thread.</summary>
    Public Function Forms() As CrosshairSwitcher.My.MyProject.MyForms
        Return CrosshairSwitcher.My.Forms
    End Function

    ''' <summary>
    ''' Runs Body on a new UI thread, where every default form instance is new, and answers the
    ''' dialogs it opens with Answers in turn: a button's text, or a path that a file or folder
    ''' dialog takes. Fails on an error, a dialog left unanswered or an answer left over.
    ''' </summary>
    Sub Run(Body As Action, ParamArray Answers() As String)
        Replies = New Queue(Of String)(Answers)
        Messages.Clear() : Answered.Clear() : Failure = Nothing
        Dim Fail As System.Threading.ThreadExceptionEventHandler = Sub(sender, e) If Failure Is Nothing Then Failure = e.Exception
        AddHandler Application.ThreadException, Fail
        Dim UI As New System.Threading.Thread(
            Sub()
                Dim Watcher As New Timer With {.Interval = 50}
                AddHandler Watcher.Tick, AddressOf Answer
                Watcher.Start()
                Try
                    Body()
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                End Try
                Watcher.Dispose()
                For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    Open.Dispose()
                Next
            End Sub)
        UI.SetApartmentState(System.Threading.ApartmentState.STA)
        UI.Start()
        Assert.True(UI.Join(60000), "the forms did not finish")
        RemoveHandler Application.ThreadException, Fail
        If Failure IsNot Nothing Then ExceptionDispatchInfo.Capture(Failure).Throw()
        Assert.Empty(Replies)
    End Sub

    ''' <summary>Pumps the UI thread's messages until Done holds, for the forms' timers.</summary>
    Sub WaitFor(Done As Func(Of Boolean))
        Dim Limit As Date = Now.AddSeconds(20)
        Do Until Done() OrElse Now > Limit
            Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>Raises a control's event, such as Click on a class tile, as the user does.</summary>
    Sub Raise(Target As Control, EventName As String)
        Target.GetType().GetMethod("On" & EventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {EventArgs.Empty})
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        Dim Dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(Open) Open.Modal AndAlso Open.Visible AndAlso Not Answered.Contains(Open))
        If Dialog Is Nothing Then Return
        Answered.Add(Dialog)
        Dim Text As Object = Dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(Dialog)
        Messages.Add(If(Text, Dialog.Text))
        Dim Parts As List(Of Control) = Descendants(Dialog)
        Dim Buttons As IEnumerable(Of Button) = Parts.OfType(Of Button)()
        Dim Reply As String
        If Replies.Count = 0 Then
            If Failure Is Nothing Then Failure = New Exception("Unanswered dialog: " & Messages.Last())
            Reply = Buttons.First(Function(Button) {"Cancel", "No", "OK"}.Contains(Button.Text)).Text
        Else
            Reply = Replies.Dequeue()
        End If
        Dim Target As Button = Buttons.FirstOrDefault(Function(Button) Button.Text.Replace("&", "") = Reply)
        If Target Is Nothing Then
            Dim Tree As Control = Parts.FirstOrDefault(Function(Part) Part.GetType().Name = "FolderBrowserTreeView")
            If Tree IsNot Nothing Then
                CType(Tree.GetType().GetField("parentDialog", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Tree), FolderBrowserDialog).SelectedPath = Reply
            Else
                Parts.OfType(Of ComboBox)().First(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown).Text = Reply
            End If
            Target = Buttons.First(Function(Button) {"OK", "Open", "Save"}.Contains(Button.Text.Replace("&", "")))
        End If
        Dialog.BeginInvoke(New Action(AddressOf Target.PerformClick))
    End Sub

    Private Function Descendants(Parent As Control) As List(Of Control)
        Dim Found As New List(Of Control)
        For Each Child As Control In Parent.Controls
            Found.Add(Child)
            Found.AddRange(Descendants(Child))
        Next
        Return Found
    End Function

    ''' <summary>
    ''' Writes a settings.ini of the running version with the defaults of a first start and
    ''' returns an INIDatei on it. The Settings folder is made anew.
    ''' </summary>
    Function Settings(Optional TFDir As String = "") As INIDatei
        If Directory.Exists(Path.GetDirectoryName(SettingsFile)) Then Directory.Delete(Path.GetDirectoryName(SettingsFile), True)
        Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile))
        Dim Ini As New INIDatei With {.Pfad = SettingsFile}
        Ini.WertSchreiben("Version", "ver", Version)
        Ini.WertSchreiben("Options", "MinMode", "0")
        For Each Key In {"CreateCrosshair_Saved", "CreateCrosshair_Edited", "CrosshairManager_VerifyDeleting", "Export_Verify"}
            Ini.WertSchreiben("Options", Key, "1")
        Next
        Ini.WertSchreiben("Settings", "tfdir", TFDir)
        Ini.WertSchreiben("Settings", "Default_ViewmdlFov", "54")
        For Each ClassName In Classes
            For Slot = 1 To 3
                Ini.WertSchreiben("Classes", ClassName & "_Slot" & Slot, "0")
            Next
        Next
        Ini.WertSchreiben("Info", "max", "0")
        Return Ini
    End Function

    Public ReadOnly Classes As String() = {"Scout", "Soldier", "Pyro", "Demoman", "Heavy", "Engineer", "Medic", "Sniper", "Spy"}

    ''' <summary>The eight keys of a crosshair section, in the order the program writes them.</summary>
    Public ReadOnly CrosshairKeys As String() = {"Name", "ShowVmdl", "ViewmdlFov", "File", "Size", "R", "G", "B"}

    ''' <summary>Writes the eight values of a crosshair section, in the order of CrosshairKeys.</summary>
    Sub WriteCrosshair(Ini As INIDatei, Section As String, ParamArray Values() As String)
        For Key = 0 To 7
            Ini.WertSchreiben(Section, CrosshairKeys(Key), Values(Key))
        Next
    End Sub

    ''' <summary>The eight values of a crosshair section, in the order of CrosshairKeys.</summary>
    Function CrosshairValues(Ini As INIDatei, Section As String) As String()
        Return CrosshairKeys.Select(Function(Key) Ini.WertLesen(Section, Key, "", 1024)).ToArray()
    End Function

    ''' <summary>Adds a crosshair as section max + 1.</summary>
    Sub AddCrosshair(Ini As INIDatei, Name As String, Optional File As String = "crosshair3", Optional Size As Integer = 32, Optional R As Integer = 10, Optional G As Integer = 20, Optional B As Integer = 30, Optional Fov As Integer = 70)
        Dim Number As Integer = CInt(Ini.WertLesen("Info", "max", "0", 1024)) + 1
        Ini.WertSchreiben("Info", "max", Number)
        WriteCrosshair(Ini, Number, Name, "1", Fov, File, Size, R, G, B)
    End Sub

    ''' <summary>
    ''' Makes a new game folder, ".../<Game>/tf" with cfg in it, and returns the
    ''' path the way the program checks it, with backslashes, which MONO_IOMAP=all maps.
    ''' </summary>
    Function TFFolder(Optional Game As String = "team fortress 2") As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "xhair-" & Guid.NewGuid().ToString("N"), Game, "tf")
        Directory.CreateDirectory(Path.Combine(Folder, "cfg"))
        Return Folder.Replace("/", "\")
    End Function

    ''' <summary>The backslash path of TFFolder as this machine names it.</summary>
    Function Local(BackslashPath As String) As String
        Return BackslashPath.Replace("\", "/")
    End Function
End Module
