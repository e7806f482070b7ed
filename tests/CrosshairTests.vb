''' <summary>
''' The crosshair jobs: create, import, export and the Crosshair Manager.
''' </summary>
Public Class CrosshairTests
    ''' <summary>
    ''' Edit is opened on First before Create is chosen, yet OK appends a new section 2 and max
    ''' becomes 2.
    ''' </summary>
    <Fact>
    Sub CreateCrosshairAppendsANewSection()
        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "First")
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.CrosshairManagerToolStripMenuItem.PerformClick()
                Forms.CrosshairManager.Crosshairs.SelectedIndex = 0
                Forms.CrosshairManager.EditCrosshair.PerformClick()
                Forms.Main.CreateCrosshairToolStripMenuItem.PerformClick()
                Dim Editor As CreateCrosshair = Forms.CreateCrosshair
                Editor.Crosshair_Name.Text = "Circle"
                ' Index 4 of the file list is expected to be saved as crosshair5.
                Editor.Crosshair_File.SelectedIndex = 4
                Editor.Crosshair_Size.Value = 40
                ' Hiding the weapon stores ShowVmdl 0. The colour is left untouched and is saved
                ' as 255 for each channel.
                Editor.HideWeapon.Checked = True
                Editor.ViewmdlFov_Size.Value = 90
                Editor.OK.PerformClick()
            End Sub, "OK")
        ' Only one dialog appears in the whole run: the save notice.
        Assert.Contains("saved successfully", Messages.Single())
        Assert.Equal("2", Ini.WertLesen("Info", "max", "", 1024))
        Assert.Equal({"Circle", "0", "90", "crosshair5", "40", "255", "255", "255"}, CrosshairValues(Ini, "2"))
    End Sub

    ''' <summary>
    ''' The editor is shown on its own, without a Main window. OK with an empty name writes nothing,
    ''' so max stays 0.
    ''' </summary>
    <Fact>
    Sub CreateCrosshairSavesAHiddenCrosshairAsSizeZeroAndRefusesAnEmptyName()
        Dim Ini As INIDatei = Settings()
        Run(Sub()
                Forms.CreateCrosshair.Crosshair_Slot.Visible = False
                Forms.CreateCrosshair.Show()
                Forms.CreateCrosshair.OK.PerformClick()
                Assert.Equal("0", Ini.WertLesen("Info", "max", "", 1024))
                Forms.CreateCrosshair.Crosshair_Name.Text = "Hidden"
                ' A hidden crosshair is saved as section 1 with Size and R, G, B all at 0.
                Forms.CreateCrosshair.HideCrosshair.Checked = True
                Forms.CreateCrosshair.OK.PerformClick()
            End Sub, "OK", "OK")
        Assert.Contains("You have to set a Name", Messages(0))
        Assert.Equal({"Hidden", "0", "0", "0", "0"}, {"Name", "Size", "R", "G", "B"}.Select(Function(Key) Ini.WertLesen("1", Key, "", 1024)))
    End Sub

    ''' <summary>
    ''' A .xhair file holds one crosshair in a [Crosshair] section with the same eight keys, and
    ''' importing appends it as the next number.
    ''' </summary>
    <Fact>
    Sub ImportCrosshairAppendsTheFilesCrosshair()
        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "First")
        Dim Xhair As New INIDatei With {.Pfad = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xhair")}
        WriteCrosshair(Xhair, "Crosshair", "Imported", "1", "75", "crosshair2", "16", "1", "2", "3")
        Run(Sub()
                Forms.Main.Show()
                Raise(Forms.Main.Scout, "Click")
                ' The file dialog takes the .xhair path, and the Scout slot list that is already
                ' open is refreshed with the new name.
                Forms.Main.ImportCrosshairToolStripMenuItem.PerformClick()
                Assert.Equal({"<Default Crosshair>", "First", "Imported"}, Forms.Classes.Slot1.Items.Cast(Of String))
            End Sub, Xhair.Pfad, "OK")
        Assert.Equal("2", Ini.WertLesen("Info", "max", "", 1024))
        ' All eight values are copied unchanged.
        Assert.Equal({"Imported", "1", "75", "crosshair2", "16", "1", "2", "3"}, CrosshairValues(Ini, "2"))
    End Sub

    ''' <summary>
    ''' The exported file holds the selected crosshair under [Crosshair], with the same values as
    ''' its numbered section.
    ''' </summary>
    <Fact>
    Sub ExportCrosshairListsPreviewsAndWritesTheChosenOne()
        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "First")
        AddCrosshair(Ini, "Second", "crosshair6", 40, 200, 100, 50, 110)
        Dim Target As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xhair")
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.ExportCrosshairToolStripMenuItem.PerformClick()
                Dim Exporter As ExportCrosshair = Forms.ExportCrosshair
                Assert.Equal({"First", "Second"}, Exporter.Crosshairs.Items.Cast(Of String))
                Exporter.Crosshairs.SelectedIndex = 1
                ' The preview takes Second's colour, and its expected width is 16 times Size: 40
                ' gives 640, just as 8 gives 128 in the manager test.
                Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), Exporter.Panel_Crosshair.BackColor.ToArgb())
                Assert.Equal(640, Exporter.Crosshair.Width)
                Exporter.Export.PerformClick()
            End Sub, Target, "OK")
        Dim Xhair As New INIDatei With {.Pfad = Target}
        Assert.Equal({"Second", "1", "110", "crosshair6", "40", "200", "100", "50"}, CrosshairValues(Xhair, "Crosshair"))
    End Sub

    ''' <summary>
    ''' This is one sequence of edit, move and delete. The answers are OK for the edit notice and
    ''' Yes for the delete question, and moving shows no dialog.
    ''' </summary>
    <Fact>
    Sub CrosshairManagerListsEditsMovesAndDeletes()
        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "One", Fov:=110)
        AddCrosshair(Ini, "Two", "crosshair7", 8, 1, 2, 3)
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.CrosshairManagerToolStripMenuItem.PerformClick()
                Dim Manager As CrosshairManager = Forms.CrosshairManager
                Assert.Equal({"One", "Two"}, Manager.Crosshairs.Items.Cast(Of String))
                ' Right after opening, the FOV box shows One's 110.
                Assert.Equal(110D, Manager.ViewmdlFov.Value)
                Manager.Crosshairs.SelectedIndex = 1
                Assert.Equal(128, Manager.Crosshair.Width)
                ' Move down is disabled on the last entry.
                Assert.False(Manager.MoveDown.Enabled)
                Manager.EditCrosshair.PerformClick()
                Forms.CreateCrosshair.Crosshair_Name.Text = "Two edited"
                Forms.CreateCrosshair.OK.PerformClick()
                ' Editing keeps the section number and every value that was not changed, such as
                ' File.
                Assert.Equal("Two edited", Ini.WertLesen("2", "Name", "", 1024))
                Assert.Equal("crosshair7", Ini.WertLesen("2", "File", "", 1024))
                ' Moving swaps whole sections, not just names, so after the swap section 2 holds
                ' One's FOV of 110.
                Manager.MoveUp.PerformClick()
                Assert.Equal({"Two edited", "One"}, Manager.Crosshairs.Items.Cast(Of String))
                Assert.Equal("110", Ini.WertLesen("2", "ViewmdlFov", "", 1024))
                Manager.MoveDown.PerformClick()
                ' Moving down swaps them back.
                Assert.Equal("One", Ini.WertLesen("1", "Name", "", 1024))
                Manager.Crosshairs.SelectedIndex = 0
                ' Deleting section 1 moves Two edited down to section 1, lowers max to 1 and
                ' leaves no section 2.
                Manager.DeleteCrosshair.PerformClick()
                Assert.Equal({"Two edited"}, Manager.Crosshairs.Items.Cast(Of String))
            End Sub, "OK", "Yes")
        Assert.Contains("edited successfully", Messages(0))
        Assert.Equal("1", Ini.WertLesen("Info", "max", "", 1024))
        Assert.Equal("Two edited", Ini.WertLesen("1", "Name", "", 1024))
        Assert.Equal("", Ini.WertLesen("2", "Name", "", 1024))
    End Sub

    ''' <summary>
    ''' Deleting section 2 of four, without the question, must fix every class reference: a value
    ''' below 2 stays, 2 becomes 0, a value above 2 drops by one, and 0 stays 0.
    ''' </summary>
    <Fact>
    Sub DeleteRenumbersOrZeroesTheClassReferences()
        Dim Ini As INIDatei = Settings()
        For Each Name In {"A", "B", "C", "D"}
            AddCrosshair(Ini, Name)
        Next
        Ini.WertSchreiben("Options", "CrosshairManager_VerifyDeleting", "0")
        Ini.WertSchreiben("Classes", "Scout_Slot1", "1")
        Ini.WertSchreiben("Classes", "Medic_Slot2", "2")
        Ini.WertSchreiben("Classes", "Spy_Slot3", "4")
        Ini.WertSchreiben("Classes", "Pyro_Slot2", "")
        Run(Sub()
                Forms.CrosshairManager.Show()
                Forms.CrosshairManager.Crosshairs.SelectedIndex = 1
                Forms.CrosshairManager.DeleteCrosshair.PerformClick()
            End Sub)
        Assert.Equal({"1", "0", "3", "0"}, {"Scout_Slot1", "Medic_Slot2", "Spy_Slot3", "Pyro_Slot1"}.Select(Function(Key) Ini.WertLesen("Classes", Key, "", 1024)))
        ' Each later section shifts down one number, and the last number is removed.
        Assert.Equal({"A", "C", "D", ""}, {"1", "2", "3", "4"}.Select(Function(Section) Ini.WertLesen(Section, "Name", "", 1024)))
        Assert.Equal("3", Ini.WertLesen("Info", "max", "", 1024))
    End Sub
End Class
