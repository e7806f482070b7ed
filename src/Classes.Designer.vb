<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Classes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Classes))
        Me.SlotLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Weapon_Slot2 = New System.Windows.Forms.PictureBox()
        Me.Weapon_Slot3 = New System.Windows.Forms.PictureBox()
        Me.Weapon_Slot1 = New System.Windows.Forms.PictureBox()
        Me.GB_Slot1 = New System.Windows.Forms.GroupBox()
        Me.Panel_Slot1 = New System.Windows.Forms.Panel()
        Me.Slot1_Preview = New System.Windows.Forms.PictureBox()
        Me.Slot1 = New System.Windows.Forms.ComboBox()
        Me.GB_Slot2 = New System.Windows.Forms.GroupBox()
        Me.Panel_Slot2 = New System.Windows.Forms.Panel()
        Me.Slot2_Preview = New System.Windows.Forms.PictureBox()
        Me.Slot2 = New System.Windows.Forms.ComboBox()
        Me.GB_Slot3 = New System.Windows.Forms.GroupBox()
        Me.Panel_Slot3 = New System.Windows.Forms.Panel()
        Me.Slot3_Preview = New System.Windows.Forms.PictureBox()
        Me.Slot3 = New System.Windows.Forms.ComboBox()
        Me.Class_Preview = New System.Windows.Forms.PictureBox()
        Me.LB_Class = New System.Windows.Forms.Label()
        Me.SlotLayout.SuspendLayout()
        CType(Me.Weapon_Slot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Weapon_Slot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Weapon_Slot1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Slot1.SuspendLayout()
        Me.Panel_Slot1.SuspendLayout()
        CType(Me.Slot1_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Slot2.SuspendLayout()
        Me.Panel_Slot2.SuspendLayout()
        CType(Me.Slot2_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Slot3.SuspendLayout()
        Me.Panel_Slot3.SuspendLayout()
        CType(Me.Slot3_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Class_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SlotLayout
        '
        Me.SlotLayout.ColumnCount = 1
        Me.SlotLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SlotLayout.Controls.Add(Me.Weapon_Slot2, 0, 1)
        Me.SlotLayout.Controls.Add(Me.Weapon_Slot3, 0, 2)
        Me.SlotLayout.Controls.Add(Me.Weapon_Slot1, 0, 0)
        Me.SlotLayout.Location = New System.Drawing.Point(182, 12)
        Me.SlotLayout.Name = "SlotLayout"
        Me.SlotLayout.RowCount = 3
        Me.SlotLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.34!))
        Me.SlotLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.SlotLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.SlotLayout.Size = New System.Drawing.Size(184, 365)
        Me.SlotLayout.TabIndex = 0
        '
        'Weapon_Slot1
        '
        Me.Weapon_Slot1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Weapon_Slot1.Location = New System.Drawing.Point(3, 3)
        Me.Weapon_Slot1.Name = "Weapon_Slot1"
        Me.Weapon_Slot1.Size = New System.Drawing.Size(178, 115)
        Me.Weapon_Slot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Weapon_Slot1.TabStop = False
        '
        'Weapon_Slot2
        '
        Me.Weapon_Slot2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Weapon_Slot2.Location = New System.Drawing.Point(3, 124)
        Me.Weapon_Slot2.Name = "Weapon_Slot2"
        Me.Weapon_Slot2.Size = New System.Drawing.Size(178, 115)
        Me.Weapon_Slot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Weapon_Slot2.TabStop = False
        '
        'Weapon_Slot3
        '
        Me.Weapon_Slot3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Weapon_Slot3.Location = New System.Drawing.Point(3, 245)
        Me.Weapon_Slot3.Name = "Weapon_Slot3"
        Me.Weapon_Slot3.Size = New System.Drawing.Size(178, 117)
        Me.Weapon_Slot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Weapon_Slot3.TabStop = False
        '
        'GB_Slot1
        '
        Me.GB_Slot1.Controls.Add(Me.Panel_Slot1)
        Me.GB_Slot1.Controls.Add(Me.Slot1)
        Me.GB_Slot1.ForeColor = System.Drawing.Color.LemonChiffon
        Me.GB_Slot1.Location = New System.Drawing.Point(372, 15)
        Me.GB_Slot1.Name = "GB_Slot1"
        Me.GB_Slot1.Size = New System.Drawing.Size(160, 115)
        Me.GB_Slot1.TabIndex = 0
        Me.GB_Slot1.TabStop = False
        Me.GB_Slot1.Text = "Slot 1"
        '
        'Panel_Slot1
        '
        Me.Panel_Slot1.BackColor = System.Drawing.Color.Black
        Me.Panel_Slot1.Controls.Add(Me.Slot1_Preview)
        Me.Panel_Slot1.Location = New System.Drawing.Point(49, 18)
        Me.Panel_Slot1.Name = "Panel_Slot1"
        Me.Panel_Slot1.Size = New System.Drawing.Size(64, 64)
        Me.Panel_Slot1.TabIndex = 8
        '
        'Slot1_Preview
        '
        Me.Slot1_Preview.Location = New System.Drawing.Point(0, 0)
        Me.Slot1_Preview.Name = "Slot1_Preview"
        Me.Slot1_Preview.Size = New System.Drawing.Size(64, 64)
        Me.Slot1_Preview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Slot1_Preview.TabIndex = 0
        Me.Slot1_Preview.TabStop = False
        '
        'Slot1
        '
        Me.Slot1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Slot1.FormattingEnabled = True
        Me.Slot1.Location = New System.Drawing.Point(6, 88)
        Me.Slot1.Name = "Slot1"
        Me.Slot1.Size = New System.Drawing.Size(148, 21)
        Me.Slot1.TabIndex = 0
        '
        'GB_Slot2
        '
        Me.GB_Slot2.Controls.Add(Me.Panel_Slot2)
        Me.GB_Slot2.Controls.Add(Me.Slot2)
        Me.GB_Slot2.ForeColor = System.Drawing.Color.LemonChiffon
        Me.GB_Slot2.Location = New System.Drawing.Point(372, 136)
        Me.GB_Slot2.Name = "GB_Slot2"
        Me.GB_Slot2.Size = New System.Drawing.Size(160, 115)
        Me.GB_Slot2.TabIndex = 1
        Me.GB_Slot2.TabStop = False
        Me.GB_Slot2.Text = "Slot 2"
        '
        'Panel_Slot2
        '
        Me.Panel_Slot2.BackColor = System.Drawing.Color.Black
        Me.Panel_Slot2.Controls.Add(Me.Slot2_Preview)
        Me.Panel_Slot2.Location = New System.Drawing.Point(49, 18)
        Me.Panel_Slot2.Name = "Panel_Slot2"
        Me.Panel_Slot2.Size = New System.Drawing.Size(64, 64)
        Me.Panel_Slot2.TabIndex = 8
        '
        'Slot2_Preview
        '
        Me.Slot2_Preview.Location = New System.Drawing.Point(0, 0)
        Me.Slot2_Preview.Name = "Slot2_Preview"
        Me.Slot2_Preview.Size = New System.Drawing.Size(64, 64)
        Me.Slot2_Preview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Slot2_Preview.TabIndex = 0
        Me.Slot2_Preview.TabStop = False
        '
        'Slot2
        '
        Me.Slot2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Slot2.FormattingEnabled = True
        Me.Slot2.Location = New System.Drawing.Point(6, 88)
        Me.Slot2.Name = "Slot2"
        Me.Slot2.Size = New System.Drawing.Size(148, 21)
        Me.Slot2.TabIndex = 0
        '
        'GB_Slot3
        '
        Me.GB_Slot3.Controls.Add(Me.Panel_Slot3)
        Me.GB_Slot3.Controls.Add(Me.Slot3)
        Me.GB_Slot3.ForeColor = System.Drawing.Color.LemonChiffon
        Me.GB_Slot3.Location = New System.Drawing.Point(372, 257)
        Me.GB_Slot3.Name = "GB_Slot3"
        Me.GB_Slot3.Size = New System.Drawing.Size(160, 117)
        Me.GB_Slot3.TabIndex = 2
        Me.GB_Slot3.TabStop = False
        Me.GB_Slot3.Text = "Slot3"
        '
        'Panel_Slot3
        '
        Me.Panel_Slot3.BackColor = System.Drawing.Color.Black
        Me.Panel_Slot3.Controls.Add(Me.Slot3_Preview)
        Me.Panel_Slot3.Location = New System.Drawing.Point(49, 20)
        Me.Panel_Slot3.Name = "Panel_Slot3"
        Me.Panel_Slot3.Size = New System.Drawing.Size(64, 64)
        Me.Panel_Slot3.TabIndex = 8
        '
        'Slot3_Preview
        '
        Me.Slot3_Preview.Location = New System.Drawing.Point(0, 0)
        Me.Slot3_Preview.Name = "Slot3_Preview"
        Me.Slot3_Preview.Size = New System.Drawing.Size(64, 64)
        Me.Slot3_Preview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Slot3_Preview.TabIndex = 0
        Me.Slot3_Preview.TabStop = False
        '
        'Slot3
        '
        Me.Slot3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Slot3.FormattingEnabled = True
        Me.Slot3.Location = New System.Drawing.Point(6, 90)
        Me.Slot3.Name = "Slot3"
        Me.Slot3.Size = New System.Drawing.Size(148, 21)
        Me.Slot3.TabIndex = 0
        '
        'LB_Class
        '
        Me.LB_Class.AutoSize = True
        Me.LB_Class.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Class.ForeColor = System.Drawing.Color.Wheat
        Me.LB_Class.Location = New System.Drawing.Point(12, 12)
        Me.LB_Class.Name = "LB_Class"
        Me.LB_Class.Size = New System.Drawing.Size(37, 13)
        Me.LB_Class.TabIndex = 7
        Me.LB_Class.Text = "Class"
        Me.LB_Class.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Class_Preview
        '
        Me.Class_Preview.Location = New System.Drawing.Point(12, 31)
        Me.Class_Preview.Name = "Class_Preview"
        Me.Class_Preview.Size = New System.Drawing.Size(164, 346)
        Me.Class_Preview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Class_Preview.TabIndex = 2
        Me.Class_Preview.TabStop = False
        '
        'Classes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(544, 386)
        Me.Controls.Add(Me.LB_Class)
        Me.Controls.Add(Me.GB_Slot3)
        Me.Controls.Add(Me.GB_Slot2)
        Me.Controls.Add(Me.GB_Slot1)
        Me.Controls.Add(Me.Class_Preview)
        Me.Controls.Add(Me.SlotLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Classes"
        Me.Text = "Crosshairs"
        Me.SlotLayout.ResumeLayout(False)
        CType(Me.Weapon_Slot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Weapon_Slot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Weapon_Slot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Slot1.ResumeLayout(False)
        Me.Panel_Slot1.ResumeLayout(False)
        CType(Me.Slot1_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Slot2.ResumeLayout(False)
        Me.Panel_Slot2.ResumeLayout(False)
        CType(Me.Slot2_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Slot3.ResumeLayout(False)
        Me.Panel_Slot3.ResumeLayout(False)
        CType(Me.Slot3_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Class_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Class_Preview As System.Windows.Forms.PictureBox
    Friend WithEvents Weapon_Slot1 As System.Windows.Forms.PictureBox
    Friend WithEvents Weapon_Slot3 As System.Windows.Forms.PictureBox
    Friend WithEvents Weapon_Slot2 As System.Windows.Forms.PictureBox
    Friend WithEvents SlotLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GB_Slot1 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Slot2 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Slot3 As System.Windows.Forms.GroupBox
    Friend WithEvents Slot1 As System.Windows.Forms.ComboBox
    Friend WithEvents Slot2 As System.Windows.Forms.ComboBox
    Friend WithEvents Slot3 As System.Windows.Forms.ComboBox
    Friend WithEvents LB_Class As System.Windows.Forms.Label
    Friend WithEvents Panel_Slot1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Slot2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Slot3 As System.Windows.Forms.Panel
    Friend WithEvents Slot1_Preview As System.Windows.Forms.PictureBox
    Friend WithEvents Slot2_Preview As System.Windows.Forms.PictureBox
    Friend WithEvents Slot3_Preview As System.Windows.Forms.PictureBox
End Class
