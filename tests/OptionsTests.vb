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
                Assert.Equal("0", Ini.WertLesen("Options", "Export_Verify", "", 1024))
                Window.Messages_SelectNone.PerformClick()
                Assert.Equal("0", Ini.WertLesen("Options", "CreateCrosshair_Saved", "", 1024))
                Window.Messages_SelectAll.PerformClick()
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
                Window.Directory.Text = TF.Replace("\tf", "\TF")
                Assert.False(Window.OK.Enabled)
                Window.Directory.Text = TF.Replace("team fortress 2", "team fortress 3")
                Assert.False(Window.OK.Enabled)
                Window.Directory.Text = TF
                Assert.True(Window.OK.Enabled)
                Window.OK.PerformClick()
            End Sub, "OK")
        Assert.Equal(TF, Ini.WertLesen("Settings", "tfdir", "", 1024))
    End Sub

    <Fact>
    Sub InfoShowsTheVersionAndSelectsTheAddress()
        Settings()
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.InfoToolStripMenuItem.PerformClick()
                Dim Window As Info = Forms.Info
                Assert.Equal("Version " & Version, Window.Version.Text)
                Raise(Window.EMail, "Click")
                Assert.Equal(Window.EMail.Text.Length, Window.EMail.SelectionLength)
            End Sub)
    End Sub
End Class
