<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateCrosshair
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateCrosshair))
        Me.Panel_Crosshair = New System.Windows.Forms.Panel
        Me.Crosshair = New System.Windows.Forms.PictureBox
        Me.Crosshair_Scale = New System.Windows.Forms.TrackBar
        Me.Crosshair_Size = New System.Windows.Forms.NumericUpDown
        Me.BT_Color = New System.Windows.Forms.Button
        Me.Create_Color = New System.Windows.Forms.ColorDialog
        Me.HideWeapon = New System.Windows.Forms.CheckBox
        Me.HideCrosshair = New System.Windows.Forms.CheckBox
        Me.Crosshair_File = New System.Windows.Forms.ComboBox
        Me.LB_File = New System.Windows.Forms.Label
        Me.LB_Name = New System.Windows.Forms.Label
        Me.Crosshair_Name = New System.Windows.Forms.TextBox
        Me.LB_Color = New System.Windows.Forms.Label
        Me.LB_Size = New System.Windows.Forms.Label
        Me.OK = New System.Windows.Forms.Button
        Me.Edited = New System.Windows.Forms.Label
        Me.Crosshair_Slot = New System.Windows.Forms.Label
        Me.Color_Preview = New System.Windows.Forms.Panel
        Me.LB_ViewmdlFov = New System.Windows.Forms.Label
        Me.ViewmdlFov_Scale = New System.Windows.Forms.TrackBar
        Me.ViewmdlFov_Size = New System.Windows.Forms.NumericUpDown
        Me.Panel_Crosshair.SuspendLayout()
        CType(Me.Crosshair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Crosshair_Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Crosshair_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewmdlFov_Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewmdlFov_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Crosshair
        '
        Me.Panel_Crosshair.BackColor = System.Drawing.Color.White
        Me.Panel_Crosshair.Controls.Add(Me.Crosshair)
        Me.Panel_Crosshair.Location = New System.Drawing.Point(14, 14)
        Me.Panel_Crosshair.Name = "Panel_Crosshair"
        Me.Panel_Crosshair.Size = New System.Drawing.Size(128, 128)
        Me.Panel_Crosshair.TabIndex = 0
        '
        'Crosshair
        '
        Me.Crosshair.Image = My.Resources.Resources.mask_crosshair1
        Me.Crosshair.Location = New System.Drawing.Point(0, 0)
        Me.Crosshair.Name = "Crosshair"
        Me.Crosshair.Size = New System.Drawing.Size(128, 128)
        Me.Crosshair.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Crosshair.TabIndex = 0
        Me.Crosshair.TabStop = False
        '
        'Crosshair_Scale
        '
        Me.Crosshair_Scale.Location = New System.Drawing.Point(192, 99)
        Me.Crosshair_Scale.Maximum = 128
        Me.Crosshair_Scale.Minimum = 8
        Me.Crosshair_Scale.Name = "Crosshair_Scale"
        Me.Crosshair_Scale.Size = New System.Drawing.Size(159, 45)
        Me.Crosshair_Scale.TabIndex = 3
        Me.Crosshair_Scale.TickFrequency = 8
        Me.Crosshair_Scale.Value = 32
        '
        'Crosshair_Size
        '
        Me.Crosshair_Size.Location = New System.Drawing.Point(357, 99)
        Me.Crosshair_Size.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.Crosshair_Size.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Crosshair_Size.Name = "Crosshair_Size"
        Me.Crosshair_Size.Size = New System.Drawing.Size(50, 20)
        Me.Crosshair_Size.TabIndex = 4
        Me.Crosshair_Size.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'BT_Color
        '
        Me.BT_Color.Location = New System.Drawing.Point(248, 67)
        Me.BT_Color.Name = "BT_Color"
        Me.BT_Color.Size = New System.Drawing.Size(159, 26)
        Me.BT_Color.TabIndex = 2
        Me.BT_Color.Text = "Change Color..."
        Me.BT_Color.UseVisualStyleBackColor = True
        '
        'HideWeapon
        '
        Me.HideWeapon.AutoSize = True
        Me.HideWeapon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HideWeapon.Location = New System.Drawing.Point(14, 224)
        Me.HideWeapon.Name = "HideWeapon"
        Me.HideWeapon.Size = New System.Drawing.Size(124, 17)
        Me.HideWeapon.TabIndex = 8
        Me.HideWeapon.Text = "Hide Weapon Model"
        Me.HideWeapon.UseVisualStyleBackColor = True
        '
        'HideCrosshair
        '
        Me.HideCrosshair.AutoSize = True
        Me.HideCrosshair.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HideCrosshair.Location = New System.Drawing.Point(14, 201)
        Me.HideCrosshair.Name = "HideCrosshair"
        Me.HideCrosshair.Size = New System.Drawing.Size(94, 17)
        Me.HideCrosshair.TabIndex = 7
        Me.HideCrosshair.Text = "Hide Crosshair"
        Me.HideCrosshair.UseVisualStyleBackColor = True
        '
        'Crosshair_File
        '
        Me.Crosshair_File.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Crosshair_File.FormattingEnabled = True
        Me.Crosshair_File.Items.AddRange(New Object() {"crosshair1", "crosshair2", "crosshair3", "crosshair4", "crosshair5", "crosshair6", "crosshair7"})
        Me.Crosshair_File.Location = New System.Drawing.Point(192, 40)
        Me.Crosshair_File.Name = "Crosshair_File"
        Me.Crosshair_File.Size = New System.Drawing.Size(215, 21)
        Me.Crosshair_File.TabIndex = 1
        '
        'LB_File
        '
        Me.LB_File.AutoSize = True
        Me.LB_File.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_File.Location = New System.Drawing.Point(148, 43)
        Me.LB_File.Name = "LB_File"
        Me.LB_File.Size = New System.Drawing.Size(26, 13)
        Me.LB_File.TabIndex = 0
        Me.LB_File.Text = "File:"
        '
        'LB_Name
        '
        Me.LB_Name.AutoSize = True
        Me.LB_Name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Name.Location = New System.Drawing.Point(148, 17)
        Me.LB_Name.Name = "LB_Name"
        Me.LB_Name.Size = New System.Drawing.Size(38, 13)
        Me.LB_Name.TabIndex = 0
        Me.LB_Name.Text = "Name:"
        '
        'Crosshair_Name
        '
        Me.Crosshair_Name.Location = New System.Drawing.Point(192, 14)
        Me.Crosshair_Name.Name = "Crosshair_Name"
        Me.Crosshair_Name.Size = New System.Drawing.Size(215, 20)
        Me.Crosshair_Name.TabIndex = 0
        '
        'LB_Color
        '
        Me.LB_Color.AutoSize = True
        Me.LB_Color.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Color.Location = New System.Drawing.Point(148, 74)
        Me.LB_Color.Name = "LB_Color"
        Me.LB_Color.Size = New System.Drawing.Size(34, 13)
        Me.LB_Color.TabIndex = 0
        Me.LB_Color.Text = "Color:"
        '
        'LB_Size
        '
        Me.LB_Size.AutoSize = True
        Me.LB_Size.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Size.Location = New System.Drawing.Point(148, 101)
        Me.LB_Size.Name = "LB_Size"
        Me.LB_Size.Size = New System.Drawing.Size(27, 13)
        Me.LB_Size.TabIndex = 0
        Me.LB_Size.Text = "Size"
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.page
        Me.OK.Location = New System.Drawing.Point(279, 220)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(128, 40)
        Me.OK.TabIndex = 9
        Me.OK.Text = "OK"
        Me.OK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OK.UseVisualStyleBackColor = True
        '
        'Edited
        '
        Me.Edited.AutoSize = True
        Me.Edited.Location = New System.Drawing.Point(12, 253)
        Me.Edited.Name = "Edited"
        Me.Edited.Size = New System.Drawing.Size(107, 13)
        Me.Edited.TabIndex = 0
        Me.Edited.Text = "Edited Crosshair Slot:"
        '
        'Crosshair_Slot
        '
        Me.Crosshair_Slot.AutoSize = True
        Me.Crosshair_Slot.ForeColor = System.Drawing.Color.Blue
        Me.Crosshair_Slot.Location = New System.Drawing.Point(125, 253)
        Me.Crosshair_Slot.Name = "Crosshair_Slot"
        Me.Crosshair_Slot.Size = New System.Drawing.Size(13, 13)
        Me.Crosshair_Slot.TabIndex = 0
        Me.Crosshair_Slot.Text = "1"
        '
        'Color_Preview
        '
        Me.Color_Preview.Location = New System.Drawing.Point(192, 67)
        Me.Color_Preview.Name = "Color_Preview"
        Me.Color_Preview.Size = New System.Drawing.Size(50, 26)
        Me.Color_Preview.TabIndex = 0
        '
        'LB_ViewmdlFov
        '
        Me.LB_ViewmdlFov.AutoSize = True
        Me.LB_ViewmdlFov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_ViewmdlFov.Location = New System.Drawing.Point(11, 152)
        Me.LB_ViewmdlFov.Name = "LB_ViewmdlFov"
        Me.LB_ViewmdlFov.Size = New System.Drawing.Size(82, 13)
        Me.LB_ViewmdlFov.TabIndex = 0
        Me.LB_ViewmdlFov.Text = "Viewmodel_Fov"
        '
        'ViewmdlFov_Scale
        '
        Me.ViewmdlFov_Scale.Location = New System.Drawing.Point(100, 150)
        Me.ViewmdlFov_Scale.Maximum = 120
        Me.ViewmdlFov_Scale.Minimum = 54
        Me.ViewmdlFov_Scale.Name = "ViewmdlFov_Scale"
        Me.ViewmdlFov_Scale.Size = New System.Drawing.Size(251, 45)
        Me.ViewmdlFov_Scale.TabIndex = 5
        Me.ViewmdlFov_Scale.TickFrequency = 8
        Me.ViewmdlFov_Scale.Value = 54
        '
        'ViewmdlFov_Size
        '
        Me.ViewmdlFov_Size.Location = New System.Drawing.Point(357, 150)
        Me.ViewmdlFov_Size.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.ViewmdlFov_Size.Minimum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.ViewmdlFov_Size.Name = "ViewmdlFov_Size"
        Me.ViewmdlFov_Size.Size = New System.Drawing.Size(50, 20)
        Me.ViewmdlFov_Size.TabIndex = 6
        Me.ViewmdlFov_Size.Value = New Decimal(New Integer() {54, 0, 0, 0})
        '
        'CreateCrosshair
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(419, 272)
        Me.Controls.Add(Me.Color_Preview)
        Me.Controls.Add(Me.Crosshair_Slot)
        Me.Controls.Add(Me.Edited)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Crosshair_Name)
        Me.Controls.Add(Me.LB_Name)
        Me.Controls.Add(Me.LB_ViewmdlFov)
        Me.Controls.Add(Me.LB_Size)
        Me.Controls.Add(Me.LB_Color)
        Me.Controls.Add(Me.LB_File)
        Me.Controls.Add(Me.HideCrosshair)
        Me.Controls.Add(Me.HideWeapon)
        Me.Controls.Add(Me.BT_Color)
        Me.Controls.Add(Me.ViewmdlFov_Size)
        Me.Controls.Add(Me.Crosshair_Size)
        Me.Controls.Add(Me.ViewmdlFov_Scale)
        Me.Controls.Add(Me.Crosshair_Scale)
        Me.Controls.Add(Me.Crosshair_File)
        Me.Controls.Add(Me.Panel_Crosshair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreateCrosshair"
        Me.Text = "Create Crosshair"
        Me.Panel_Crosshair.ResumeLayout(False)
        CType(Me.Crosshair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Crosshair_Scale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Crosshair_Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewmdlFov_Scale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewmdlFov_Size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Crosshair As System.Windows.Forms.Panel
    Friend WithEvents Crosshair As System.Windows.Forms.PictureBox
    Friend WithEvents Crosshair_Scale As System.Windows.Forms.TrackBar
    Friend WithEvents Crosshair_Size As System.Windows.Forms.NumericUpDown
    Friend WithEvents BT_Color As System.Windows.Forms.Button
    Friend WithEvents Create_Color As System.Windows.Forms.ColorDialog
    Friend WithEvents HideWeapon As System.Windows.Forms.CheckBox
    Friend WithEvents HideCrosshair As System.Windows.Forms.CheckBox
    Friend WithEvents Crosshair_File As System.Windows.Forms.ComboBox
    Friend WithEvents LB_File As System.Windows.Forms.Label
    Friend WithEvents LB_Name As System.Windows.Forms.Label
    Friend WithEvents Crosshair_Name As System.Windows.Forms.TextBox
    Friend WithEvents LB_Color As System.Windows.Forms.Label
    Friend WithEvents LB_Size As System.Windows.Forms.Label
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Edited As System.Windows.Forms.Label
    Friend WithEvents Crosshair_Slot As System.Windows.Forms.Label
    Friend WithEvents Color_Preview As System.Windows.Forms.Panel
    Friend WithEvents LB_ViewmdlFov As System.Windows.Forms.Label
    Friend WithEvents ViewmdlFov_Scale As System.Windows.Forms.TrackBar
    Friend WithEvents ViewmdlFov_Size As System.Windows.Forms.NumericUpDown

End Class
