''' <summary>
''' The class tiles and the Upgrade button that writes the class configs.
''' </summary>
Public Class ClassTests
    ''' <summary>
    ''' Sections 1 (Dot) and 2 (Ring: Size 2, pure red) exist. Medic_Slot3 points at 1 and
    ''' Medic_Slot2 is empty.
    ''' </summary>
    <Fact>
    Sub ClassTileShowsAllCrosshairsAndSavesAndPreviewsTheChoice()
        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "Dot")
        AddCrosshair(Ini, "Ring", "crosshair5", 2, 250, 0, 0)
        Ini.WertSchreiben("Classes", "Medic_Slot3", "1")
        Ini.WertSchreiben("Classes", "Medic_Slot2", "")
        Run(Sub()
                Forms.Main.Show()
                Raise(Forms.Main.Medic, "Click")
                Dim Window As Classes = Forms.Classes
                Assert.True(Window.Visible)
                Assert.Equal("Medic", Window.LB_Class.Text)
                ' Index 0 is the default entry and the crosshairs follow in section order, so
                ' index n means section n.
                Assert.Equal({"<Default Crosshair>", "Dot", "Ring"}, Window.Slot2.Items.Cast(Of String))
                Assert.Equal(1, Window.Slot3.SelectedIndex)
                Assert.Equal(0, Window.Slot2.SelectedIndex)
                Window.Slot2.SelectedIndex = 2
                ' Choosing Ring colours the panel and shrinks the preview to 32 by 32, centred in
                ' the 64 by 64 that the default entry fills.
                Assert.Equal(Color.FromArgb(250, 0, 0).ToArgb(), Window.Panel_Slot2.BackColor.ToArgb())
                Assert.Equal(New Rectangle(16, 16, 32, 32), Window.Slot2_Preview.Bounds)
                Window.Slot2.SelectedIndex = 0
                Assert.Equal(New Rectangle(0, 0, 64, 64), Window.Slot2_Preview.Bounds)
                Window.Slot1.SelectedIndex = 2
            End Sub)
        ' Slot3 keeps its stored 1, and the empty Medic_Slot2 is written back as 0. Other classes
        ' keep the 0 written by Settings.
        Assert.Equal({"2", "0", "1"}, {"Medic_Slot1", "Medic_Slot2", "Medic_Slot3"}.Select(Function(Key) Ini.WertLesen("Classes", Key, "", 1024)))
        Assert.Equal("0", Ini.WertLesen("Classes", "Scout_Slot1", "", 1024))
    End Sub

    ''' <summary>
    ''' The game folder name is capitalised and tfdir ends in a backslash. Soldier slot 2 and Spy
    ''' slot 1 use crosshair 1, and Pyro_Slot1 is empty.
    ''' </summary>
    <Fact>
    Sub UpgradeWritesTheConfigsAndClosesTheProgram()
        Dim TF As String = TFFolder("Team Fortress 2")
        Dim Ini As INIDatei = Settings(TF & "\")
        AddCrosshair(Ini, "Dot", "crosshair4", 24, 0, 255, 0, 80)
        Ini.WertSchreiben("Classes", "Soldier_Slot2", "1")
        Ini.WertSchreiben("Classes", "Spy_Slot1", "1")
        Ini.WertSchreiben("Classes", "Pyro_Slot1", "")
        Dim Window As Main = Nothing
        Run(Sub()
                Window = Forms.Main
                Window.Show()
                ' Upgrade asks first (Yes), then reports success (OK), then closes the main window
                ' itself, so WaitFor pumps messages until it is disposed.
                Raise(Window.Upgrade, "Click")
                WaitFor(Function() Window.IsDisposed)
            End Sub, "Yes", "OK")
        Assert.Contains("replace your Class-cfg's", Messages(0))
        Assert.Contains("written successfully", Messages(1))
        Dim Cfg As String = Path.Combine(Local(TF), "cfg")
        ' Exactly twelve files result, and seven of them are checked below.
        Assert.Equal(12, Directory.GetFiles(Cfg).Length)
        Dim Soldier As String = File.ReadAllText(Path.Combine(Cfg, "soldier.cfg"))
        ' A chosen slot becomes an alias that carries section 1's file, scale, colour, view model
        ' flag and FOV 80.
        Assert.Contains("alias shotgun ""slot2;cl_crosshair_file crosshair4;cl_crosshair_scale 24;cl_crosshair_red 0;cl_crosshair_green 255;cl_crosshair_blue 0;r_drawviewmodel 1;viewmodel_fov 80;MW2""", Soldier)
        ' A slot at 0 runs default_crosshair instead.
        Assert.Contains("alias rocketlauncher ""slot1;exec default_crosshair;MW1""", Soldier)
        Dim Scout As String = File.ReadAllText(Path.Combine(Cfg, "scout.cfg"))
        Assert.Contains("cl_crosshair_scale 32" & vbNewLine & "cl_crosshair_red 200", Scout)
        ' Scout, with every slot at 0, and Pyro, whose empty slot counts as 0, get no alias at
        ' all.
        Assert.DoesNotContain("alias", Scout)
        Assert.DoesNotContain("alias", File.ReadAllText(Path.Combine(Cfg, "pyro.cfg")))
        Assert.Contains("bind 4 disguise", File.ReadAllText(Path.Combine(Cfg, "spy.cfg")))
        Assert.Contains("viewmodel_fov 54", File.ReadAllText(Path.Combine(Cfg, "default_crosshair.cfg")))
        Assert.Contains("bind q lastinv", File.ReadAllText(Path.Combine(Cfg, "default_binds.cfg")))
        Assert.Contains("exec default_crosshair", File.ReadAllText(Path.Combine(Cfg, "demoplay.cfg")))
    End Sub

    <Fact>
    Sub UpgradeWritesNothingForAMissingOrWrongFolder()
        ' One path lies under a folder that does not exist. The other is the game folder above tf
        ' rather than tf itself.
        Dim Missing As String = TFFolder().Replace("team fortress 2", "gone\team fortress 2")
        Dim Wrong As String = Path.GetDirectoryName(Local(TFFolder())).Replace("/", "\")
        Dim Notes As New List(Of String)
        For Each Folder In {Missing, Wrong}
            ' With Export_Verify at 0, each run is expected to show a single notice, answered with
            ' OK, and to leave Upgrade enabled.
            Settings(Folder).WertSchreiben("Options", "Export_Verify", "0")
            Run(Sub()
                    Forms.Main.Show()
                    Raise(Forms.Main.Upgrade, "Click")
                    Assert.True(Forms.Main.Upgrade.Enabled)
                End Sub, "OK")
            Notes.Add(Messages.Single())
        Next
        Assert.Contains("could not be found", Notes(0))
        Assert.Contains("isn't the right location", Notes(1))
        ' Neither run writes any cfg file, not even into the tf/cfg that lies below the wrong
        ' folder.
        Assert.Empty(Directory.GetFiles(Local(Wrong), "*.cfg", SearchOption.AllDirectories))
    End Sub
End Class
