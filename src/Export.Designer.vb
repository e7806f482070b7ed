<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Export))
        Me.LoadingButton = New System.Windows.Forms.PictureBox()
        Me.Loading = New System.Windows.Forms.Timer(Me.components)
        Me.LoadEnd = New System.Windows.Forms.Timer(Me.components)
        CType(Me.LoadingButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LoadingButton
        '
        Me.LoadingButton.Image = My.Resources.Resources.ico_waiting1
        Me.LoadingButton.Location = New System.Drawing.Point(96, 64)
        Me.LoadingButton.Name = "LoadingButton"
        Me.LoadingButton.Size = New System.Drawing.Size(64, 64)
        Me.LoadingButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LoadingButton.TabIndex = 1
        Me.LoadingButton.TabStop = False
        '
        'Loading
        '
        Me.Loading.Interval = 300
        '
        'LoadEnd
        '
        Me.LoadEnd.Interval = 1500
        '
        'Export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(250, 228)
        Me.Controls.Add(Me.LoadingButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Export"
        Me.Text = "Export"
        CType(Me.LoadingButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LoadingButton As System.Windows.Forms.PictureBox
    Friend WithEvents Loading As System.Windows.Forms.Timer
    Friend WithEvents LoadEnd As System.Windows.Forms.Timer
End Class
