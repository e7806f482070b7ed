''' <summary>
''' Options dialog that fills its controls from settings.ini on load and writes every later change
''' straight back to that file. The four message checkboxes each store their check state under the
''' Options section, and the Select All and Select None buttons save through those same
''' CheckedChanged handlers. The numeric FOV box and its slider keep each other in step and save
''' under Settings, but only once the Loaded flag has been set by the load handler.
''' </summary>
Public Class Options
    Private AppDir As String = My.Application.Info.DirectoryPath
    Private INI As New INIDatei
    Private Loaded As Boolean = False
    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path must be set before any read or write, since every handler uses this same INI
        ' instance.
        INI.Pfad = AppDir & "\Settings\settings.ini"
        Loaded = True
        ' The stored text must be convertible by CBool: "1" gives True and "0" gives False, while
        ' an empty string throws.
        CreateCrosshair_Saved.Checked = CBool(INI.WertLesen("Options", "CreateCrosshair_Saved", "", 1024))
        CreateCrosshair_Edited.Checked = CBool(INI.WertLesen("Options", "CreateCrosshair_Edited", "", 1024))
        CrosshairManager_VerifyDeleting.Checked = CBool(INI.WertLesen("Options", "CrosshairManager_VerifyDeleting", "", 1024))
        Export_Verify.Checked = CBool(INI.WertLesen("Options", "Export_Verify", "", 1024))
        ' Setting Value raises ValueChanged, which syncs the slider and, since Loaded is already
        ' True, writes the value back.
        ViewmdlFov_Size.Value = CDec(INI.WertLesen("Settings", "Default_ViewmdlFov", "", 1024))
        CurrentDir.Text = "Current Directory: " & vbCrLf & INI.WertLesen("Settings", "tfdir", "", 1024)
    End Sub
    Private Sub CreateCrosshair_Saved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCrosshair_Saved.CheckedChanged
        ' The CheckState cast gives 0 for unchecked and 1 for checked, which is the form the load
        ' handler reads back.
        INI.WertSchreiben("Options", "CreateCrosshair_Saved", CStr(CInt(CreateCrosshair_Saved.CheckState)))
    End Sub
    Private Sub CreateCrosshair_Edited_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCrosshair_Edited.CheckedChanged
        INI.WertSchreiben("Options", "CreateCrosshair_Edited", CStr(CInt(CreateCrosshair_Edited.CheckState)))
    End Sub
    Private Sub CrosshairManager_VerifyDeleting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrosshairManager_VerifyDeleting.CheckedChanged
        INI.WertSchreiben("Options", "CrosshairManager_VerifyDeleting", CStr(CInt(CrosshairManager_VerifyDeleting.CheckState)))
    End Sub
    Private Sub Export_Verify_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export_Verify.CheckedChanged
        INI.WertSchreiben("Options", "Export_Verify", CStr(CInt(Export_Verify.CheckState)))
    End Sub
    Private Sub Messages_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Messages_SelectAll.Click
        ' Checked raises CheckedChanged only when the value actually changes, so only boxes that
        ' flip are saved again.
        CreateCrosshair_Saved.Checked = True
        CreateCrosshair_Edited.Checked = True
        CrosshairManager_VerifyDeleting.Checked = True
        Export_Verify.Checked = True
    End Sub
    Private Sub Messages_SelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Messages_SelectNone.Click
        CreateCrosshair_Saved.Checked = False
        CreateCrosshair_Edited.Checked = False
        CrosshairManager_VerifyDeleting.Checked = False
        Export_Verify.Checked = False
    End Sub
    Private Sub ViewmdlFov_Size_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewmdlFov_Size.ValueChanged
        ' CInt rounds the Decimal to the nearest even number on a tie, e.g. 72.5 becomes 72.
        ViewmdlFov_Scale.Value = CInt(ViewmdlFov_Size.Value)
        If Loaded = True Then INI.WertSchreiben("Settings", "Default_ViewmdlFov", CStr(ViewmdlFov_Size.Value))
    End Sub

    Private Sub ViewmdlFov_Scale_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewmdlFov_Scale.Scroll
        ' When the value differs, this raises the box's ValueChanged, so the same value is saved
        ' twice.
        ViewmdlFov_Size.Value = ViewmdlFov_Scale.Value
        If Loaded = True Then INI.WertSchreiben("Settings", "Default_ViewmdlFov", CStr(ViewmdlFov_Size.Value))
    End Sub
    Private Sub TFDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFDir.Click
        ' CurrentDir is filled only in the load handler, so a newly chosen folder appears only
        ' after the dialog is reopened.
        FindTFdirectory.Show()
    End Sub
End Class
