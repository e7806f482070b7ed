''' <summary>
''' A dialog that either adds a new crosshair section to settings.ini or edits an existing one, with
''' values fetched through INI.WertLesen and stored through INI.WertSchreiben. Load picks the mode
''' from whether Crosshair_Slot is visible and fills the controls from that slot's section or from
''' the Settings defaults. The paired slider and number controls mirror each other, and
''' CrosshairScalePreview resizes and recentres the preview image whenever the size changes.
''' OK_Click checks the name, picks the slot number, writes every key, optionally confirms, notifies
''' Main and closes the form.
''' </summary>
Public Class CreateCrosshair
    Dim AppDir As String = My.Application.Info.DirectoryPath
    Dim INI As New INIDatei
    ''' <summary>
    ''' Section number of the crosshair being edited or created; it is set in Load and again in
    ''' OK_Click.
    ''' </summary>
    Dim Slot As Integer
    ''' <summary>
    ''' True in edit mode; OK_Click uses it to reuse the slot instead of allocating a new one.
    ''' </summary>
    Dim Edit As Boolean

    Private Sub CreateCrosshair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path must be set before any read or write, since every later INI call in this form
        ' depends on it.
        INI.Pfad = AppDir & "\Settings\settings.ini"

        ' Moving from no selection to index 0 raises SelectedIndexChanged, so the preview image is
        ' loaded even when the edit branch keeps index 0 or finds an unknown file name.
        Crosshair_File.SelectedIndex = 0

        Color_Preview.BackColor = Color.White
        Panel_Crosshair.BackColor = Color.White

        ' Edit mode is chosen only when Crosshair_Slot is visible, and its Text names the section
        ' to edit.
        If Crosshair_Slot.Visible = True Then
            Edit = True
            OK.Text = "Accept"
            OK.Image = My.Resources.page_edit
            ' Text is converted implicitly to Integer, so it must hold a whole number.
            Slot = Crosshair_Slot.Text
            ViewmdlFov_Size.Value = INI.WertLesen(Slot, "ViewmdlFov", "", 1024)
            ' A stored Size of 0 marks a hidden crosshair, which is what OK_Click writes when
            ' HideCrosshair is checked. Checking the box runs HideCrosshair_CheckedChanged, which
            ' disables the crosshair controls.
            If INI.WertLesen(Slot, "Size", "", 1024) = 0 Then
                HideCrosshair.Checked = True
            Else
                HideCrosshair.Checked = False
                ' Stored names "crosshair1" to "crosshair7" map to indexes 0 to 6. Any other name
                ' leaves the index set earlier.
                If INI.WertLesen(Slot, "File", "", 1024) = "crosshair1" Then
                    Crosshair_File.SelectedIndex = 0
                ElseIf INI.WertLesen(Slot, "File", "", 1024) = "crosshair2" Then
                    Crosshair_File.SelectedIndex = 1
                ElseIf INI.WertLesen(Slot, "File", "", 1024) = "crosshair3" Then
                    Crosshair_File.SelectedIndex = 2
                ElseIf INI.WertLesen(Slot, "File", "", 1024) = "crosshair4" Then
                    Crosshair_File.SelectedIndex = 3
                ElseIf INI.WertLesen(Slot, "File", "", 1024) = "crosshair5" Then
                    Crosshair_File.SelectedIndex = 4
                ElseIf INI.WertLesen(Slot, "File", "", 1024) = "crosshair6" Then
                    Crosshair_File.SelectedIndex = 5
                ElseIf INI.WertLesen(Slot, "File", "", 1024) = "crosshair7" Then
                    Crosshair_File.SelectedIndex = 6
                End If
                ' This raises Crosshair_Size_ValueChanged, which moves the slider and resizes the
                ' preview.
                Crosshair_Size.Value = INI.WertLesen(Slot, "Size", "", 1024)
                ' Alpha is fixed at 255, and the stored R, G and B must each be 0 to 255 or
                ' FromArgb throws. The panel colour set two lines below is the one OK_Click saves.
                Create_Color.Color = Color.FromArgb(255, INI.WertLesen(Slot, "R", "", 1024), INI.WertLesen(Slot, "G", "", 1024), INI.WertLesen(Slot, "B", "", 1024))
                Color_Preview.BackColor = Color.FromArgb(255, INI.WertLesen(Slot, "R", "", 1024), INI.WertLesen(Slot, "G", "", 1024), INI.WertLesen(Slot, "B", "", 1024))
                Panel_Crosshair.BackColor = Color.FromArgb(255, INI.WertLesen(Slot, "R", "", 1024), INI.WertLesen(Slot, "G", "", 1024), INI.WertLesen(Slot, "B", "", 1024))
            End If
            ' Only a stored 1 shows the weapon; any other value checks HideWeapon. This runs
            ' whether or not the crosshair is hidden.
            If INI.WertLesen(Slot, "ShowVmdl", "", 1024) = 1 Then
                HideWeapon.Checked = False
            Else
                HideWeapon.Checked = True
            End If
        Else
            Edit = False
            ' A new crosshair starts with the Default_ViewmdlFov value from the Settings section.
            ViewmdlFov_Size.Value = INI.WertLesen("Settings", "Default_ViewmdlFov", "", 1024)
            OK.Text = "Create"
            OK.Image = My.Resources.page
        End If


        ' This is needed in create mode, where Crosshair_Size is never set and so its handler
        ' never resizes the preview.
        CrosshairScalePreview()
    End Sub
    Private Sub Crosshair_Scale_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Crosshair_Scale.Scroll
        ' The two handlers do not loop: a programmatic TrackBar change raises no Scroll event, and
        ' setting a NumericUpDown to its current value raises no ValueChanged.
        Crosshair_Size.Value = Crosshair_Scale.Value
        CrosshairScalePreview()
    End Sub

    Private Sub Crosshair_Size_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Crosshair_Size.ValueChanged
        Crosshair_Scale.Value = Crosshair_Size.Value
        CrosshairScalePreview()
    End Sub
    Private Sub ViewmdlFov_Scale_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewmdlFov_Scale.Scroll
        ViewmdlFov_Size.Value = ViewmdlFov_Scale.Value
    End Sub

    Private Sub ViewmdlFov_Size_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewmdlFov_Size.ValueChanged
        ViewmdlFov_Scale.Value = ViewmdlFov_Size.Value
    End Sub

    Private Sub CrosshairScalePreview()
        Dim pixels As Integer
        ' For example, scale 3 gives 48 pixels, and the image is placed at (40, 40), so it stays
        ' centred on point (64, 64).
        pixels = Crosshair_Scale.Value * 16
        Crosshair.Height = pixels
        Crosshair.Width = pixels
        ' pixels is always a multiple of 16, so pixels / 2 is a whole number.
        Crosshair.Location = New Point(64 - pixels / 2, 64 - pixels / 2)
    End Sub

    Private Sub BT_Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Color.Click
        ' The dialog result is ignored. After a cancel, Color still holds the previous value, so
        ' the copies below keep the old colour.
        Create_Color.ShowDialog()
        Color_Preview.BackColor = Create_Color.Color
        Panel_Crosshair.BackColor = Create_Color.Color
    End Sub
    Private Sub Crosshair_File_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Crosshair_File.SelectedIndexChanged
        ' Index i shows mask_crosshair(i + 1); any other index keeps the current image.
        If Crosshair_File.SelectedIndex = 0 Then
            Crosshair.Image = My.Resources.mask_crosshair1
        ElseIf Crosshair_File.SelectedIndex = 1 Then
            Crosshair.Image = My.Resources.mask_crosshair2
        ElseIf Crosshair_File.SelectedIndex = 2 Then
            Crosshair.Image = My.Resources.mask_crosshair3
        ElseIf Crosshair_File.SelectedIndex = 3 Then
            Crosshair.Image = My.Resources.mask_crosshair4
        ElseIf Crosshair_File.SelectedIndex = 4 Then
            Crosshair.Image = My.Resources.mask_crosshair5
        ElseIf Crosshair_File.SelectedIndex = 5 Then
            Crosshair.Image = My.Resources.mask_crosshair6
        ElseIf Crosshair_File.SelectedIndex = 6 Then
            Crosshair.Image = My.Resources.mask_crosshair7
        End If
    End Sub

    Private Sub HideCrosshair_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideCrosshair.CheckedChanged
        ' Hiding paints the panel black. Unhiding paints it white and resets the dialog colour to
        ' black, so a colour chosen earlier is not restored.
        If HideCrosshair.Checked = True Then
            Crosshair.Visible = False
            LB_File.Enabled = False
            LB_Color.Enabled = False
            LB_Size.Enabled = False
            Crosshair_File.Enabled = False
            Crosshair_Scale.Enabled = False
            Crosshair_Size.Enabled = False
            BT_Color.Enabled = False
            Create_Color.Color = Color.Black
            Panel_Crosshair.BackColor = Color.Black
        Else
            Crosshair.Visible = True
            LB_File.Enabled = True
            LB_Color.Enabled = True
            LB_Size.Enabled = True
            Crosshair_File.Enabled = True
            Crosshair_Scale.Enabled = True
            Crosshair_Size.Enabled = True
            BT_Color.Enabled = True
            Create_Color.Color = Color.Black
            Panel_Crosshair.BackColor = Color.White
        End If
    End Sub

    Private Sub HideWeapon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideWeapon.CheckedChanged
        ' Disabling the FOV controls does not stop their value from being saved in OK_Click.
        If HideWeapon.Checked = True Then
            LB_ViewmdlFov.Enabled = False
            ViewmdlFov_Size.Enabled = False
            ViewmdlFov_Scale.Enabled = False
        Else
            LB_ViewmdlFov.Enabled = True
            ViewmdlFov_Size.Enabled = True
            ViewmdlFov_Scale.Enabled = True
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        ' Only an empty name is rejected; a name of spaces passes.
        If Crosshair_Name.Text = "" Then
            MsgBox("You have to set a Name for your Crosshair", MsgBoxStyle.Critical, "Name missing")
            Return
        End If
        If Edit = True Then
            Slot = Crosshair_Slot.Text
        Else
            Dim max As Integer
            ' The new slot is Info/max plus one, written back before the section is filled. For
            ' example, max 4 creates section 5 and stores 5 as the new max.
            max = INI.WertLesen("Info", "max", "", 1024) + 1
            INI.WertSchreiben("Info", "max", max)
            Slot = max
        End If

        INI.WertSchreiben(Slot, "Name", Crosshair_Name.Text)
        If HideWeapon.Checked = True Then
            INI.WertSchreiben(Slot, "ShowVmdl", "0")
        Else
            INI.WertSchreiben(Slot, "ShowVmdl", "1")
        End If
        INI.WertSchreiben(Slot, "ViewmdlFov", ViewmdlFov_Size.Value)
        ' A hidden crosshair is stored as crosshair1, size 0 and black. Load detects exactly this
        ' through the 0 size.
        If HideCrosshair.Checked = True Then
            INI.WertSchreiben(Slot, "File", "crosshair1")
            INI.WertSchreiben(Slot, "Size", "0")
            INI.WertSchreiben(Slot, "R", "0")
            INI.WertSchreiben(Slot, "G", "0")
            INI.WertSchreiben(Slot, "B", "0")
        Else
            ' The combo text is stored, and Load compares it against "crosshair1" to "crosshair7".
            INI.WertSchreiben(Slot, "File", Crosshair_File.Text)
            INI.WertSchreiben(Slot, "Size", Crosshair_Size.Value)
            ' The colour comes from the panel, not from Create_Color; BT_Color_Click and Load keep
            ' the two in step.
            INI.WertSchreiben(Slot, "R", Panel_Crosshair.BackColor.R)
            INI.WertSchreiben(Slot, "G", Panel_Crosshair.BackColor.G)
            INI.WertSchreiben(Slot, "B", Panel_Crosshair.BackColor.B)
        End If

        If Edit = True Then
            ' The confirmation appears only when this Options flag equals 1.
            If INI.WertLesen("Options", "CreateCrosshair_Edited", "", 1024) = 1 Then
                MsgBox("Crosshair """ & Crosshair_Name.Text & """ edited successfully", MsgBoxStyle.Information)
            End If
        Else
            If INI.WertLesen("Options", "CreateCrosshair_Saved", "", 1024) = 1 Then
                MsgBox("Crosshair """ & Crosshair_Name.Text & """ saved successfully", MsgBoxStyle.Information)
            End If
        End If
        ' Main is called only after all keys are written, so it sees the updated file.
        Main.CrosshairCount_Changed()

        Me.Close()
    End Sub
End Class
