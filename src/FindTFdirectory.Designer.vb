<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindTFdirectory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindTFdirectory))
        Me.TFDirInfo = New System.Windows.Forms.Label
        Me.Directory = New System.Windows.Forms.TextBox
        Me.LB_Directory = New System.Windows.Forms.Label
        Me.OK = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.Browse = New System.Windows.Forms.Button
        Me.Select_Directory = New System.Windows.Forms.FolderBrowserDialog
        Me.TFDir_True = New System.Windows.Forms.PictureBox
        CType(Me.TFDir_True, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TFDirInfo
        '
        Me.TFDirInfo.AutoSize = True
        Me.TFDirInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TFDirInfo.Location = New System.Drawing.Point(67, 9)
        Me.TFDirInfo.Name = "TFDirInfo"
        Me.TFDirInfo.Size = New System.Drawing.Size(372, 39)
        Me.TFDirInfo.TabIndex = 0
        Me.TFDirInfo.Text = "Type in the name of your tf folder." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The default location is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C:\Program Files" & _
            "\Steam\steamapps\<YourAccountName>\Team Fotress 2\tf"
        '
        'Directory
        '
        Me.Directory.Location = New System.Drawing.Point(70, 65)
        Me.Directory.Name = "Directory"
        Me.Directory.Size = New System.Drawing.Size(243, 20)
        Me.Directory.TabIndex = 0
        '
        'LB_Directory
        '
        Me.LB_Directory.AutoSize = True
        Me.LB_Directory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Directory.Location = New System.Drawing.Point(12, 68)
        Me.LB_Directory.Name = "LB_Directory"
        Me.LB_Directory.Size = New System.Drawing.Size(52, 13)
        Me.LB_Directory.TabIndex = 0
        Me.LB_Directory.Text = "Directory:"
        '
        'OK
        '
        Me.OK.Enabled = False
        Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OK.Location = New System.Drawing.Point(185, 96)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(128, 36)
        Me.OK.TabIndex = 2
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(319, 96)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(128, 36)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Browse
        '
        Me.Browse.Location = New System.Drawing.Point(364, 61)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(83, 25)
        Me.Browse.TabIndex = 1
        Me.Browse.Text = "Browse..."
        Me.Browse.UseVisualStyleBackColor = True
        '
        'TFDir_True
        '
        Me.TFDir_True.Image = My.Resources.Resources.Button_Red
        Me.TFDir_True.Location = New System.Drawing.Point(319, 58)
        Me.TFDir_True.Name = "TFDir_True"
        Me.TFDir_True.Size = New System.Drawing.Size(32, 32)
        Me.TFDir_True.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TFDir_True.TabIndex = 3
        Me.TFDir_True.TabStop = False
        '
        'FindTFdirectory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(459, 137)
        Me.Controls.Add(Me.Browse)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.TFDir_True)
        Me.Controls.Add(Me.LB_Directory)
        Me.Controls.Add(Me.Directory)
        Me.Controls.Add(Me.TFDirInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FindTFdirectory"
        Me.Text = "TF2 Directory Finder"
        CType(Me.TFDir_True, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TFDirInfo As System.Windows.Forms.Label
    Friend WithEvents Directory As System.Windows.Forms.TextBox
    Friend WithEvents LB_Directory As System.Windows.Forms.Label
    Friend WithEvents TFDir_True As System.Windows.Forms.PictureBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents Select_Directory As System.Windows.Forms.FolderBrowserDialog
End Class
