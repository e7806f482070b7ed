<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectTFDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportCrosshairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportCrosshairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToggleMinModeOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateCrosshairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CrosshairManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ResetSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Upgrade = New System.Windows.Forms.PictureBox
        Me.Spy = New System.Windows.Forms.PictureBox
        Me.Sniper = New System.Windows.Forms.PictureBox
        Me.Medic = New System.Windows.Forms.PictureBox
        Me.Engineer = New System.Windows.Forms.PictureBox
        Me.Heavy = New System.Windows.Forms.PictureBox
        Me.Demoman = New System.Windows.Forms.PictureBox
        Me.Pyro = New System.Windows.Forms.PictureBox
        Me.Soldier = New System.Windows.Forms.PictureBox
        Me.Scout = New System.Windows.Forms.PictureBox
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Upgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sniper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Medic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Engineer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Heavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Demoman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pyro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Soldier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Scout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1224, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateBackupToolStripMenuItem, Me.SelectTFDirectoryToolStripMenuItem, Me.ToolStripSeparator1, Me.ImportCrosshairToolStripMenuItem, Me.ExportCrosshairToolStripMenuItem, Me.ImportProfileToolStripMenuItem, Me.ExportProfileToolStripMenuItem, Me.ToolStripSeparator2, Me.ToggleMinModeOnToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CreateBackupToolStripMenuItem
        '
        Me.CreateBackupToolStripMenuItem.Image = My.Resources.Resources.drive_go
        Me.CreateBackupToolStripMenuItem.Name = "CreateBackupToolStripMenuItem"
        Me.CreateBackupToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.CreateBackupToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.CreateBackupToolStripMenuItem.Text = "Create Backup..."
        '
        'SelectTFDirectoryToolStripMenuItem
        '
        Me.SelectTFDirectoryToolStripMenuItem.Image = My.Resources.Resources.folder_go
        Me.SelectTFDirectoryToolStripMenuItem.Name = "SelectTFDirectoryToolStripMenuItem"
        Me.SelectTFDirectoryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.SelectTFDirectoryToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SelectTFDirectoryToolStripMenuItem.Text = "Select TF Directory..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(220, 6)
        '
        'ImportCrosshairToolStripMenuItem
        '
        Me.ImportCrosshairToolStripMenuItem.Image = My.Resources.Resources.page_add
        Me.ImportCrosshairToolStripMenuItem.Name = "ImportCrosshairToolStripMenuItem"
        Me.ImportCrosshairToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ImportCrosshairToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ImportCrosshairToolStripMenuItem.Text = "Import Crosshair..."
        '
        'ExportCrosshairToolStripMenuItem
        '
        Me.ExportCrosshairToolStripMenuItem.Image = My.Resources.Resources.page_go
        Me.ExportCrosshairToolStripMenuItem.Name = "ExportCrosshairToolStripMenuItem"
        Me.ExportCrosshairToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ExportCrosshairToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExportCrosshairToolStripMenuItem.Text = "Export Crosshair..."
        '
        'ImportProfileToolStripMenuItem
        '
        Me.ImportProfileToolStripMenuItem.Image = My.Resources.Resources.package_add
        Me.ImportProfileToolStripMenuItem.Name = "ImportProfileToolStripMenuItem"
        Me.ImportProfileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ImportProfileToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ImportProfileToolStripMenuItem.Text = "Import Profile..."
        '
        'ExportProfileToolStripMenuItem
        '
        Me.ExportProfileToolStripMenuItem.Image = My.Resources.Resources.package_go
        Me.ExportProfileToolStripMenuItem.Name = "ExportProfileToolStripMenuItem"
        Me.ExportProfileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportProfileToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExportProfileToolStripMenuItem.Text = "Export Profile..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(220, 6)
        '
        'ToggleMinModeOnToolStripMenuItem
        '
        Me.ToggleMinModeOnToolStripMenuItem.Image = My.Resources.Resources.arrow_in
        Me.ToggleMinModeOnToolStripMenuItem.Name = "ToggleMinModeOnToolStripMenuItem"
        Me.ToggleMinModeOnToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ToggleMinModeOnToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ToggleMinModeOnToolStripMenuItem.Text = "Toggle MinMode on"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.close
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateCrosshairToolStripMenuItem, Me.CrosshairManagerToolStripMenuItem, Me.ToolStripSeparator3, Me.ResetSettingsToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'CreateCrosshairToolStripMenuItem
        '
        Me.CreateCrosshairToolStripMenuItem.Image = My.Resources.Resources.cog_add
        Me.CreateCrosshairToolStripMenuItem.Name = "CreateCrosshairToolStripMenuItem"
        Me.CreateCrosshairToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.CreateCrosshairToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.CreateCrosshairToolStripMenuItem.Text = "Create Crosshair..."
        '
        'CrosshairManagerToolStripMenuItem
        '
        Me.CrosshairManagerToolStripMenuItem.Image = My.Resources.Resources.cog
        Me.CrosshairManagerToolStripMenuItem.Name = "CrosshairManagerToolStripMenuItem"
        Me.CrosshairManagerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.CrosshairManagerToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.CrosshairManagerToolStripMenuItem.Text = "Crosshair Manager..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(224, 6)
        '
        'ResetSettingsToolStripMenuItem
        '
        Me.ResetSettingsToolStripMenuItem.Image = My.Resources.Resources.page_delete
        Me.ResetSettingsToolStripMenuItem.Name = "ResetSettingsToolStripMenuItem"
        Me.ResetSettingsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ResetSettingsToolStripMenuItem.Text = "Reset Settings..."
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = My.Resources.Resources.settings
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.OptionsToolStripMenuItem.Text = "Options..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.SupportToolStripMenuItem, Me.ToolStripSeparator4, Me.CheckUpdatesToolStripMenuItem, Me.ToolStripSeparator5, Me.InfoToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Image = My.Resources.Resources.help
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = My.Resources.Resources.bug_error
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.SupportToolStripMenuItem.Text = "Support"
        '
        'CheckUpdatesToolStripMenuItem
        '
        Me.CheckUpdatesToolStripMenuItem.Image = My.Resources.Resources.page
        Me.CheckUpdatesToolStripMenuItem.Name = "CheckUpdatesToolStripMenuItem"
        Me.CheckUpdatesToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CheckUpdatesToolStripMenuItem.Text = "Check Updates"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(150, 6)
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Image = My.Resources.Resources.information
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'Upgrade
        '
        Me.Upgrade.Image = My.Resources.Resources.upgrade
        Me.Upgrade.Location = New System.Drawing.Point(414, 290)
        Me.Upgrade.Name = "Upgrade"
        Me.Upgrade.Size = New System.Drawing.Size(396, 350)
        Me.Upgrade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Upgrade.TabIndex = 3
        Me.Upgrade.TabStop = False
        '
        'Spy
        '
        Me.Spy.Image = My.Resources.Resources.class_sel_sm_spy_inactive
        Me.Spy.Location = New System.Drawing.Point(1084, 27)
        Me.Spy.Name = "Spy"
        Me.Spy.Size = New System.Drawing.Size(128, 256)
        Me.Spy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Spy.TabIndex = 0
        Me.Spy.TabStop = False
        '
        'Sniper
        '
        Me.Sniper.Image = My.Resources.Resources.class_sel_sm_sniper_inactive
        Me.Sniper.Location = New System.Drawing.Point(950, 27)
        Me.Sniper.Name = "Sniper"
        Me.Sniper.Size = New System.Drawing.Size(128, 256)
        Me.Sniper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Sniper.TabIndex = 0
        Me.Sniper.TabStop = False
        '
        'Medic
        '
        Me.Medic.Image = My.Resources.Resources.class_sel_sm_medic_inactive
        Me.Medic.Location = New System.Drawing.Point(816, 27)
        Me.Medic.Name = "Medic"
        Me.Medic.Size = New System.Drawing.Size(128, 256)
        Me.Medic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Medic.TabIndex = 0
        Me.Medic.TabStop = False
        '
        'Engineer
        '
        Me.Engineer.Image = My.Resources.Resources.class_sel_sm_engineer_inactive
        Me.Engineer.Location = New System.Drawing.Point(682, 27)
        Me.Engineer.Name = "Engineer"
        Me.Engineer.Size = New System.Drawing.Size(128, 256)
        Me.Engineer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Engineer.TabIndex = 0
        Me.Engineer.TabStop = False
        '
        'Heavy
        '
        Me.Heavy.Image = My.Resources.Resources.class_sel_sm_heavy_inactive
        Me.Heavy.Location = New System.Drawing.Point(548, 27)
        Me.Heavy.Name = "Heavy"
        Me.Heavy.Size = New System.Drawing.Size(128, 256)
        Me.Heavy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Heavy.TabIndex = 0
        Me.Heavy.TabStop = False
        '
        'Demoman
        '
        Me.Demoman.Image = My.Resources.Resources.class_sel_sm_demo_inactive
        Me.Demoman.Location = New System.Drawing.Point(414, 27)
        Me.Demoman.Name = "Demoman"
        Me.Demoman.Size = New System.Drawing.Size(128, 256)
        Me.Demoman.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Demoman.TabIndex = 0
        Me.Demoman.TabStop = False
        '
        'Pyro
        '
        Me.Pyro.Image = My.Resources.Resources.class_sel_sm_pyro_inactive
        Me.Pyro.Location = New System.Drawing.Point(280, 27)
        Me.Pyro.Name = "Pyro"
        Me.Pyro.Size = New System.Drawing.Size(128, 256)
        Me.Pyro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pyro.TabIndex = 0
        Me.Pyro.TabStop = False
        '
        'Soldier
        '
        Me.Soldier.Image = My.Resources.Resources.class_sel_sm_soldier_inactive
        Me.Soldier.Location = New System.Drawing.Point(146, 27)
        Me.Soldier.Name = "Soldier"
        Me.Soldier.Size = New System.Drawing.Size(128, 256)
        Me.Soldier.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Soldier.TabIndex = 0
        Me.Soldier.TabStop = False
        '
        'Scout
        '
        Me.Scout.Image = My.Resources.Resources.class_sel_sm_scout_inactive
        Me.Scout.Location = New System.Drawing.Point(12, 27)
        Me.Scout.Name = "Scout"
        Me.Scout.Size = New System.Drawing.Size(128, 256)
        Me.Scout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Scout.TabIndex = 0
        Me.Scout.TabStop = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(150, 6)
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1224, 652)
        Me.Controls.Add(Me.Upgrade)
        Me.Controls.Add(Me.Spy)
        Me.Controls.Add(Me.Sniper)
        Me.Controls.Add(Me.Medic)
        Me.Controls.Add(Me.Engineer)
        Me.Controls.Add(Me.Heavy)
        Me.Controls.Add(Me.Demoman)
        Me.Controls.Add(Me.Pyro)
        Me.Controls.Add(Me.Soldier)
        Me.Controls.Add(Me.Scout)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Crosshair Switcher"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Upgrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sniper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Medic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Engineer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Heavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Demoman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pyro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Soldier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Scout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Scout As System.Windows.Forms.PictureBox
    Friend WithEvents Soldier As System.Windows.Forms.PictureBox
    Friend WithEvents Pyro As System.Windows.Forms.PictureBox
    Friend WithEvents Demoman As System.Windows.Forms.PictureBox
    Friend WithEvents Heavy As System.Windows.Forms.PictureBox
    Friend WithEvents Engineer As System.Windows.Forms.PictureBox
    Friend WithEvents Medic As System.Windows.Forms.PictureBox
    Friend WithEvents Sniper As System.Windows.Forms.PictureBox
    Friend WithEvents Spy As System.Windows.Forms.PictureBox
    Friend WithEvents Upgrade As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectTFDirectoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportCrosshairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportCrosshairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateCrosshairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrosshairManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToggleMinModeOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

End Class
