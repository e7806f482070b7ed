<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.GB_Messages = New System.Windows.Forms.GroupBox
        Me.Messages_SelectNone = New System.Windows.Forms.Button
        Me.Messages_SelectAll = New System.Windows.Forms.Button
        Me.GB_Export = New System.Windows.Forms.GroupBox
        Me.Export_Verify = New System.Windows.Forms.CheckBox
        Me.GB_CrosshairManager = New System.Windows.Forms.GroupBox
        Me.CrosshairManager_VerifyDeleting = New System.Windows.Forms.CheckBox
        Me.GB_CreateCrosshair = New System.Windows.Forms.GroupBox
        Me.CreateCrosshair_Edited = New System.Windows.Forms.CheckBox
        Me.CreateCrosshair_Saved = New System.Windows.Forms.CheckBox
        Me.GB_TFDir = New System.Windows.Forms.GroupBox
        Me.CurrentDir = New System.Windows.Forms.Label
        Me.TFDir = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LB_ViewmdlFov = New System.Windows.Forms.Label
        Me.ViewmdlFov_Size = New System.Windows.Forms.NumericUpDown
        Me.ViewmdlFov_Scale = New System.Windows.Forms.TrackBar
        Me.GB_Messages.SuspendLayout()
        Me.GB_Export.SuspendLayout()
        Me.GB_CrosshairManager.SuspendLayout()
        Me.GB_CreateCrosshair.SuspendLayout()
        Me.GB_TFDir.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ViewmdlFov_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewmdlFov_Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB_Messages
        '
        Me.GB_Messages.Controls.Add(Me.Messages_SelectNone)
        Me.GB_Messages.Controls.Add(Me.Messages_SelectAll)
        Me.GB_Messages.Controls.Add(Me.GB_Export)
        Me.GB_Messages.Controls.Add(Me.GB_CrosshairManager)
        Me.GB_Messages.Controls.Add(Me.GB_CreateCrosshair)
        Me.GB_Messages.ForeColor = System.Drawing.Color.Blue
        Me.GB_Messages.Location = New System.Drawing.Point(12, 12)
        Me.GB_Messages.Name = "GB_Messages"
        Me.GB_Messages.Size = New System.Drawing.Size(340, 230)
        Me.GB_Messages.TabIndex = 0
        Me.GB_Messages.TabStop = False
        Me.GB_Messages.Text = "Messages"
        '
        'Messages_SelectNone
        '
        Me.Messages_SelectNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messages_SelectNone.Location = New System.Drawing.Point(234, 198)
        Me.Messages_SelectNone.Name = "Messages_SelectNone"
        Me.Messages_SelectNone.Size = New System.Drawing.Size(100, 27)
        Me.Messages_SelectNone.TabIndex = 4
        Me.Messages_SelectNone.Text = "Select None"
        Me.Messages_SelectNone.UseVisualStyleBackColor = True
        '
        'Messages_SelectAll
        '
        Me.Messages_SelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messages_SelectAll.Location = New System.Drawing.Point(128, 198)
        Me.Messages_SelectAll.Name = "Messages_SelectAll"
        Me.Messages_SelectAll.Size = New System.Drawing.Size(100, 27)
        Me.Messages_SelectAll.TabIndex = 3
        Me.Messages_SelectAll.Text = "Select All"
        Me.Messages_SelectAll.UseVisualStyleBackColor = True
        '
        'GB_Export
        '
        Me.GB_Export.Controls.Add(Me.Export_Verify)
        Me.GB_Export.ForeColor = System.Drawing.Color.Blue
        Me.GB_Export.Location = New System.Drawing.Point(6, 146)
        Me.GB_Export.Name = "GB_Export"
        Me.GB_Export.Size = New System.Drawing.Size(328, 46)
        Me.GB_Export.TabIndex = 2
        Me.GB_Export.TabStop = False
        Me.GB_Export.Text = "Export"
        '
        'Export_Verify
        '
        Me.Export_Verify.AutoSize = True
        Me.Export_Verify.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Export_Verify.Location = New System.Drawing.Point(7, 19)
        Me.Export_Verify.Name = "Export_Verify"
        Me.Export_Verify.Size = New System.Drawing.Size(320, 17)
        Me.Export_Verify.TabIndex = 0
        Me.Export_Verify.Text = "Show verify message when you're about to export your configs"
        Me.Export_Verify.UseVisualStyleBackColor = True
        '
        'GB_CrosshairManager
        '
        Me.GB_CrosshairManager.Controls.Add(Me.CrosshairManager_VerifyDeleting)
        Me.GB_CrosshairManager.ForeColor = System.Drawing.Color.Blue
        Me.GB_CrosshairManager.Location = New System.Drawing.Point(6, 94)
        Me.GB_CrosshairManager.Name = "GB_CrosshairManager"
        Me.GB_CrosshairManager.Size = New System.Drawing.Size(328, 46)
        Me.GB_CrosshairManager.TabIndex = 1
        Me.GB_CrosshairManager.TabStop = False
        Me.GB_CrosshairManager.Text = "Crosshair Manager"
        '
        'CrosshairManager_VerifyDeleting
        '
        Me.CrosshairManager_VerifyDeleting.AutoSize = True
        Me.CrosshairManager_VerifyDeleting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CrosshairManager_VerifyDeleting.Location = New System.Drawing.Point(7, 19)
        Me.CrosshairManager_VerifyDeleting.Name = "CrosshairManager_VerifyDeleting"
        Me.CrosshairManager_VerifyDeleting.Size = New System.Drawing.Size(314, 17)
        Me.CrosshairManager_VerifyDeleting.TabIndex = 0
        Me.CrosshairManager_VerifyDeleting.Text = "Show verify message when you're about to delete a crosshair"
        Me.CrosshairManager_VerifyDeleting.UseVisualStyleBackColor = True
        '
        'GB_CreateCrosshair
        '
        Me.GB_CreateCrosshair.Controls.Add(Me.CreateCrosshair_Edited)
        Me.GB_CreateCrosshair.Controls.Add(Me.CreateCrosshair_Saved)
        Me.GB_CreateCrosshair.ForeColor = System.Drawing.Color.Blue
        Me.GB_CreateCrosshair.Location = New System.Drawing.Point(6, 19)
        Me.GB_CreateCrosshair.Name = "GB_CreateCrosshair"
        Me.GB_CreateCrosshair.Size = New System.Drawing.Size(328, 69)
        Me.GB_CreateCrosshair.TabIndex = 0
        Me.GB_CreateCrosshair.TabStop = False
        Me.GB_CreateCrosshair.Text = "Create Crosshair"
        '
        'CreateCrosshair_Edited
        '
        Me.CreateCrosshair_Edited.AutoSize = True
        Me.CreateCrosshair_Edited.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateCrosshair_Edited.Location = New System.Drawing.Point(7, 43)
        Me.CreateCrosshair_Edited.Name = "CreateCrosshair_Edited"
        Me.CreateCrosshair_Edited.Size = New System.Drawing.Size(223, 17)
        Me.CreateCrosshair_Edited.TabIndex = 1
        Me.CreateCrosshair_Edited.Text = "Show message when a crosshair is edited"
        Me.CreateCrosshair_Edited.UseVisualStyleBackColor = True
        '
        'CreateCrosshair_Saved
        '
        Me.CreateCrosshair_Saved.AutoSize = True
        Me.CreateCrosshair_Saved.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreateCrosshair_Saved.Location = New System.Drawing.Point(7, 20)
        Me.CreateCrosshair_Saved.Name = "CreateCrosshair_Saved"
        Me.CreateCrosshair_Saved.Size = New System.Drawing.Size(225, 17)
        Me.CreateCrosshair_Saved.TabIndex = 0
        Me.CreateCrosshair_Saved.Text = "Show message when a crosshair is Saved"
        Me.CreateCrosshair_Saved.UseVisualStyleBackColor = True
        '
        'GB_TFDir
        '
        Me.GB_TFDir.Controls.Add(Me.CurrentDir)
        Me.GB_TFDir.Controls.Add(Me.TFDir)
        Me.GB_TFDir.ForeColor = System.Drawing.Color.Blue
        Me.GB_TFDir.Location = New System.Drawing.Point(12, 318)
        Me.GB_TFDir.Name = "GB_TFDir"
        Me.GB_TFDir.Size = New System.Drawing.Size(340, 92)
        Me.GB_TFDir.TabIndex = 2
        Me.GB_TFDir.TabStop = False
        Me.GB_TFDir.Text = "TF Directory"
        '
        'CurrentDir
        '
        Me.CurrentDir.AutoSize = True
        Me.CurrentDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CurrentDir.Location = New System.Drawing.Point(10, 16)
        Me.CurrentDir.Name = "CurrentDir"
        Me.CurrentDir.Size = New System.Drawing.Size(89, 13)
        Me.CurrentDir.TabIndex = 0
        Me.CurrentDir.Text = "Current Directory:"
        '
        'TFDir
        '
        Me.TFDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TFDir.Location = New System.Drawing.Point(13, 51)
        Me.TFDir.Name = "TFDir"
        Me.TFDir.Size = New System.Drawing.Size(178, 35)
        Me.TFDir.TabIndex = 0
        Me.TFDir.Text = "Change TF Directory..."
        Me.TFDir.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB_ViewmdlFov)
        Me.GroupBox1.Controls.Add(Me.ViewmdlFov_Size)
        Me.GroupBox1.Controls.Add(Me.ViewmdlFov_Scale)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 70)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'LB_ViewmdlFov
        '
        Me.LB_ViewmdlFov.AutoSize = True
        Me.LB_ViewmdlFov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_ViewmdlFov.Location = New System.Drawing.Point(6, 21)
        Me.LB_ViewmdlFov.Name = "LB_ViewmdlFov"
        Me.LB_ViewmdlFov.Size = New System.Drawing.Size(119, 26)
        Me.LB_ViewmdlFov.TabIndex = 0
        Me.LB_ViewmdlFov.Text = "Default Viewmodel_Fov" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for standart crosshairs"
        '
        'ViewmdlFov_Scale
        '
        Me.ViewmdlFov_Scale.Location = New System.Drawing.Point(128, 19)
        Me.ViewmdlFov_Scale.Maximum = 120
        Me.ViewmdlFov_Scale.Minimum = 54
        Me.ViewmdlFov_Scale.Name = "ViewmdlFov_Scale"
        Me.ViewmdlFov_Scale.Size = New System.Drawing.Size(150, 45)
        Me.ViewmdlFov_Scale.TabIndex = 0
        Me.ViewmdlFov_Scale.TickFrequency = 8
        Me.ViewmdlFov_Scale.Value = 54
        '
        'ViewmdlFov_Size
        '
        Me.ViewmdlFov_Size.Location = New System.Drawing.Point(284, 19)
        Me.ViewmdlFov_Size.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.ViewmdlFov_Size.Minimum = New Decimal(New Integer() {54, 0, 0, 0})
        Me.ViewmdlFov_Size.Name = "ViewmdlFov_Size"
        Me.ViewmdlFov_Size.Size = New System.Drawing.Size(50, 20)
        Me.ViewmdlFov_Size.TabIndex = 1
        Me.ViewmdlFov_Size.Value = New Decimal(New Integer() {54, 0, 0, 0})
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 417)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB_TFDir)
        Me.Controls.Add(Me.GB_Messages)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.Text = "Options"
        Me.GB_Messages.ResumeLayout(False)
        Me.GB_Export.ResumeLayout(False)
        Me.GB_Export.PerformLayout()
        Me.GB_CrosshairManager.ResumeLayout(False)
        Me.GB_CrosshairManager.PerformLayout()
        Me.GB_CreateCrosshair.ResumeLayout(False)
        Me.GB_CreateCrosshair.PerformLayout()
        Me.GB_TFDir.ResumeLayout(False)
        Me.GB_TFDir.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ViewmdlFov_Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewmdlFov_Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB_Messages As System.Windows.Forms.GroupBox
    Friend WithEvents GB_CreateCrosshair As System.Windows.Forms.GroupBox
    Friend WithEvents CreateCrosshair_Saved As System.Windows.Forms.CheckBox
    Friend WithEvents CreateCrosshair_Edited As System.Windows.Forms.CheckBox
    Friend WithEvents GB_TFDir As System.Windows.Forms.GroupBox
    Friend WithEvents CurrentDir As System.Windows.Forms.Label
    Friend WithEvents TFDir As System.Windows.Forms.Button
    Friend WithEvents GB_CrosshairManager As System.Windows.Forms.GroupBox
    Friend WithEvents CrosshairManager_VerifyDeleting As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Export As System.Windows.Forms.GroupBox
    Friend WithEvents Export_Verify As System.Windows.Forms.CheckBox
    Friend WithEvents Messages_SelectNone As System.Windows.Forms.Button
    Friend WithEvents Messages_SelectAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB_ViewmdlFov As System.Windows.Forms.Label
    Friend WithEvents ViewmdlFov_Size As System.Windows.Forms.NumericUpDown
    Friend WithEvents ViewmdlFov_Scale As System.Windows.Forms.TrackBar
End Class
