' Main window of a crosshair tool. It keeps a settings INI in a Settings folder under the
' application directory, writes defaults into it on first start, and deletes the whole folder when
' the stored version differs from the running build. Crosshairs live in that file as numbered
' sections 1 to Info/max; the import and profile handlers change the file and then call
' CrosshairCount_Changed so the other forms reload. One INI object serves every handler, and any
' handler that points its Pfad at another file sets it back to the settings file before returning.
' Clicking a class tile fills in and shows Classes, and Upgrade checks the game folder before
' showing Export.
Imports System.IO
Public Class Main
    ''' <summary>
    ''' Base for every settings path in this class; the settings file is always
    ''' AppDir\Settings\settings.ini.
    ''' </summary>
    Dim AppDir As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Shared by all handlers, so its Pfad is global state. The crosshair and profile import
    ''' handlers and the profile export handler retarget it and reset it afterwards; a new handler
    ''' that retargets Pfad must do the same, or later writes land in the wrong file.
    ''' </summary>
    Dim INI As New INIDatei
    ''' <summary>
    ''' Highest crosshair section number, read from Info/max; sections are named "1" through this
    ''' value.
    ''' </summary>
    Dim max As Integer
    ''' <summary>
    ''' Order matters here: the path is set first, then the folder and default file are created,
    ''' then the version is checked, then the crosshair sections are validated, and only then is the
    ''' saved layout applied. On the first start the version just written equals the running
    ''' version, so the check below passes.
    ''' </summary>
    Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        INI.Pfad = AppDir & "\Settings\settings.ini"
        ' MkDir only runs when the folder is missing, so an existing Settings folder and its
        ' contents are left alone.
        If Not My.Computer.FileSystem.DirectoryExists(AppDir & "\Settings") Then
            MkDir(AppDir & "\Settings")
        End If
        ' First start, or the start after a reset or a version wipe: every default key is written
        ' before anything reads the file. The backup offer is made only in this case.
        If Not My.Computer.FileSystem.FileExists(AppDir & "\Settings\settings.ini") Then
            INI.WertSchreiben("Version", "ver", My.Application.Info.Version.ToString)
            INI.WertSchreiben("Options", "MinMode", "0")
            INI.WertSchreiben("Options", "CreateCrosshair_Saved", "1")
            INI.WertSchreiben("Options", "CreateCrosshair_Edited", "1")
            INI.WertSchreiben("Options", "CrosshairManager_VerifyDeleting", "1")
            INI.WertSchreiben("Options", "Export_Verify", "1")
            ' The game folder defaults to the VPROJECT environment variable. If that variable is
            ' not set, GetEnvironmentVariable returns Nothing and the user must pick the folder
            ' later through File > Select TF2 Directory.
            INI.WertSchreiben("Settings", "tfdir", Environment.GetEnvironmentVariable("VPROJECT"))
            INI.WertSchreiben("Settings", "Default_ViewmdlFov", "54")
            ' Three slots for each of the nine classes, all starting at "0". The class names match
            ' the Label text set by the class click handlers at the bottom of this class.
            INI.WertSchreiben("Classes", "Scout_Slot1", "0")
            INI.WertSchreiben("Classes", "Scout_Slot2", "0")
            INI.WertSchreiben("Classes", "Scout_Slot3", "0")
            INI.WertSchreiben("Classes", "Soldier_Slot1", "0")
            INI.WertSchreiben("Classes", "Soldier_Slot2", "0")
            INI.WertSchreiben("Classes", "Soldier_Slot3", "0")
            INI.WertSchreiben("Classes", "Pyro_Slot1", "0")
            INI.WertSchreiben("Classes", "Pyro_Slot2", "0")
            INI.WertSchreiben("Classes", "Pyro_Slot3", "0")
            INI.WertSchreiben("Classes", "Demoman_Slot1", "0")
            INI.WertSchreiben("Classes", "Demoman_Slot2", "0")
            INI.WertSchreiben("Classes", "Demoman_Slot3", "0")
            INI.WertSchreiben("Classes", "Heavy_Slot1", "0")
            INI.WertSchreiben("Classes", "Heavy_Slot2", "0")
            INI.WertSchreiben("Classes", "Heavy_Slot3", "0")
            INI.WertSchreiben("Classes", "Engineer_Slot1", "0")
            INI.WertSchreiben("Classes", "Engineer_Slot2", "0")
            INI.WertSchreiben("Classes", "Engineer_Slot3", "0")
            INI.WertSchreiben("Classes", "Medic_Slot1", "0")
            INI.WertSchreiben("Classes", "Medic_Slot2", "0")
            INI.WertSchreiben("Classes", "Medic_Slot3", "0")
            INI.WertSchreiben("Classes", "Sniper_Slot1", "0")
            INI.WertSchreiben("Classes", "Sniper_Slot2", "0")
            INI.WertSchreiben("Classes", "Sniper_Slot3", "0")
            INI.WertSchreiben("Classes", "Spy_Slot1", "0")
            INI.WertSchreiben("Classes", "Spy_Slot2", "0")
            INI.WertSchreiben("Classes", "Spy_Slot3", "0")
            ' max of 0 means the file has no crosshair sections yet, so the validation loop in
            ' TFDirectory_Exist runs zero times.
            INI.WertSchreiben("Info", "max", "0")
            ' The backup handler is called directly with a Nothing sender; this works because that
            ' handler uses neither sender nor e.
            If MsgBox("NOTE: If you have Class Configs, it's strongly recommed to backup you're" & vbNewLine & "files first before you're going to use that program, because it will" & vbNewLine & "Replace you're class.cfg's" & vbNewLine & vbNewLine & "Do you want to create a backup now?", MsgBoxStyle.YesNo, "Create Backup") = MsgBoxResult.Yes Then
                CreateBackupToolStripMenuItem_Click(Nothing, New System.EventArgs())
            End If
        End If
        ' Any mismatch deletes the folder with all its contents, including every saved crosshair,
        ' and closes the window. Exit Sub stops the later steps from reading a file that no longer
        ' exists. For example, a settings file stamped by a different build fails here on every
        ' start until the program is restarted.
        If INI.WertLesen("Version", "ver", "", 1024) <> My.Application.Info.Version.ToString Then
            My.Computer.FileSystem.DeleteDirectory(AppDir & "\Settings", FileIO.DeleteDirectoryOption.DeleteAllContents)
            MsgBox("NOTE: Your settings were out of date, Crosshair Manager deleted the old settings files, please restart the program to continue.", MsgBoxStyle.Information)
            Me.Close()
            Exit Sub
        End If
        TFDirectory_Exist()
        ' The stored string is compared with the number 1, so VB converts it. "1" switches to the
        ' compact layout; any other value leaves the layout as the form loaded it.
        If INI.WertLesen("Options", "MinMode", "", 1024) = 1 Then
            ToggleMinMode_On()
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this does not look at the game folder. It checks that every crosshair
    ''' section from 1 to Info/max has a non-empty Name. The first empty one shows the error, closes
    ''' the form and ends the loop. It also refreshes the shared max field.
    ''' </summary>
    Sub TFDirectory_Exist()
        ' Pfad is set again because other handlers may have pointed it at an import or export
        ' file.
        INI.Pfad = AppDir & "\Settings\settings.ini"
        ' For example, Info/max = "3" makes the loop check sections "1", "2" and "3". A section
        ' that was deleted by hand or renamed therefore stops the program at start.
        max = INI.WertLesen("Info", "max", "", 1024)
        Dim TF As String = INI.WertLesen("Settings", "tfdir", "", 1024)
        For i As Integer = 1 To max Step 1
            If INI.WertLesen(CStr(i), "Name", "", 1024) = "" Then
                MsgBox("NOTE: A Value of the settings.ini file has been changed to an wrong value so it doesn't work anymore, please change it back or delete the settings.ini file, located in ""<ApplicationDirectory>\Settings\settings.ini""", MsgBoxStyle.Critical, "Settings Error")
                Me.Close()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Called after the crosshair list in the settings file changes. It re-runs the other forms'
    ''' Load and refresh handlers directly, so they read the file again. Inside each form the order
    ''' is kept: Classes loads before its icons are redrawn, and CrosshairManager loads before its
    ''' selection handler runs.
    ''' </summary>
    Sub CrosshairCount_Changed()
        Classes.Classes_Load(Nothing, New System.EventArgs())
        Classes.CrosshairIcons()
        CrosshairManager.CrosshairManager_Load(Nothing, New System.EventArgs())
        CrosshairManager.Crosshairs_SelectedIndexChanged(Nothing, New System.EventArgs())
        ExportCrosshair.ExportCrosshair_Load(Nothing, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Compact layout: 64x128 tiles placed 70 px apart from x = 12. The Spy tile therefore sits at
    ''' 12 + 8 × 70 = 572, and the window is 650x380. MinMode=1 is saved so the next start restores
    ''' this layout, and the toggle handler reads the same key to decide which way to switch.
    ''' </summary>
    Private Sub ToggleMinMode_On()
        Scout.Location = New Drawing.Point(12, 27) : Soldier.Location = New Drawing.Point(82, 27) : Pyro.Location = New Drawing.Point(152, 27)
        Demoman.Location = New Drawing.Point(222, 27) : Heavy.Location = New Drawing.Point(292, 27) : Engineer.Location = New Drawing.Point(362, 27)
        Medic.Location = New Drawing.Point(432, 27) : Sniper.Location = New Drawing.Point(502, 27) : Spy.Location = New Drawing.Point(572, 27)
        Scout.Size = New Drawing.Size(64, 128) : Soldier.Size = New Drawing.Size(64, 128) : Pyro.Size = New Drawing.Size(64, 128)
        Demoman.Size = New Drawing.Size(64, 128) : Heavy.Size = New Drawing.Size(64, 128) : Engineer.Size = New Drawing.Size(64, 128)
        Medic.Size = New Drawing.Size(64, 128) : Sniper.Size = New Drawing.Size(64, 128) : Spy.Size = New Drawing.Size(64, 128)
        ' Upgrade sits under the tiles, from x = 222 to 426, which is the same left edge as the
        ' Demoman tile.
        Upgrade.Location = New Drawing.Point(222, 161) : Upgrade.Size = New Drawing.Size(204, 180)
        ' The menu text and icon show the opposite action of the layout now in place.
        Me.Size = New Drawing.Size(650, 380) : ToggleMinModeOnToolStripMenuItem.Text = "Toggle MinMode off"
        ToggleMinModeOnToolStripMenuItem.Image = My.Resources.arrow_out
        INI.WertSchreiben("Options", "MinMode", "1")
    End Sub
    ''' <summary>
    ''' Full layout: 128x256 tiles placed 134 px apart from x = 12, so Spy sits at 12 + 8 × 134 =
    ''' 1084, in a 1230x680 window. MinMode=0 is saved.
    ''' </summary>
    Private Sub ToggleMinMode_Off()
        Scout.Location = New Drawing.Point(12, 27) : Soldier.Location = New Drawing.Point(146, 27) : Pyro.Location = New Drawing.Point(280, 27)
        Demoman.Location = New Drawing.Point(414, 27) : Heavy.Location = New Drawing.Point(548, 27) : Engineer.Location = New Drawing.Point(682, 27)
        Medic.Location = New Drawing.Point(816, 27) : Sniper.Location = New Drawing.Point(950, 27) : Spy.Location = New Drawing.Point(1084, 27)
        Scout.Size = New Drawing.Size(128, 256) : Soldier.Size = New Drawing.Size(128, 256) : Pyro.Size = New Drawing.Size(128, 256)
        Demoman.Size = New Drawing.Size(128, 256) : Heavy.Size = New Drawing.Size(128, 256) : Engineer.Size = New Drawing.Size(128, 256)
        Medic.Size = New Drawing.Size(128, 256) : Sniper.Size = New Drawing.Size(128, 256) : Spy.Size = New Drawing.Size(128, 256)
        ' Upgrade lines up with the Demoman tile at x = 414, under the taller tiles.
        Upgrade.Location = New Drawing.Point(414, 290) : Upgrade.Size = New Drawing.Size(396, 350)
        Me.Size = New Drawing.Size(1230, 680) : ToggleMinModeOnToolStripMenuItem.Text = "Toggle MinMode on"
        ToggleMinModeOnToolStripMenuItem.Image = My.Resources.arrow_in
        INI.WertSchreiben("Options", "MinMode", "0")
    End Sub
    ''' <summary>
    ''' Copies the nine class cfg files from TFdir\cfg into a classcfg-backup folder inside the
    ''' folder the user picks. Main_Load also calls it on first start, so it must keep working with
    ''' a Nothing sender.
    ''' </summary>
    Private Sub CreateBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateBackupToolStripMenuItem.Click
        Dim BackupFolderBrowser As New FolderBrowserDialog
        If BackupFolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The game folder comes from the settings file, so this backup uses whatever folder
            ' was stored there, whether from VPROJECT or from File > Select TF2 Directory.
            Dim TFdir As String = INI.WertLesen("Settings", "tfdir", "", 1024)
            ' Heavy's file is heavyweapons.cfg, not heavy.cfg. Copies run in order without
            ' overwrite. If a cfg is missing or a backup already exists, that copy fails, the
            ' earlier files stay in place and the error is shown instead of the success message.
            Try
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\scout.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\scout.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\soldier.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\soldier.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\pyro.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\pyro.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\demoman.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\demoman.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\heavyweapons.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\heavyweapons.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\engineer.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\engineer.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\medic.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\medic.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\sniper.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\sniper.cfg")
                My.Computer.FileSystem.CopyFile(TFdir & "\cfg\spy.cfg", BackupFolderBrowser.SelectedPath & "\classcfg-backup\spy.cfg")
                ' Shown only when all nine copies succeed; it shows the chosen parent folder, not
                ' the classcfg-backup subfolder.
                MsgBox("Your backup has been saved at:" & vbNewLine & BackupFolderBrowser.SelectedPath, MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox("NOTE: Your backup could not be created:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Only shows the form and brings it forward; the game folder itself is chosen and saved there,
    ''' not here.
    ''' </summary>
    Private Sub SelectTFDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTFDirectoryToolStripMenuItem.Click
        FindTFdirectory.Show()
        FindTFdirectory.BringToFront()
    End Sub
    ''' <summary>
    ''' Imports a .xhair file as a new crosshair. The same INI object first reads the file's
    ''' Crosshair section, then is pointed back at the settings file and writes the values into a
    ''' new numbered section max + 1. The crosshair count and the sections built by Create Crosshair
    ''' use the same layout.
    ''' </summary>
    Private Sub ImportCrosshairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCrosshairToolStripMenuItem.Click
        Dim ImportCrosshair As New OpenFileDialog
        Dim xhairName As String, vmdlfov As String, xhairSize As String, file As String
        Dim vmdl As String, R As String, G As String, B As String
        ImportCrosshair.Title = "Import Crosshair"
        ImportCrosshair.Filter = "Crosshairs (*.xhair)|*.xhair"
        If ImportCrosshair.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' From here until Pfad is reset, every WertLesen reads the imported file; writing
            ' before the reset would change that file instead of the settings.
            INI.Pfad = ImportCrosshair.FileName
            ' All eight keys are read into locals first, because after the switch below only the
            ' settings file can be reached.
            xhairName = INI.WertLesen("Crosshair", "Name", "", 1024) : vmdl = INI.WertLesen("Crosshair", "ShowVmdl", "", 1024) : vmdlfov = INI.WertLesen("Crosshair", "ViewmdlFov", "", 1024)
            file = INI.WertLesen("Crosshair", "File", "", 1024) : xhairSize = INI.WertLesen("Crosshair", "Size", "", 1024) : R = INI.WertLesen("Crosshair", "R", "", 1024)
            G = INI.WertLesen("Crosshair", "G", "", 1024) : B = INI.WertLesen("Crosshair", "B", "", 1024)
            INI.Pfad = AppDir & "\Settings\settings.ini"
            ' VB converts the read string to a number before adding 1. For example, Info/max "2"
            ' gives 3, and the crosshair is written to section "3".
            max = INI.WertLesen("Info", "max", "", 1024) + 1
            ' The new count is written before the section is filled.
            INI.WertSchreiben("Info", "max", max)
            INI.WertSchreiben(max, "Name", xhairName) : INI.WertSchreiben(max, "ShowVmdl", vmdl) : INI.WertSchreiben(max, "ViewmdlFov", vmdlfov)
            INI.WertSchreiben(max, "File", file) : INI.WertSchreiben(max, "Size", xhairSize) : INI.WertSchreiben(max, "R", R)
            INI.WertSchreiben(max, "G", G) : INI.WertSchreiben(max, "B", B)
            MsgBox("Crosshair """ & xhairName & """ imported successfully", MsgBoxStyle.Information)
            ' The other forms reload so the imported crosshair appears in them.
            CrosshairCount_Changed()
        End If
        ' The reset also runs when the dialog is cancelled, so Pfad points at the settings file
        ' whichever branch ran.
        INI.Pfad = AppDir & "\Settings\settings.ini"
    End Sub
    Private Sub ExportCrosshairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCrosshairToolStripMenuItem.Click
        ExportCrosshair.Show()
        ExportCrosshair.BringToFront()
    End Sub
    ''' <summary>
    ''' A profile is a whole settings file. It is accepted only when its Version/ver equals the
    ''' running version, the same rule Main_Load applies, so an accepted profile is not deleted at
    ''' the next start.
    ''' </summary>
    Private Sub ImportProfileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportProfileToolStripMenuItem.Click
        Dim ImportProfile As New OpenFileDialog
        ImportProfile.Title = "Import Profile"
        ImportProfile.Filter = "Profiles (*.xhairprofile)|*.xhairprofile"
        If ImportProfile.ShowDialog = Windows.Forms.DialogResult.OK Then
            INI.Pfad = ImportProfile.FileName
            If INI.WertLesen("Version", "ver", "", 1024) = My.Application.Info.Version.ToString Then
                ' Overwrite is True, so the current settings and all their crosshairs are replaced
                ' by the profile.
                My.Computer.FileSystem.CopyFile(ImportProfile.FileName, AppDir & "\Settings\settings.ini", True)
                MsgBox("Profile imported successfully", MsgBoxStyle.Information)
                CrosshairCount_Changed()
            Else
                MsgBox("The Profile you select is out of date and can't be imported.", MsgBoxStyle.Critical)
            End If
        End If
        INI.Pfad = AppDir & "\Settings\settings.ini"
    End Sub
    ''' <summary>
    ''' Copies settings.ini unchanged, version stamp included, so the exported profile only imports
    ''' into the same version.
    ''' </summary>
    Private Sub ExportProfileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportProfileToolStripMenuItem.Click
        Dim SaveProfile As New SaveFileDialog
        SaveProfile.Title = "Export Profile"
        SaveProfile.Filter = "Profiles (*.xhairprofile)|*.xhairprofile"
        If SaveProfile.ShowDialog = Windows.Forms.DialogResult.OK Then
            INI.Pfad = SaveProfile.FileName
            My.Computer.FileSystem.CopyFile(AppDir & "\Settings\settings.ini", SaveProfile.FileName, True)
            MsgBox("Profile exported successfully", MsgBoxStyle.Information)
        End If
        INI.Pfad = AppDir & "\Settings\settings.ini"
    End Sub
    ''' <summary>
    ''' The stored MinMode decides the direction, not the current control sizes. This stays in step
    ''' because both layout methods write the key.
    ''' </summary>
    Private Sub ToggleMinModeOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToggleMinModeOnToolStripMenuItem.Click
        If INI.WertLesen("Options", "MinMode", "", 1024) = "1" Then
            ToggleMinMode_Off()
        Else
            ToggleMinMode_On()
        End If
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub CreateCrosshairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCrosshairToolStripMenuItem.Click
        ' CreateCrosshair is one shared form. Create mode sets its title and hides Edited and
        ' Crosshair_Slot, so these must be set before every Show. An open editor is closed first,
        ' because its Load, which reads the mode, runs only on a new form.
        CreateCrosshair.Close()
        ' The title and hidden controls are set on the form instance before Show, so its Load sees
        ' create mode.
        CreateCrosshair.Text = "Create Crosshair"
        CreateCrosshair.Edited.Visible = False : CreateCrosshair.Crosshair_Slot.Visible = False
        CreateCrosshair.Show()
        CreateCrosshair.BringToFront()
    End Sub
    Private Sub CrosshairManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrosshairManagerToolStripMenuItem.Click
        CrosshairManager.Show()
        CrosshairManager.BringToFront()
    End Sub
    ''' <summary>
    ''' Deletes the whole Settings folder, crosshairs included, then closes. The next start runs
    ''' through the first-start branch of Main_Load and writes defaults again.
    ''' </summary>
    Private Sub ResetSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetSettingsToolStripMenuItem.Click
        ' The warning sound plays before the confirmation box appears.
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
        If MsgBox("NOTE: If you reset your settings, your settings file will be completely removed, that also means that all your crosshairs will be deleted." & vbNewLine & vbNewLine & "Are you sure to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            My.Computer.FileSystem.DeleteDirectory(AppDir & "\Settings", FileIO.DeleteDirectoryOption.DeleteAllContents)
            MsgBox("Settings Resetted, please restart the program to continue", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Only shows the form and brings it forward.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.Show()
        Options.BringToFront()
    End Sub
    ''' <summary>
    ''' Static help text in a message box; nothing here changes any state.
    ''' </summary>
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        MsgBox("Welcome to Crosshair Switcher!" &
               vbNewLine & vbNewLine & vbNewLine &
               "This Tool is made for guys who aren't used to configs or" & vbNewLine &
               "for guys who want to safe time with writing custom crosshair configs" & vbNewLine &
               "This Software is FREE so if you have payed for it, you've been ripped off." & vbNewLine & vbNewLine &
               "FAQ:" & vbNewLine & vbNewLine &
               "Q: What does these Program do?" & vbNewLine &
               "A: It creates Scripts, so that you can use diffrent Crosshairs for diffrent weapons and classes" & vbNewLine &
               "Q: Will it replace my Configs?" & vbNewLine &
               "A: Yes, so be sure that you made a backup (File > Backup...) " & vbNewLine &
               "before updating your configs. If you never heard or don't" & vbNewLine &
               "have ""class-configs"" then you can skip the backup." & vbNewLine & vbNewLine &
               "OTHER INFOS:" & vbNewLine & vbNewLine &
               "You can easy import and export Crosshairs to files to backup them or share them to your friends" & vbNewLine & vbNewLine &
               "HOW TO START?" & vbNewLine & vbNewLine &
               "1. Create your Crosshairs (Tools > Create Crosshair...)" & vbNewLine &
               "2. Match the Crosshairs to your classes/weapons" & vbNewLine &
               "3. Press Upgrade!" & vbNewLine & vbNewLine &
               "Have fun!" & vbNewLine &
               "-Calbedex" & vbNewLine & vbNewLine & vbNewLine &
               "You can see that dialog again in: Help > Help", MsgBoxStyle.Information, "Welcome to Crosshair Switcher")
    End Sub
    ''' <summary>
    ''' Static support text; it points the user to Reset Settings.
    ''' </summary>
    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        MsgBox("You got Problems with CrosshairManager?" & vbNewLine & vbNewLine & vbNewLine &
               "As long as you didn't changed anything in ""settings.ini""" & vbNewLine &
               "the program should work fine. If it doesn't please" & vbNewLine &
               "report that bug." & vbNewLine & vbNewLine &
               "What to do?" & vbNewLine & vbNewLine &
               "Just press Tools > ""Reset Settings""," & vbNewLine &
               "and it should work fine, if it doesn't please press" & vbNewLine &
               "About and write me an E-Mail.", MsgBoxStyle.Information, "Support")
    End Sub
    ''' <summary>
    ''' Hands the update page address to xdg-open as a new process; nothing is checked or downloaded
    ''' here.
    ''' </summary>
    Private Sub CheckUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdatesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("xdg-open", "http://updates.example/xhair")
    End Sub
    ''' <summary>
    ''' Only shows the form and brings it forward.
    ''' </summary>
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        Info.Show()
        Info.BringToFront()
    End Sub
    ''' <summary>
    ''' Each class tile has an enter and leave pair: the red image is shown while the pointer is
    ''' over the tile, and the inactive image is restored when it leaves.
    ''' </summary>
    Private Sub Scout_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Scout.MouseEnter
        Scout.Image = My.Resources.class_sel_sm_scout_red
    End Sub
    Private Sub Scout_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Scout.MouseLeave
        Scout.Image = My.Resources.class_sel_sm_scout_inactive
    End Sub
    Private Sub Soldier_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Soldier.MouseEnter
        Soldier.Image = My.Resources.class_sel_sm_soldier_red
    End Sub
    Private Sub Soldier_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Soldier.MouseLeave
        Soldier.Image = My.Resources.class_sel_sm_soldier_inactive
    End Sub
    Private Sub Pyro_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pyro.MouseEnter
        Pyro.Image = My.Resources.class_sel_sm_pyro_red
    End Sub
    Private Sub Pyro_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pyro.MouseLeave
        Pyro.Image = My.Resources.class_sel_sm_pyro_inactive
    End Sub
    Private Sub Demoman_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Demoman.MouseEnter
        Demoman.Image = My.Resources.class_sel_sm_demo_red
    End Sub
    Private Sub Demoman_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Demoman.MouseLeave
        Demoman.Image = My.Resources.class_sel_sm_demo_inactive
    End Sub
    Private Sub Heavy_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Heavy.MouseEnter
        Heavy.Image = My.Resources.class_sel_sm_heavy_red
    End Sub
    Private Sub Heavy_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Heavy.MouseLeave
        Heavy.Image = My.Resources.class_sel_sm_heavy_inactive
    End Sub
    Private Sub Engineer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Engineer.MouseEnter
        Engineer.Image = My.Resources.class_sel_sm_engineer_red
    End Sub
    Private Sub Engineer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Engineer.MouseLeave
        Engineer.Image = My.Resources.class_sel_sm_engineer_inactive
    End Sub
    Private Sub Medic_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medic.MouseEnter
        Medic.Image = My.Resources.class_sel_sm_medic_red
    End Sub
    Private Sub Medic_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medic.MouseLeave
        Medic.Image = My.Resources.class_sel_sm_medic_inactive
    End Sub
    Private Sub Sniper_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sniper.MouseEnter
        Sniper.Image = My.Resources.class_sel_sm_sniper_red
    End Sub
    Private Sub Sniper_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sniper.MouseLeave
        Sniper.Image = My.Resources.class_sel_sm_sniper_inactive
    End Sub
    Private Sub Spy_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Spy.MouseEnter
        Spy.Image = My.Resources.class_sel_sm_spy_red
    End Sub
    Private Sub Spy_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Spy.MouseLeave
        Spy.Image = My.Resources.class_sel_sm_spy_inactive
    End Sub
    ''' <summary>
    ''' Each class click handler has the same form. It plays the click sound in the background so
    ''' the UI does not wait, puts the class's three weapon images and preview into Classes, sets
    ''' LB_Class to the class name, and only then shows Classes.
    ''' </summary>
    Private Sub Scout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scout.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_scattergun
        Classes.Weapon_Slot2.Image = My.Resources.w_pistol
        Classes.Weapon_Slot3.Image = My.Resources.w_bat
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_scout_red
        Classes.LB_Class.Text = "Scout"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Soldier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Soldier.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_rocketlauncher
        Classes.Weapon_Slot2.Image = My.Resources.w_shotgun
        Classes.Weapon_Slot3.Image = My.Resources.w_shovel
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_soldier_red
        Classes.LB_Class.Text = "Soldier"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Pyro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pyro.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_flamethrower
        Classes.Weapon_Slot2.Image = My.Resources.w_shotgun
        Classes.Weapon_Slot3.Image = My.Resources.w_fireaxe
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_pyro_red
        Classes.LB_Class.Text = "Pyro"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Demoman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Demoman.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_grenadelauncher
        Classes.Weapon_Slot2.Image = My.Resources.w_stickybomb_launcher
        Classes.Weapon_Slot3.Image = My.Resources.w_bottle
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_demo_red
        Classes.LB_Class.Text = "Demoman"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Heavy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Heavy.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_minigun
        Classes.Weapon_Slot2.Image = My.Resources.w_shotgun
        ' Heavy's third slot uses the v_fist_heavy resource, unlike the w_ images used for the
        ' other slots.
        Classes.Weapon_Slot3.Image = My.Resources.v_fist_heavy
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_heavy_red
        Classes.LB_Class.Text = "Heavy"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Engineer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Engineer.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        ' Engineer's first slot shows the shotgun image, which is also used as the second slot for
        ' Soldier, Pyro and Heavy.
        Classes.Weapon_Slot1.Image = My.Resources.w_shotgun
        Classes.Weapon_Slot2.Image = My.Resources.w_pistol
        Classes.Weapon_Slot3.Image = My.Resources.w_wrench
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_engineer_red
        Classes.LB_Class.Text = "Engineer"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Medic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Medic.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_syringegun
        Classes.Weapon_Slot2.Image = My.Resources.w_medigun
        Classes.Weapon_Slot3.Image = My.Resources.w_bonesaw
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_medic_red
        Classes.LB_Class.Text = "Medic"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Sniper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_sniperrifle
        Classes.Weapon_Slot2.Image = My.Resources.w_smg
        Classes.Weapon_Slot3.Image = My.Resources.w_machete
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_sniper_red
        Classes.LB_Class.Text = "Sniper"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    Private Sub Spy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spy.Click
        My.Computer.Audio.Play(My.Resources.buttonclickrelease, AudioPlayMode.Background)
        Classes.Weapon_Slot1.Image = My.Resources.w_revolver
        Classes.Weapon_Slot2.Image = My.Resources.w_sapper
        Classes.Weapon_Slot3.Image = My.Resources.w_knife
        Classes.Class_Preview.Image = My.Resources.class_sel_sm_spy_red
        Classes.LB_Class.Text = "Spy"
        Classes.Show()
        Classes.BringToFront()
    End Sub
    ''' <summary>
    ''' Three checks run in order: the stored game folder must exist, it must end in \team fortress
    ''' 2\tf, and, when Export_Verify is 1, the user must confirm. Only then is Upgrade disabled and
    ''' Export shown.
    ''' </summary>
    Private Sub Upgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Upgrade.Click
        Dim TFdir As String = INI.WertLesen("Settings", "tfdir", "", 1024)
        If Not My.Computer.FileSystem.DirectoryExists(TFdir) Then
            MsgBox("NOTE: Your tf folder could not be found, to upgrade your crosshairs, its needed to have the directory." & vbNewLine & vbNewLine & "Press File > Select TF2 Directory... to find your directory.", MsgBoxStyle.Exclamation)
        ElseIf Not TFdir.TrimEnd("\"c).EndsWith("\team fortress 2\tf", StringComparison.OrdinalIgnoreCase) Then
            MsgBox("NOTE: The tf folder you selected isn't the right location, you need to change the Directory." & vbNewLine & vbNewLine & "Press File > Select TF2 Directory... to find your directory", MsgBoxStyle.Exclamation)
        Else
            ' The stored string is compared with the number 1. "1" asks first; any other value
            ' goes straight to Export.
            If INI.WertLesen("Options", "Export_Verify", "", 1024) = 1 Then
                If MsgBox("NOTE: When you press upgrade it will replace your Class-cfg's" & vbNewLine & "Select ""File > Create Backup..."" to backup your files. " & vbNewLine & "If you never heard of Class-cfg's you don't have to do it." & vbNewLine & vbNewLine & "Are you sure to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Upgrade stays disabled from here on; nothing in this class enables it again.
                    Upgrade.Enabled = False
                    Export.Show()
                End If
            Else
                Upgrade.Enabled = False
                Export.Show()
            End If
        End If
    End Sub
End Class
