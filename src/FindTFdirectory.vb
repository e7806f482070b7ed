''' <summary>
''' Lets the user pick the game's tf folder and stores it as tfdir in the Settings section of
''' settings.ini. The text box is the single source: loading the stored value or choosing a folder
''' through Browse both change its text, and the TextChanged handler then sets the indicator image
''' and enables OK only for an existing folder ending in \team fortress 2\tf. OK saves the text and
''' returns to Main, while Cancel closes without writing anything.
''' </summary>
Public Class FindTFdirectory
    Dim AppDir As String = My.Application.Info.DirectoryPath
    Dim INI As New INIDatei

    Sub New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    Private Sub FindTFdirectory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        INI.Pfad = AppDir & "\Settings\settings.ini"
        ' Setting the text runs the validation, so a stored path that no longer passes opens with
        ' a red light and OK disabled.
        Directory.Text = INI.WertLesen("Settings", "tfdir", "", 1024)
    End Sub

    Private Sub Directory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Directory.TextChanged
        Dim directoryChoosed As String = Directory.Text
        If My.Computer.FileSystem.DirectoryExists(directoryChoosed) = True Then
            ' A path ending in \team fortress 2\tf, in any case and with or without a trailing
            ' backslash, turns the light green and enables OK.
            If directoryChoosed.TrimEnd("\"c).EndsWith("\team fortress 2\tf", StringComparison.OrdinalIgnoreCase) Then
                TFDir_True.Image = My.Resources.Button_Green
                OK.Enabled = True
            Else
                TFDir_True.Image = My.Resources.Button_Red
                OK.Enabled = False
            End If
        Else
            TFDir_True.Image = My.Resources.Button_Red
            OK.Enabled = False
        End If
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        If (Me.Select_Directory.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Directory.Text = Me.Select_Directory.SelectedPath
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        INI.Pfad = AppDir & "\Settings\settings.ini"
        INI.WertSchreiben("Settings", "tfdir", Directory.Text)
        MsgBox("Directory changed successfully", MsgBoxStyle.Information, "Directory changed")
        Me.Close()
        Main.Show()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
