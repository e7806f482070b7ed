''' <summary>
''' Options, Select TF Directory, Info and Check Updates.
''' </summary>
Public Class OptionsTests
    <Fact>
    Sub OptionsSaveEachChangeAtOnce()
        Dim TF As String = TFFolder()
        Dim Ini As INIDatei = Settings(TF)
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.OptionsToolStripMenuItem.PerformClick()
                Dim Window As Options = Forms.Options
                Assert.Contains(TF, Window.CurrentDir.Text)
                Window.Export_Verify.Checked = False
                ' Reading the file straight after the change, with no save or close step, shows
                ' each control writes its setting as soon as it changes.
                Assert.Equal("0", Ini.WertLesen("Options", "Export_Verify", "", 1024))
                Window.Messages_SelectNone.PerformClick()
                Assert.Equal("0", Ini.WertLesen("Options", "CreateCrosshair_Saved", "", 1024))
                Window.Messages_SelectAll.PerformClick()
                ' Export_Verify returns to 1 after Select All, so that button also covers the
                ' checkbox cleared above.
                Assert.Equal("1", Ini.WertLesen("Options", "Export_Verify", "", 1024))
                Window.ViewmdlFov_Size.Value = 100
                Assert.Equal("100", Ini.WertLesen("Settings", "Default_ViewmdlFov", "", 1024))
                Window.TFDir.PerformClick()
                Assert.True(Forms.FindTFdirectory.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub SelectTFDirectoryAcceptsOnlyAnExistingTFFolder()
        Dim TF As String = TFFolder()
        Dim Ini As INIDatei = Settings()
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.SelectTFDirectoryToolStripMenuItem.PerformClick()
                Dim Window As FindTFdirectory = Forms.FindTFdirectory
                Assert.False(Window.OK.Enabled)
                ' A different casing and a trailing backslash still enable OK, so the check
                ' tolerates both.
                Window.Directory.Text = TFFolder("Team Fortress 2") & "\"
                Assert.True(Window.OK.Enabled)
                ' String.Replace is case-sensitive, so this only changes the path where TF spells
                ' the folder in lowercase.
                Window.Directory.Text = TF.Replace("team fortress 2", "team fortress 3")
                Assert.False(Window.OK.Enabled)
                Window.Directory.Text = TF
                Assert.True(Window.OK.Enabled)
                Window.OK.PerformClick()
            End Sub, "OK")
        ' The stored tfdir must equal TF exactly, as set just before OK was clicked.
        Assert.Equal(TF, Ini.WertLesen("Settings", "tfdir", "", 1024))
    End Sub

    <Fact>
    Sub CheckUpdatesAndInfoHandTheirAddressesToTheOpener()
        Settings()
        Dim Opener As String = Path.Combine(Path.GetTempPath(), "xhair-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Opener)
        File.WriteAllText(Path.Combine(Opener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Opener & "/opened""" & vbLf)
        ' WaitForExit makes the script executable before any click can launch it.
        Process.Start("chmod", "+x """ & Path.Combine(Opener, "xdg-open") & """").WaitForExit()
        Dim Search As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first on PATH makes this script the xdg-open that gets found.
        Environment.SetEnvironmentVariable("PATH", Opener & ":" & Search)
        Dim Opened As String = Path.Combine(Opener, "opened")
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.CheckUpdatesToolStripMenuItem.PerformClick()
                Forms.Main.InfoToolStripMenuItem.PerformClick()
                Dim Window As Info = Forms.Info
                Assert.Equal("Version " & Version, Window.Version.Text)
                Raise(Window.EMail, "Click")
                Assert.Equal(Window.EMail.Text.Length, Window.EMail.SelectionLength)
                ' LinkLabel has no PerformClick, so the protected OnLinkClicked is invoked through
                ' reflection for the first link.
                Window.LL_Evaldas256.GetType().GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Window.LL_Evaldas256, {New LinkLabelLinkClickedEventArgs(Window.LL_Evaldas256.Links(0))})
                ' The addresses may be opened asynchronously, so this waits until both have been
                ' recorded.
                WaitFor(Function() File.Exists(Opened) AndAlso File.ReadAllLines(Opened).Length = 2)
            End Sub)
        Environment.SetEnvironmentVariable("PATH", Search)
        ' Sorting the lines makes the check independent of which address reached the opener first.
        Assert.Equal({"http://updates.example/xhair", "http://www.youtube.com/betatester"}, File.ReadAllLines(Opened).OrderBy(Function(Line) Line))
    End Sub
End Class
