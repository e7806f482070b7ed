<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Info))
        Me.Title = New System.Windows.Forms.PictureBox
        Me.Version = New System.Windows.Forms.Label
        Me.Info_Text = New System.Windows.Forms.Label
        Me.LBL_EMail = New System.Windows.Forms.Label
        Me.EMail = New System.Windows.Forms.TextBox
        Me.GB_Contact = New System.Windows.Forms.GroupBox
        Me.GB_ThanksTo = New System.Windows.Forms.GroupBox
        Me.LL_Evaldas256 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.Title, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Contact.SuspendLayout()
        Me.GB_ThanksTo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Title
        '
        Me.Title.Image = My.Resources.Resources.title
        Me.Title.Location = New System.Drawing.Point(80, 12)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(240, 20)
        Me.Title.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Title.TabIndex = 0
        Me.Title.TabStop = False
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Gray
        Me.Version.Location = New System.Drawing.Point(240, 35)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(80, 15)
        Me.Version.TabIndex = 0
        Me.Version.Text = "Version 1.3.0"
        '
        'Info_Text
        '
        Me.Info_Text.AutoSize = True
        Me.Info_Text.Location = New System.Drawing.Point(9, 68)
        Me.Info_Text.Name = "Info_Text"
        Me.Info_Text.Size = New System.Drawing.Size(172, 78)
        Me.Info_Text.TabIndex = 0
        Me.Info_Text.Text = "This program is coded by Alex" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(alias bramelix), if you have" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "questions, suggestions, problems" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or found a bug, please contact me." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Have fun!"
        '
        'LBL_EMail
        '
        Me.LBL_EMail.AutoSize = True
        Me.LBL_EMail.ForeColor = System.Drawing.Color.Green
        Me.LBL_EMail.Location = New System.Drawing.Point(6, 16)
        Me.LBL_EMail.Name = "LBL_EMail"
        Me.LBL_EMail.Size = New System.Drawing.Size(39, 13)
        Me.LBL_EMail.TabIndex = 0
        Me.LBL_EMail.Text = "E-Mail:"
        '
        'EMail
        '
        Me.EMail.Location = New System.Drawing.Point(62, 13)
        Me.EMail.Name = "EMail"
        Me.EMail.ReadOnly = True
        Me.EMail.Size = New System.Drawing.Size(128, 20)
        Me.EMail.TabIndex = 0
        Me.EMail.Text = "author@mail.example"
        '
        'GB_Contact
        '
        Me.GB_Contact.Controls.Add(Me.LBL_EMail)
        Me.GB_Contact.Controls.Add(Me.EMail)
        Me.GB_Contact.ForeColor = System.Drawing.Color.Blue
        Me.GB_Contact.Location = New System.Drawing.Point(192, 68)
        Me.GB_Contact.Name = "GB_Contact"
        Me.GB_Contact.Size = New System.Drawing.Size(200, 40)
        Me.GB_Contact.TabIndex = 0
        Me.GB_Contact.TabStop = False
        Me.GB_Contact.Text = "Contact:"
        '
        'GB_ThanksTo
        '
        Me.GB_ThanksTo.Controls.Add(Me.LL_Evaldas256)
        Me.GB_ThanksTo.Controls.Add(Me.Label1)
        Me.GB_ThanksTo.ForeColor = System.Drawing.Color.Blue
        Me.GB_ThanksTo.Location = New System.Drawing.Point(192, 114)
        Me.GB_ThanksTo.Name = "GB_ThanksTo"
        Me.GB_ThanksTo.Size = New System.Drawing.Size(200, 40)
        Me.GB_ThanksTo.TabIndex = 1
        Me.GB_ThanksTo.TabStop = False
        Me.GB_ThanksTo.Text = "Thanks to:"
        '
        'LL_Evaldas256
        '
        Me.LL_Evaldas256.AutoSize = True
        Me.LL_Evaldas256.Location = New System.Drawing.Point(6, 20)
        Me.LL_Evaldas256.Name = "LL_Evaldas256"
        Me.LL_Evaldas256.Size = New System.Drawing.Size(63, 13)
        Me.LL_Evaldas256.TabIndex = 0
        Me.LL_Evaldas256.TabStop = True
        Me.LL_Evaldas256.Text = "BetaTester"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(75, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "(for beta testing)"
        '
        'Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 162)
        Me.Controls.Add(Me.GB_ThanksTo)
        Me.Controls.Add(Me.GB_Contact)
        Me.Controls.Add(Me.Info_Text)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Info"
        Me.Text = "Info"
        CType(Me.Title, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Contact.ResumeLayout(False)
        Me.GB_Contact.PerformLayout()
        Me.GB_ThanksTo.ResumeLayout(False)
        Me.GB_ThanksTo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Title As System.Windows.Forms.PictureBox
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Info_Text As System.Windows.Forms.Label
    Friend WithEvents LBL_EMail As System.Windows.Forms.Label
    Friend WithEvents EMail As System.Windows.Forms.TextBox
    Friend WithEvents GB_Contact As System.Windows.Forms.GroupBox
    Friend WithEvents GB_ThanksTo As System.Windows.Forms.GroupBox
    Friend WithEvents LL_Evaldas256 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
