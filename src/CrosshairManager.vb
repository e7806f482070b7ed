''' <summary>
''' Manages a numbered list of crosshair presets stored in settings.ini, where section Info, key max
''' holds the count and sections 1 to max hold each preset's Name, File, Size, R, G, B, ShowVmdl and
''' ViewmdlFov. Load fills the list from those sections. Each selection change reads the chosen
''' section back to draw a scaled preview on a coloured panel and to set the option controls. New
''' and Edit hand off to the CreateCrosshair form, Delete shifts later sections down one and
''' renumbers class slot references, and the move buttons swap two adjacent sections. The shared INI
''' object and the cached max field link these handlers, so Load has to run first, and each change
''' made to the file here ends with a call to Main.CrosshairCount_Changed.
''' </summary>
Public Class CrosshairManager
    ''' <summary>
    ''' Folder of the running executable. settings.ini is looked up in its Settings subfolder, so
    ''' the path depends on where the program lives, not on the working directory.
    ''' </summary>
    Dim AppDir As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' One INIDatei instance serves every handler. Its Pfad is assigned only in Load, so the other
    ''' handlers depend on Load having run first.
    ''' </summary>
    Dim INI As New INIDatei
    ''' <summary>
    ''' Cached copy of Info/max, the preset count. Load refreshes it only when the count is not
    ''' zero, and Delete rereads it. SelectedIndexChanged and MoveDown compare the 1-based slot
    ''' against it to decide whether moving down is allowed.
    ''' </summary>
    Dim max As Integer
    ''' <summary>
    ''' Rebuilds the list from the file. The previous selection is saved before Clear so that the
    ''' same position can be reselected after the refill if it still exists.
    ''' </summary>
    Public Sub CrosshairManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        INI.Pfad = AppDir & "\Settings\settings.ini"

        Dim selected As Integer = Crosshairs.SelectedIndex
        Crosshairs.Items.Clear()

        ' Info/max is the number of preset sections. With zero presets the list gets a single
        ' placeholder entry and every control that acts on a selected preset is disabled, since
        ' there is no section to read.
        If INI.WertLesen("Info", "max", "", 1024) = 0 Then
            Crosshairs.Items.Add("<No Crosshairs Found>")
            EditCrosshair.Enabled = False
            DeleteCrosshair.Enabled = False
            MoveUp.Enabled = False
            MoveDown.Enabled = False
            GB_Settings.Enabled = False
            ' The placeholder image is 128 by 128 at the origin, so it fills the 128 px preview
            ' panel exactly, unlike real presets, which are scaled and centred.
            Crosshair.Image = My.Resources.NoCrosshair
            Crosshair.Location = New Point(0, 0)
            Crosshair.Height = 128
            Crosshair.Width = 128
            Panel_Crosshair.BackColor = Color.White
        Else
            Dim i As Integer
            Dim name As String
            max = INI.WertLesen("Info", "max", "", 1024)

            ' Preset sections are named by their 1-based number, so list index i-1 maps to section
            ' i. The other handlers rely on this mapping by adding or subtracting 1 from
            ' SelectedIndex.
            For i = 1 To max
                name = INI.WertLesen(i, "Name", "", 1024)
                Crosshairs.Items.Add(name)
            Next

            EditCrosshair.Enabled = True
            DeleteCrosshair.Enabled = True
            MoveUp.Enabled = True
            MoveDown.Enabled = True
            GB_Settings.Enabled = True

            ' Keeps the old selection only if it still fits. Example: with four presets and the
            ' fourth selected (index 3), a delete leaves max at 3, and 3 - 1 < 3, so index 0 is
            ' chosen. On a first load selected is -1, which passes through here and is caught just
            ' below.
            If max - 1 < selected Then
                Crosshairs.SelectedIndex = 0
            Else
                Crosshairs.SelectedIndex = selected
            End If
        End If

        ' A change of SelectedIndex raises SelectedIndexChanged, which draws the preview. In the
        ' empty case index 0 is the placeholder, and that handler does nothing because Info/max
        ' reads 0, so the NoCrosshair image stays.
        If Crosshairs.SelectedIndex = -1 Then
            Crosshairs.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Redraws the preview and option controls from the section of the selected preset. It runs
    ''' whenever Load or a move button changes the selection.
    ''' </summary>
    Public Sub Crosshairs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Crosshairs.SelectedIndexChanged
        If Not INI.WertLesen("Info", "max", "", 1024) = 0 Then
            ' Converts the 0-based list index to the section number.
            Dim slot As Integer = Crosshairs.SelectedIndex + 1
            Dim file As String = INI.WertLesen(slot, "File", "", 1024)
            Dim size As Integer = INI.WertLesen(slot, "Size", "", 1024)
            ' Size is stored in units of 16 px. Size 4 gives a 64 px image, size 8 fills the 128
            ' px panel at offset 0, and size 0 gives a zero-sized image, which also ticks
            ' HideCrosshair below.
            Dim pixels As Integer = size * 16
            ' Only the names crosshair1 to crosshair7 map to an image. Any other File value leaves
            ' the image from the previous selection in place.
            If file = "crosshair1" Then
                Crosshair.Image = My.Resources.mask_crosshair1
            ElseIf file = "crosshair2" Then
                Crosshair.Image = My.Resources.mask_crosshair2
            ElseIf file = "crosshair3" Then
                Crosshair.Image = My.Resources.mask_crosshair3
            ElseIf file = "crosshair4" Then
                Crosshair.Image = My.Resources.mask_crosshair4
            ElseIf file = "crosshair5" Then
                Crosshair.Image = My.Resources.mask_crosshair5
            ElseIf file = "crosshair6" Then
                Crosshair.Image = My.Resources.mask_crosshair6
            ElseIf file = "crosshair7" Then
                Crosshair.Image = My.Resources.mask_crosshair7
            End If

            Crosshair.Height = pixels
            Crosshair.Width = pixels
            ' This centres the image in the 128 px panel. For 64 px the offset is 64 - 32 = 32.
            ' pixels is always a multiple of 16, so the halving is exact.
            Crosshair.Location = New Point(64 - pixels / 2, 64 - pixels / 2)

            ' The panel behind the preview takes the preset's colour. Color.FromArgb throws an
            ' ArgumentException if R, G or B is outside 0 to 255, so the stored values must stay
            ' in that range.
            Panel_Crosshair.BackColor = Color.FromArgb(255, INI.WertLesen(slot, "R", "", 1024), INI.WertLesen(slot, "G", "", 1024), INI.WertLesen(slot, "B", "", 1024))
            If INI.WertLesen(slot, "Size", "", 1024) = 0 Then
                HideCrosshair.Checked = True
            Else
                HideCrosshair.Checked = False
            End If

            ' Only a ShowVmdl value of 1 counts as showing the weapon. Any other value ticks
            ' HideWeapon and hides the FOV label and field along with it.
            If INI.WertLesen(slot, "ShowVmdl", "", 1024) = 1 Then
                HideWeapon.Checked = False
                LB_ViewmdlFov.Visible = True
                ViewmdlFov.Visible = True
            Else
                HideWeapon.Checked = True
                LB_ViewmdlFov.Visible = False
                ViewmdlFov.Visible = False
            End If

            ' NumericUpDown.Value throws if the value is outside Minimum..Maximum, which the
            ' designer sets to 54 to 120, the range Create Crosshair and Options allow.
            ViewmdlFov.Value = INI.WertLesen(slot, "ViewmdlFov", "", 1024)

            ' The first slot cannot move up, and the slot equal to the cached max cannot move
            ' down. This keeps the move handlers from swapping with a section outside 1 to max.
            If slot = 1 Then
                MoveUp.Enabled = False
            Else
                MoveUp.Enabled = True
            End If

            If slot = max Then
                MoveDown.Enabled = False
            Else
                MoveDown.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' For a new preset, the edited marker and the slot field are hidden. As in Main, an open
    ''' editor is closed first, so that Load reads the new mode.
    ''' </summary>
    Private Sub NewCrosshair_Click(sender As Object, e As EventArgs) Handles NewCrosshair.Click
        CreateCrosshair.Close()
        CreateCrosshair.Text = "Create Crosshair"
        CreateCrosshair.Edited.Visible = False
        CreateCrosshair.Crosshair_Slot.Visible = False
        CreateCrosshair.Show()
    End Sub

    ''' <summary>
    ''' Uses the same close-then-show order as NewCrosshair_Click, but shows the slot field and
    ''' fills it with the 1-based section number, so the editor knows which preset it is changing.
    ''' </summary>
    Private Sub EditCrosshair_Click(sender As Object, e As EventArgs) Handles EditCrosshair.Click
        CreateCrosshair.Close()
        CreateCrosshair.Text = "Edit Crosshair"
        CreateCrosshair.Edited.Visible = True
        CreateCrosshair.Crosshair_Slot.Visible = True
        CreateCrosshair.Crosshair_Name.Text = Crosshairs.SelectedItem
        CreateCrosshair.Crosshair_Slot.Text = Crosshairs.SelectedIndex + 1
        CreateCrosshair.Show()
    End Sub

    ''' <summary>
    ''' Removes the selected preset, keeps class assignments pointing at the right presets, and
    ''' closes the gap in section numbering.
    ''' </summary>
    Private Sub Delete_Click(sender As Object, e As EventArgs) Handles DeleteCrosshair.Click
        ' Confirmation is asked only when Options/CrosshairManager_VerifyDeleting is 1. Any answer
        ' other than Yes leaves the file untouched.
        If INI.WertLesen("Options", "CrosshairManager_VerifyDeleting", "", 1024) = 1 Then
            If Not MsgBox("Are you sure to delete that crosshair?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        ' The editor is closed before any section is renumbered, so it is not left open on a slot
        ' whose number is about to change.
        CreateCrosshair.Close()

        Dim delslot As Integer
        Dim slot As Integer
        max = INI.WertLesen("Info", "max", "", 1024)
        delslot = Crosshairs.SelectedIndex + 1

        ' Each of the 27 class keys (nine classes, three slots each) holds a preset number. A key
        ' that pointed at the deleted preset is set to 0, and one above it is lowered by 1 so it
        ' follows its preset to the new position. Example: deleting slot 2 of 4 turns 2 into 0 and
        ' 3 into 2, while 1 stays 1.
        If Val(INI.WertLesen("Classes", "Scout_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Scout_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Scout_Slot1", "", 1024)) > delslot Then
            ' The subtraction converts the stored text to a number implicitly, while the
            ' comparison above uses Val on the same text.
            INI.WertSchreiben("Classes", "Scout_Slot1", INI.WertLesen("Classes", "Scout_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Scout_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Scout_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Scout_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Scout_Slot2", INI.WertLesen("Classes", "Scout_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Scout_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Scout_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Scout_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Scout_Slot3", INI.WertLesen("Classes", "Scout_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Soldier_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Soldier_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Soldier_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Soldier_Slot1", INI.WertLesen("Classes", "Soldier_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Soldier_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Soldier_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Soldier_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Soldier_Slot2", INI.WertLesen("Classes", "Soldier_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Soldier_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Soldier_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Soldier_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Soldier_Slot3", INI.WertLesen("Classes", "Soldier_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Pyro_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Pyro_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Pyro_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Pyro_Slot1", INI.WertLesen("Classes", "Pyro_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Pyro_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Pyro_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Pyro_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Pyro_Slot2", INI.WertLesen("Classes", "Pyro_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Pyro_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Pyro_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Pyro_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Pyro_Slot3", INI.WertLesen("Classes", "Pyro_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Demoman_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Demoman_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Demoman_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Demoman_Slot1", INI.WertLesen("Classes", "Demoman_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Demoman_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Demoman_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Demoman_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Demoman_Slot2", INI.WertLesen("Classes", "Demoman_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Demoman_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Demoman_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Demoman_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Demoman_Slot3", INI.WertLesen("Classes", "Demoman_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Heavy_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Heavy_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Heavy_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Heavy_Slot1", INI.WertLesen("Classes", "Heavy_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Heavy_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Heavy_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Heavy_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Heavy_Slot2", INI.WertLesen("Classes", "Heavy_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Heavy_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Heavy_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Heavy_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Heavy_Slot3", INI.WertLesen("Classes", "Heavy_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Engineer_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Engineer_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Engineer_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Engineer_Slot1", INI.WertLesen("Classes", "Engineer_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Engineer_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Engineer_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Engineer_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Engineer_Slot2", INI.WertLesen("Classes", "Engineer_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Engineer_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Engineer_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Engineer_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Engineer_Slot3", INI.WertLesen("Classes", "Engineer_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Medic_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Medic_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Medic_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Medic_Slot1", INI.WertLesen("Classes", "Medic_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Medic_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Medic_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Medic_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Medic_Slot2", INI.WertLesen("Classes", "Medic_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Medic_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Medic_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Medic_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Medic_Slot3", INI.WertLesen("Classes", "Medic_Slot3", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Sniper_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Sniper_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Sniper_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Sniper_Slot1", INI.WertLesen("Classes", "Sniper_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Sniper_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Sniper_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Sniper_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Sniper_Slot2", INI.WertLesen("Classes", "Sniper_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Sniper_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Sniper_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Sniper_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Sniper_Slot3", INI.WertLesen("Classes", "Sniper_Slot3", "", 1024) - 1)
        End If

        ' The Spy block ends the renumbering. A class key added to the file later would need its
        ' own block here, or its number would point at the wrong preset after a delete.
        If Val(INI.WertLesen("Classes", "Spy_Slot1", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Spy_Slot1", "0")
        ElseIf Val(INI.WertLesen("Classes", "Spy_Slot1", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Spy_Slot1", INI.WertLesen("Classes", "Spy_Slot1", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Spy_Slot2", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Spy_Slot2", "0")
        ElseIf Val(INI.WertLesen("Classes", "Spy_Slot2", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Spy_Slot2", INI.WertLesen("Classes", "Spy_Slot2", "", 1024) - 1)
        End If

        If Val(INI.WertLesen("Classes", "Spy_Slot3", "", 1024)) = delslot Then
            INI.WertSchreiben("Classes", "Spy_Slot3", "0")
        ElseIf Val(INI.WertLesen("Classes", "Spy_Slot3", "", 1024)) > delslot Then
            INI.WertSchreiben("Classes", "Spy_Slot3", INI.WertLesen("Classes", "Spy_Slot3", "", 1024) - 1)
        End If

        ' Info/max is read again here. The class updates above do not touch it, so it still
        ' matches the value read at the start.
        max = INI.WertLesen("Info", "max", "", 1024)

        ' Shifts every later preset down one section. The loop runs upward so that each section is
        ' read before the pass that overwrites it. Example: deleting 2 of 4 copies 3 into 2, 4
        ' into 3, and then whatever section 5 holds into 4.
        For slot = delslot To max
            ' These eight keys form the full per-preset record. A key missing here would be left
            ' behind in its old slot when presets shift.
            INI.WertSchreiben(slot, "Name", INI.WertLesen(slot + 1, "Name", "", 1024))
            INI.WertSchreiben(slot, "ShowVmdl", INI.WertLesen(slot + 1, "ShowVmdl", "", 1024))
            INI.WertSchreiben(slot, "ViewmdlFov", INI.WertLesen(slot + 1, "ViewmdlFov", "", 1024))
            INI.WertSchreiben(slot, "File", INI.WertLesen(slot + 1, "File", "", 1024))
            INI.WertSchreiben(slot, "Size", INI.WertLesen(slot + 1, "Size", "", 1024))
            INI.WertSchreiben(slot, "R", INI.WertLesen(slot + 1, "R", "", 1024))
            INI.WertSchreiben(slot, "G", INI.WertLesen(slot + 1, "G", "", 1024))
            INI.WertSchreiben(slot, "B", INI.WertLesen(slot + 1, "B", "", 1024))
        Next

        ' After the shift, section max is a leftover slot at the end, so the count drops by one
        ' and that section is removed.
        INI.WertSchreiben("Info", "max", max - 1)
        INI.SektionLöschen(max)
        ' Main is notified only after the file holds the new count and order.
        Main.CrosshairCount_Changed()
    End Sub

    ''' <summary>
    ''' Swaps the selected preset's section with the one above it, key by key.
    ''' </summary>
    Private Sub MoveUp_Click(sender As Object, e As EventArgs) Handles MoveUp.Click
        Dim current As Integer = Crosshairs.SelectedIndex + 1

        If Not current = 1 Then
            ' All sixteen values are read before anything is written. Writing the upper section
            ' first would otherwise overwrite values still needed for the lower one.
            Dim name_cur As String = INI.WertLesen(current, "Name", "", 1024)
            Dim mdl_cur As String = INI.WertLesen(current, "ShowVmdl", "", 1024)
            Dim fov_cur As String = INI.WertLesen(current, "ViewmdlFov", "", 1024)
            Dim file_cur As String = INI.WertLesen(current, "File", "", 1024)
            Dim size_cur As String = INI.WertLesen(current, "Size", "", 1024)
            Dim r_cur As String = INI.WertLesen(current, "R", "", 1024)
            Dim g_cur As String = INI.WertLesen(current, "G", "", 1024)
            Dim b_cur As String = INI.WertLesen(current, "B", "", 1024)

            Dim name_prev As String = INI.WertLesen(current - 1, "Name", "", 1024)
            Dim mdl_prev As String = INI.WertLesen(current - 1, "ShowVmdl", "", 1024)
            Dim fov_prev As String = INI.WertLesen(current - 1, "ViewmdlFov", "", 1024)
            Dim file_prev As String = INI.WertLesen(current - 1, "File", "", 1024)
            Dim size_prev As String = INI.WertLesen(current - 1, "Size", "", 1024)
            Dim r_prev As String = INI.WertLesen(current - 1, "R", "", 1024)
            Dim g_prev As String = INI.WertLesen(current - 1, "G", "", 1024)
            Dim b_prev As String = INI.WertLesen(current - 1, "B", "", 1024)

            ' The same eight keys as in Delete_Click make up a preset. A new key must be added to
            ' both swaps and to the delete loop.
            INI.WertSchreiben(current - 1, "Name", name_cur)
            INI.WertSchreiben(current - 1, "ShowVmdl", mdl_cur)
            INI.WertSchreiben(current - 1, "ViewmdlFov", fov_cur)
            INI.WertSchreiben(current - 1, "File", file_cur)
            INI.WertSchreiben(current - 1, "Size", size_cur)
            INI.WertSchreiben(current - 1, "R", r_cur)
            INI.WertSchreiben(current - 1, "G", g_cur)
            INI.WertSchreiben(current - 1, "B", b_cur)

            INI.WertSchreiben(current, "Name", name_prev)
            INI.WertSchreiben(current, "ShowVmdl", mdl_prev)
            INI.WertSchreiben(current, "ViewmdlFov", fov_prev)
            INI.WertSchreiben(current, "File", file_prev)
            INI.WertSchreiben(current, "Size", size_prev)
            INI.WertSchreiben(current, "R", r_prev)
            INI.WertSchreiben(current, "G", g_prev)
            INI.WertSchreiben(current, "B", b_prev)

            ' Selection follows the moved preset. This raises SelectedIndexChanged, which redraws
            ' the preview from the section now at that position and resets MoveUp and MoveDown for
            ' it.
            Crosshairs.SelectedIndex -= 1
            Main.CrosshairCount_Changed()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors MoveUp_Click toward higher numbers. The guard uses the cached max field, which is
    ''' current only after Load or Delete has set it.
    ''' </summary>
    Private Sub MoveDown_Click(sender As Object, e As EventArgs) Handles MoveDown.Click
        Dim current As Integer = Crosshairs.SelectedIndex + 1

        If Not current = max Then
            Dim name_cur As String = INI.WertLesen(current, "Name", "", 1024)
            Dim mdl_cur As String = INI.WertLesen(current, "ShowVmdl", "", 1024)
            Dim fov_cur As String = INI.WertLesen(current, "ViewmdlFov", "", 1024)
            Dim file_cur As String = INI.WertLesen(current, "File", "", 1024)
            Dim size_cur As String = INI.WertLesen(current, "Size", "", 1024)
            Dim r_cur As String = INI.WertLesen(current, "R", "", 1024)
            Dim g_cur As String = INI.WertLesen(current, "G", "", 1024)
            Dim b_cur As String = INI.WertLesen(current, "B", "", 1024)

            Dim name_next As String = INI.WertLesen(current + 1, "Name", "", 1024)
            Dim mdl_next As String = INI.WertLesen(current + 1, "ShowVmdl", "", 1024)
            Dim fov_next As String = INI.WertLesen(current + 1, "ViewmdlFov", "", 1024)
            Dim file_next As String = INI.WertLesen(current + 1, "File", "", 1024)
            Dim size_next As String = INI.WertLesen(current + 1, "Size", "", 1024)
            Dim r_next As String = INI.WertLesen(current + 1, "R", "", 1024)
            Dim g_next As String = INI.WertLesen(current + 1, "G", "", 1024)
            Dim b_next As String = INI.WertLesen(current + 1, "B", "", 1024)

            ' Writes go to the higher-numbered section first, which works only because both
            ' records are already held in locals.
            INI.WertSchreiben(current + 1, "Name", name_cur)
            INI.WertSchreiben(current + 1, "ShowVmdl", mdl_cur)
            INI.WertSchreiben(current + 1, "ViewmdlFov", fov_cur)
            INI.WertSchreiben(current + 1, "File", file_cur)
            INI.WertSchreiben(current + 1, "Size", size_cur)
            INI.WertSchreiben(current + 1, "R", r_cur)
            INI.WertSchreiben(current + 1, "G", g_cur)
            INI.WertSchreiben(current + 1, "B", b_cur)

            INI.WertSchreiben(current, "Name", name_next)
            INI.WertSchreiben(current, "ShowVmdl", mdl_next)
            INI.WertSchreiben(current, "ViewmdlFov", fov_next)
            INI.WertSchreiben(current, "File", file_next)
            INI.WertSchreiben(current, "Size", size_next)
            INI.WertSchreiben(current, "R", r_next)
            INI.WertSchreiben(current, "G", g_next)
            INI.WertSchreiben(current, "B", b_next)

            ' The index rises by one to stay on the moved preset, refreshing the preview and
            ' buttons the same way as in MoveUp_Click.
            Crosshairs.SelectedIndex += 1
            Main.CrosshairCount_Changed()
        End If
    End Sub
End Class
