''' <summary>
''' The main window's own jobs: first start, backup, profiles, MinMode, exit, reset and help.
''' </summary>
Public Class MainTests
    ''' <summary>
    ''' With no Settings folder, the start writes the defaults and takes tfdir from the VPROJECT
    ''' environment variable. The backup question is answered No.
    ''' </summary>
    <Fact>
    Sub FirstStartWritesTheDefaultSettingsAndAsksForABackup()
        Dim TF As String = TFFolder()
        If Directory.Exists(Path.GetDirectoryName(SettingsFile)) Then Directory.Delete(Path.GetDirectoryName(SettingsFile), True)
        Environment.SetEnvironmentVariable("VPROJECT", TF)
        Run(Sub() Forms.Main.Show(), "No")
        ' The variable is cleared again so that later tests do not see it.
        Environment.SetEnvironmentVariable("VPROJECT", Nothing)
        Assert.Contains("Do you want to create a backup now?", Messages.Single())
        Dim Ini As New INIDatei With {.Pfad = SettingsFile}
        Assert.Equal(Version, Ini.WertLesen("Version", "ver", "", 1024))
        Assert.Equal(TF, Ini.WertLesen("Settings", "tfdir", "", 1024))
        Assert.Equal("54", Ini.WertLesen("Settings", "Default_ViewmdlFov", "", 1024))
        Assert.Equal("1", Ini.WertLesen("Options", "Export_Verify", "", 1024))
        Assert.Equal("0", Ini.WertLesen("Info", "max", "", 1024))
        Assert.All(Classes, Sub(ClassName) Assert.Equal("0", Ini.WertLesen("Classes", ClassName & "_Slot3", "", 1024)))
    End Sub

    ''' <summary>
    ''' A settings.ini of another version is reported as out of date and is deleted together with
    ''' its folder.
    ''' </summary>
    <Fact>
    Sub StartDeletesSettingsOfAnotherVersionAndRefusesSectionsWithoutName()
        Settings().WertSchreiben("Version", "ver", "0.0.0.1")
        Dim Window As Main = Nothing
        Run(Sub()
                Window = Forms.Main
                Window.Show()
            End Sub, "OK")
        Assert.Contains("out of date", Messages.Single())
        Assert.False(Directory.Exists(Path.GetDirectoryName(SettingsFile)))
        Assert.True(Window.IsDisposed)

        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "Dot")
        ' max claims two crosshairs while only section 1 exists, so the start shows a notice
        ' naming settings.ini.
        Ini.WertSchreiben("Info", "max", "2")
        Run(Sub()
                Window = Forms.Main
                Window.Show()
            End Sub, "OK")
        Assert.Contains("settings.ini", Messages.Single())
        Assert.True(Window.IsDisposed)
    End Sub

    <Fact>
    Sub CreateBackupCopiesTheNineClassConfigs()
        Dim TF As String = TFFolder()
        ' Heavy's config is heavyweapons.cfg. Each file gets distinct text so that each copy can
        ' be matched to its source.
        Dim Names As String() = {"scout", "soldier", "pyro", "demoman", "heavyweapons", "engineer", "medic", "sniper", "spy"}
        For Each Name In Names
            File.WriteAllText(Path.Combine(Local(TF), "cfg", Name & ".cfg"), "// " & Name)
        Next
        Settings(TF)
        ' The folder dialog is answered with the game folder above tf, and the copies land in its
        ' classcfg-backup subfolder.
        Dim Target As String = Path.GetDirectoryName(Local(TF))
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.CreateBackupToolStripMenuItem.PerformClick()
            End Sub, Target, "OK")
        For Each Name In Names
            Assert.Equal("// " & Name, File.ReadAllText(Path.Combine(Target, "classcfg-backup", Name & ".cfg")))
        Next
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.CreateBackupToolStripMenuItem.PerformClick()
            End Sub, Target, "OK")
        ' A second backup into the same folder, where classcfg-backup now exists, ends with a
        ' could not be created notice.
        Assert.Contains("could not be created", Messages.Last())
    End Sub

    <Fact>
    Sub ProfilesAreExportedAndImportedOnlyForTheRunningVersion()
        Dim Ini As INIDatei = Settings()
        AddCrosshair(Ini, "Exported")
        Dim Profile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xhairprofile")
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.ExportProfileToolStripMenuItem.PerformClick()
            End Sub, Profile, "OK")
        ' The exported profile has the same text as settings.ini.
        Assert.Equal(File.ReadAllText(SettingsFile), File.ReadAllText(Profile))

        ' After fresh settings are written, importing the profile restores section 1 and refreshes
        ' the open Scout slot list.
        Settings()
        Run(Sub()
                Forms.Main.Show()
                Raise(Forms.Main.Scout, "Click")
                Forms.Main.ImportProfileToolStripMenuItem.PerformClick()
                Assert.Equal({"<Default Crosshair>", "Exported"}, Forms.Classes.Slot1.Items.Cast(Of String))
            End Sub, Profile, "OK")
        ' Ini still points at settings.ini, so this reads the imported content.
        Assert.Equal("Exported", Ini.WertLesen("1", "Name", "", 1024))

        Dim Old As New INIDatei With {.Pfad = Profile}
        ' A profile of another version is refused as out of date, and the current settings stay as
        ' they were.
        Old.WertSchreiben("Version", "ver", "0.0.0.1")
        Old.WertSchreiben("1", "Name", "Old")
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.ImportProfileToolStripMenuItem.PerformClick()
            End Sub, Profile, "OK")
        Assert.Contains("out of date", Messages.Last())
        Assert.Equal("Exported", Ini.WertLesen("1", "Name", "", 1024))
    End Sub

    <Fact>
    Sub MinModeIsToggledSavedAndRestoredAtTheNextStart()
        Dim Ini As INIDatei = Settings()
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.ToggleMinModeOnToolStripMenuItem.PerformClick()
                ' Min mode shrinks the class tiles, Spy from 128 by 256 to 64 by 128, and stores
                ' MinMode 1.
                Assert.Equal(New Size(64, 128), Forms.Main.Spy.Size)
            End Sub)
        Assert.Equal("1", Ini.WertLesen("Options", "MinMode", "", 1024))
        Run(Sub()
                Forms.Main.Show()
                ' The next start reads MinMode 1 and lays the tiles out small at once. Toggling
                ' again restores full size and stores 0.
                Assert.Equal(New Point(572, 27), Forms.Main.Spy.Location)
                Forms.Main.ToggleMinModeOnToolStripMenuItem.PerformClick()
                Assert.Equal(New Size(128, 256), Forms.Main.Spy.Size)
            End Sub)
        Assert.Equal("0", Ini.WertLesen("Options", "MinMode", "", 1024))
    End Sub

    <Fact>
    Sub ExitClosesTheMainWindow()
        Settings()
        Dim Window As Main = Nothing
        Run(Sub()
                Window = Forms.Main
                Window.Show()
                ' No answers are given, so Exit must show no dialog.
                Window.ExitToolStripMenuItem.PerformClick()
            End Sub)
        Assert.True(Window.IsDisposed)
    End Sub

    <Fact>
    Sub ResetSettingsRemovesTheSettingsFolderAfterTheQuestion()
        Settings()
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.ResetSettingsToolStripMenuItem.PerformClick()
            End Sub, "No")
        Assert.True(File.Exists(SettingsFile))
        Run(Sub()
                Forms.Main.Show()
                Forms.Main.ResetSettingsToolStripMenuItem.PerformClick()
            End Sub, "Yes", "OK")
        Assert.False(Directory.Exists(Path.GetDirectoryName(SettingsFile)))
    End Sub

    <Fact>
    Sub HelpAndSupportShowTheirMessages()
        Settings()
        Run(Sub()
                Forms.Main.Show()
                ' Help and Support each show one message, in that order.
                Forms.Main.HelpToolStripMenuItem1.PerformClick()
                Forms.Main.SupportToolStripMenuItem.PerformClick()
            End Sub, "OK", "OK")
        Assert.Contains("Welcome to Crosshair Switcher!", Messages(0))
        Assert.Contains("You got Problems", Messages(1))
    End Sub
End Class
