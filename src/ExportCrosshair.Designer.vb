<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportCrosshair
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportCrosshair))
        Me.Crosshairs = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Export = New System.Windows.Forms.Button
        Me.Panel_Crosshair = New System.Windows.Forms.Panel
        Me.Crosshair = New System.Windows.Forms.PictureBox
        Me.Panel_Crosshair.SuspendLayout()
        CType(Me.Crosshair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Crosshairs
        '
        Me.Crosshairs.FormattingEnabled = True
        Me.Crosshairs.Location = New System.Drawing.Point(12, 25)
        Me.Crosshairs.Name = "Crosshairs"
        Me.Crosshairs.Size = New System.Drawing.Size(195, 82)
        Me.Crosshairs.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select the Crosshair you want to Export:"
        '
        'Export
        '
        Me.Export.Location = New System.Drawing.Point(216, 82)
        Me.Export.Name = "Export"
        Me.Export.Size = New System.Drawing.Size(89, 23)
        Me.Export.TabIndex = 1
        Me.Export.Text = "OK"
        Me.Export.UseVisualStyleBackColor = True
        '
        'Panel_Crosshair
        '
        Me.Panel_Crosshair.Controls.Add(Me.Crosshair)
        Me.Panel_Crosshair.Location = New System.Drawing.Point(227, 12)
        Me.Panel_Crosshair.Name = "Panel_Crosshair"
        Me.Panel_Crosshair.Size = New System.Drawing.Size(64, 64)
        Me.Panel_Crosshair.TabIndex = 9
        '
        'Crosshair
        '
        Me.Crosshair.Location = New System.Drawing.Point(0, 0)
        Me.Crosshair.Name = "Crosshair"
        Me.Crosshair.Size = New System.Drawing.Size(64, 64)
        Me.Crosshair.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Crosshair.TabIndex = 0
        Me.Crosshair.TabStop = False
        '
        'ExportCrosshair
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 109)
        Me.Controls.Add(Me.Panel_Crosshair)
        Me.Controls.Add(Me.Export)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Crosshairs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportCrosshair"
        Me.Text = "Export Crosshair"
        Me.Panel_Crosshair.ResumeLayout(False)
        CType(Me.Crosshair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Crosshairs As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Export As System.Windows.Forms.Button
    Friend WithEvents Panel_Crosshair As System.Windows.Forms.Panel
    Friend WithEvents Crosshair As System.Windows.Forms.PictureBox
End Class
