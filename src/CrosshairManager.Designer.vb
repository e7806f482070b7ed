<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrosshairManager
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrosshairManager))
        Me.Panel_Crosshair = New System.Windows.Forms.Panel()
        Me.Crosshair = New System.Windows.Forms.PictureBox()
        Me.Crosshairs = New System.Windows.Forms.ListBox()
        Me.GB_Settings = New System.Windows.Forms.GroupBox()
        Me.ViewmdlFov = New System.Windows.Forms.NumericUpDown()
        Me.LB_ViewmdlFov = New System.Windows.Forms.Label()
        Me.HideWeapon = New System.Windows.Forms.CheckBox()
        Me.HideCrosshair = New System.Windows.Forms.CheckBox()
        Me.MoveUp = New System.Windows.Forms.Button()
        Me.MoveDown = New System.Windows.Forms.Button()
        Me.EditCrosshair = New System.Windows.Forms.Button()
        Me.NewCrosshair = New System.Windows.Forms.Button()
        Me.DeleteCrosshair = New System.Windows.Forms.Button()
        Me.Panel_Crosshair.SuspendLayout()
        CType(Me.Crosshair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Settings.SuspendLayout()
        CType(Me.ViewmdlFov, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Crosshair
        '
        Me.Panel_Crosshair.BackColor = System.Drawing.Color.White
        Me.Panel_Crosshair.Controls.Add(Me.Crosshair)
        Me.Panel_Crosshair.Location = New System.Drawing.Point(12, 12)
        Me.Panel_Crosshair.Name = "Panel_Crosshair"
        Me.Panel_Crosshair.Size = New System.Drawing.Size(128, 128)
        Me.Panel_Crosshair.TabIndex = 0
        '
        'Crosshair
        '
        Me.Crosshair.Image = My.Resources.Resources.NoCrosshair
        Me.Crosshair.Location = New System.Drawing.Point(0, 0)
        Me.Crosshair.Name = "Crosshair"
        Me.Crosshair.Size = New System.Drawing.Size(128, 128)
        Me.Crosshair.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Crosshair.TabIndex = 0
        Me.Crosshair.TabStop = False
        '
        'Crosshairs
        '
        Me.Crosshairs.FormattingEnabled = True
        Me.Crosshairs.Location = New System.Drawing.Point(146, 10)
        Me.Crosshairs.Name = "Crosshairs"
        Me.Crosshairs.Size = New System.Drawing.Size(220, 134)
        Me.Crosshairs.TabIndex = 0
        '
        'GB_Settings
        '
        Me.GB_Settings.Controls.Add(Me.ViewmdlFov)
        Me.GB_Settings.Controls.Add(Me.LB_ViewmdlFov)
        Me.GB_Settings.Controls.Add(Me.HideWeapon)
        Me.GB_Settings.Controls.Add(Me.HideCrosshair)
        Me.GB_Settings.ForeColor = System.Drawing.Color.Blue
        Me.GB_Settings.Location = New System.Drawing.Point(413, 10)
        Me.GB_Settings.Name = "GB_Settings"
        Me.GB_Settings.Size = New System.Drawing.Size(135, 181)
        Me.GB_Settings.TabIndex = 6
        Me.GB_Settings.TabStop = False
        Me.GB_Settings.Text = "Properties"
        '
        'ViewmdlFov
        '
        Me.ViewmdlFov.Enabled = False
        Me.ViewmdlFov.Location = New System.Drawing.Point(23, 92)
        Me.ViewmdlFov.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.ViewmdlFov.Minimum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.ViewmdlFov.Name = "ViewmdlFov"
        Me.ViewmdlFov.Size = New System.Drawing.Size(50, 20)
        Me.ViewmdlFov.TabIndex = 2
        '
        'LB_ViewmdlFov
        '
        Me.LB_ViewmdlFov.AutoSize = True
        Me.LB_ViewmdlFov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_ViewmdlFov.Location = New System.Drawing.Point(4, 76)
        Me.LB_ViewmdlFov.Name = "LB_ViewmdlFov"
        Me.LB_ViewmdlFov.Size = New System.Drawing.Size(86, 13)
        Me.LB_ViewmdlFov.TabIndex = 0
        Me.LB_ViewmdlFov.Text = "ViewModel_Fov:"
        '
        'HideWeapon
        '
        Me.HideWeapon.AutoSize = True
        Me.HideWeapon.Enabled = False
        Me.HideWeapon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HideWeapon.Location = New System.Drawing.Point(7, 43)
        Me.HideWeapon.Name = "HideWeapon"
        Me.HideWeapon.Size = New System.Drawing.Size(92, 17)
        Me.HideWeapon.TabIndex = 1
        Me.HideWeapon.Text = "Hide Weapon"
        Me.HideWeapon.UseVisualStyleBackColor = True
        '
        'HideCrosshair
        '
        Me.HideCrosshair.AutoSize = True
        Me.HideCrosshair.Enabled = False
        Me.HideCrosshair.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HideCrosshair.Location = New System.Drawing.Point(7, 20)
        Me.HideCrosshair.Name = "HideCrosshair"
        Me.HideCrosshair.Size = New System.Drawing.Size(94, 17)
        Me.HideCrosshair.TabIndex = 0
        Me.HideCrosshair.Text = "Hide Crosshair"
        Me.HideCrosshair.UseVisualStyleBackColor = True
        '
        'MoveUp
        '
        Me.MoveUp.Image = My.Resources.Resources.arrow_up
        Me.MoveUp.Location = New System.Drawing.Point(372, 10)
        Me.MoveUp.Name = "MoveUp"
        Me.MoveUp.Size = New System.Drawing.Size(35, 60)
        Me.MoveUp.TabIndex = 4
        Me.MoveUp.UseVisualStyleBackColor = True
        '
        'MoveDown
        '
        Me.MoveDown.Image = My.Resources.Resources.arrow_down
        Me.MoveDown.Location = New System.Drawing.Point(372, 84)
        Me.MoveDown.Name = "MoveDown"
        Me.MoveDown.Size = New System.Drawing.Size(35, 60)
        Me.MoveDown.TabIndex = 5
        Me.MoveDown.UseVisualStyleBackColor = True
        '
        'EditCrosshair
        '
        Me.EditCrosshair.Image = My.Resources.Resources.page_edit
        Me.EditCrosshair.Location = New System.Drawing.Point(131, 146)
        Me.EditCrosshair.Name = "EditCrosshair"
        Me.EditCrosshair.Size = New System.Drawing.Size(115, 45)
        Me.EditCrosshair.TabIndex = 2
        Me.EditCrosshair.Text = "Edit"
        Me.EditCrosshair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.EditCrosshair.UseVisualStyleBackColor = True
        '
        'NewCrosshair
        '
        Me.NewCrosshair.Image = My.Resources.Resources.page
        Me.NewCrosshair.Location = New System.Drawing.Point(10, 146)
        Me.NewCrosshair.Name = "NewCrosshair"
        Me.NewCrosshair.Size = New System.Drawing.Size(115, 45)
        Me.NewCrosshair.TabIndex = 1
        Me.NewCrosshair.Text = "New"
        Me.NewCrosshair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.NewCrosshair.UseVisualStyleBackColor = True
        '
        'DeleteCrosshair
        '
        Me.DeleteCrosshair.Image = My.Resources.Resources.page_delete
        Me.DeleteCrosshair.Location = New System.Drawing.Point(252, 146)
        Me.DeleteCrosshair.Name = "DeleteCrosshair"
        Me.DeleteCrosshair.Size = New System.Drawing.Size(115, 45)
        Me.DeleteCrosshair.TabIndex = 3
        Me.DeleteCrosshair.Text = "Delete"
        Me.DeleteCrosshair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DeleteCrosshair.UseVisualStyleBackColor = True
        '
        'CrosshairManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(564, 197)
        Me.Controls.Add(Me.MoveDown)
        Me.Controls.Add(Me.MoveUp)
        Me.Controls.Add(Me.GB_Settings)
        Me.Controls.Add(Me.EditCrosshair)
        Me.Controls.Add(Me.NewCrosshair)
        Me.Controls.Add(Me.Crosshairs)
        Me.Controls.Add(Me.DeleteCrosshair)
        Me.Controls.Add(Me.Panel_Crosshair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CrosshairManager"
        Me.Text = "CrosshairManager"
        Me.Panel_Crosshair.ResumeLayout(False)
        CType(Me.Crosshair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Settings.ResumeLayout(False)
        Me.GB_Settings.PerformLayout()
        CType(Me.ViewmdlFov, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Crosshair As System.Windows.Forms.Panel
    Friend WithEvents Crosshair As System.Windows.Forms.PictureBox
    Friend WithEvents DeleteCrosshair As System.Windows.Forms.Button
    Friend WithEvents Crosshairs As System.Windows.Forms.ListBox
    Friend WithEvents NewCrosshair As System.Windows.Forms.Button
    Friend WithEvents EditCrosshair As System.Windows.Forms.Button
    Friend WithEvents GB_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents HideWeapon As System.Windows.Forms.CheckBox
    Friend WithEvents HideCrosshair As System.Windows.Forms.CheckBox
    Friend WithEvents LB_ViewmdlFov As System.Windows.Forms.Label
    Friend WithEvents ViewmdlFov As System.Windows.Forms.NumericUpDown
    Friend WithEvents MoveUp As System.Windows.Forms.Button
    Friend WithEvents MoveDown As System.Windows.Forms.Button

End Class
