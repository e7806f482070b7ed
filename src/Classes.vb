''' <summary>
''' A form that lets the user pick one crosshair entry for each of three slots for whichever class
''' name LB_Class shows, and saves each choice in settings.ini. Load fills the three lists with a
''' default entry plus one name per numbered INI section, then restores the saved index for the
''' shown class. Every selection change, including those made during Load, writes the index back
''' under a key built from the class name and slot number. It then rebuilds that slot's preview from
''' the numbered section's File, Size and R/G/B values. CrosshairIcons runs last and gives any slot
''' left at index 0 its class-specific default image.
''' </summary>
Public Class Classes

    ''' <summary>
    ''' The settings path is built from the executable's folder, so the INI is found under Settings
    ''' next to the program whatever the working directory is.
    ''' </summary>
    Private AppDir As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' One shared INI object is used by Load and by all three handlers, so the handlers depend on
    ''' Load having set Pfad first.
    ''' </summary>
    Private INI As New INIDatei
    ''' <summary>
    ''' The number of numbered crosshair sections; sections 1 to max become list items 1 to max.
    ''' </summary>
    Dim max As Integer


    Public Sub Classes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        INI.Pfad = AppDir & "\Settings\settings.ini"

        ' A max of 0 leaves each list holding only the default entry.
        max = INI.WertLesen("Info", "max", "", 1024)
        ' Clearing resets SelectedIndex to -1, so the later assignment is always a change and
        ' raises SelectedIndexChanged. The slot handlers therefore run during Load: they write the
        ' same index back and build each preview.
        Slot1.Items.Clear()
        Slot2.Items.Clear()
        Slot3.Items.Clear()
        ' With the default entry at index 0, item n comes from section n. This is why the handlers
        ' can use the selected index directly as the section name.
        Slot1.Items.Add("<Default Crosshair>")
        Slot2.Items.Add("<Default Crosshair>")
        Slot3.Items.Add("<Default Crosshair>")
        Dim i, Index1, Index2, Index3 As Integer
        If Not max = 0 Then
            ' Example: with max = 3, sections "1", "2" and "3" become items 1 to 3. The same names
            ' go into all three lists, so every slot offers the same choices.
            For i = 1 To max
                Slot1.Items.Add(INI.WertLesen(i, "Name", "", 1024))
                Slot2.Items.Add(INI.WertLesen(i, "Name", "", 1024))
                Slot3.Items.Add(INI.WertLesen(i, "Name", "", 1024))
            Next
        End If
        ' Only one class branch can match, so every branch reads its keys into Index1 to Index3.
        If LB_Class.Text = "Scout" Then
            ' Val returns 0 for a missing or empty value, or for text that does not begin with a
            ' number, so a slot with nothing saved lands on the default entry.
            Index1 = Val(INI.WertLesen("Classes", "Scout_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Scout_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Scout_Slot3", "", 1024))
            ' The zero and nonzero branches both select the stored value. A nonzero value must lie
            ' between 1 and max, because SelectedIndex accepts only an index within the list's
            ' items.
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Soldier:
        If LB_Class.Text = "Soldier" Then
            Index1 = Val(INI.WertLesen("Classes", "Soldier_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Soldier_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Soldier_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Pyro:
        If LB_Class.Text = "Pyro" Then
            Index1 = Val(INI.WertLesen("Classes", "Pyro_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Pyro_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Pyro_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Demoman:
        If LB_Class.Text = "Demoman" Then
            Index1 = Val(INI.WertLesen("Classes", "Demoman_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Demoman_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Demoman_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Heavy:
        If LB_Class.Text = "Heavy" Then
            Index1 = Val(INI.WertLesen("Classes", "Heavy_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Heavy_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Heavy_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Engineer:
        If LB_Class.Text = "Engineer" Then
            Index1 = Val(INI.WertLesen("Classes", "Engineer_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Engineer_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Engineer_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Medic:
        If LB_Class.Text = "Medic" Then
            Index1 = Val(INI.WertLesen("Classes", "Medic_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Medic_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Medic_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Sniper:
        If LB_Class.Text = "Sniper" Then
            Index1 = Val(INI.WertLesen("Classes", "Sniper_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Sniper_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Sniper_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' Spy:
        If LB_Class.Text = "Spy" Then
            Index1 = Val(INI.WertLesen("Classes", "Spy_Slot1", "", 1024))
            Index2 = Val(INI.WertLesen("Classes", "Spy_Slot2", "", 1024))
            Index3 = Val(INI.WertLesen("Classes", "Spy_Slot3", "", 1024))
            If Index1 = 0 Then
                Slot1.SelectedIndex = 0
            Else
                Slot1.SelectedIndex = Index1
            End If
            If Index2 = 0 Then
                Slot2.SelectedIndex = 0
            Else
                Slot2.SelectedIndex = Index2
            End If
            If Index3 = 0 Then
                Slot3.SelectedIndex = 0
            Else
                Slot3.SelectedIndex = Index3
            End If
        End If

        ' If LB_Class shows none of the nine names, no index is set, the lists stay at -1 and this
        ' call changes nothing.
        CrosshairIcons()
    End Sub

    ''' <summary>
    ''' Only slots at index 0 are handled here; a slot with a chosen entry keeps the mask image its
    ''' handler set. Each class has its own default resource image per slot, and the handlers rely
    ''' on this method for the default image because their index-0 branch only resets size, position
    ''' and colour.
    ''' </summary>
    Public Sub CrosshairIcons()
        ' Example: a Scout with all three slots on the default shows Default1, Default1 and
        ' Default2.
        If LB_Class.Text = "Scout" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default1
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default1
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default2
            End If
        End If

        If LB_Class.Text = "Soldier" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default2
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default1
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default2
            End If
        End If

        If LB_Class.Text = "Pyro" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default2
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default1
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default3
            End If
        End If

        If LB_Class.Text = "Demoman" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default2
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default2
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default2
            End If
        End If

        ' Heavy is the only class whose first slot uses Default4.
        If LB_Class.Text = "Heavy" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default4
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default1
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default2
            End If
        End If

        If LB_Class.Text = "Engineer" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default1
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default1
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default2
            End If
        End If

        If LB_Class.Text = "Medic" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default1
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default5
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default3
            End If
        End If


        If LB_Class.Text = "Sniper" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default6
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default1
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default2
            End If
        End If

        ' The Spy's first slot shares Default6 with the Sniper's, while its second slot is the
        ' only one that uses Default7.
        If LB_Class.Text = "Spy" Then
            If Slot1.SelectedIndex = 0 Then
                Slot1_Preview.Image = My.Resources.Default6
            End If
            If Slot2.SelectedIndex = 0 Then
                Slot2_Preview.Image = My.Resources.Default7
            End If
            If Slot3.SelectedIndex = 0 Then
                Slot3_Preview.Image = My.Resources.Default3
            End If
        End If

    End Sub

    ''' <summary>
    ''' Order matters: the index is saved first, then the preview is resized and recoloured, and
    ''' finally CrosshairIcons fills in the default image if index 0 was chosen.
    ''' </summary>
    Private Sub Slot1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Slot1.SelectedIndexChanged
        ' The list index is the value stored in the file.
        Dim index As Integer = Slot1.SelectedIndex
        ' Only the key whose prefix equals the shown class name is written, and at most one
        ' matches. An unrecognised class writes nothing, but the preview below still updates.
        If LB_Class.Text = "Scout" Then INI.WertSchreiben("Classes", "Scout_Slot1", index)
        If LB_Class.Text = "Soldier" Then INI.WertSchreiben("Classes", "Soldier_Slot1", index)
        If LB_Class.Text = "Pyro" Then INI.WertSchreiben("Classes", "Pyro_Slot1", index)
        If LB_Class.Text = "Demoman" Then INI.WertSchreiben("Classes", "Demoman_Slot1", index)
        If LB_Class.Text = "Heavy" Then INI.WertSchreiben("Classes", "Heavy_Slot1", index)
        If LB_Class.Text = "Engineer" Then INI.WertSchreiben("Classes", "Engineer_Slot1", index)
        If LB_Class.Text = "Medic" Then INI.WertSchreiben("Classes", "Medic_Slot1", index)
        If LB_Class.Text = "Sniper" Then INI.WertSchreiben("Classes", "Sniper_Slot1", index)
        If LB_Class.Text = "Spy" Then INI.WertSchreiben("Classes", "Spy_Slot1", index)
        ' Index 0 restores the 64 by 64 preview at the origin with a black backdrop. This undoes
        ' any size, offset or colour left over from an earlier entry.
        If Slot1.SelectedIndex = 0 Then
            Slot1_Preview.Location = New Point(0, 0)
            Slot1_Preview.Height = 64
            Slot1_Preview.Width = 64
            Panel_Slot1.BackColor = Color.FromArgb(255, 0, 0, 0)
        Else
            ' The selected index doubles as the section name, following the numbering set up in
            ' Load.
            Dim file As String = INI.WertLesen(index, "File", "", 1024)
            Dim siz As Integer = INI.WertLesen(index, "Size", "", 1024)

            ' At most one name matches. A File value outside crosshair1 to crosshair7 leaves
            ' whatever image the preview already showed.
            If file = "crosshair1" Then Slot1_Preview.Image = My.Resources.mask_crosshair1
            If file = "crosshair2" Then Slot1_Preview.Image = My.Resources.mask_crosshair2
            If file = "crosshair3" Then Slot1_Preview.Image = My.Resources.mask_crosshair3
            If file = "crosshair4" Then Slot1_Preview.Image = My.Resources.mask_crosshair4
            If file = "crosshair5" Then Slot1_Preview.Image = My.Resources.mask_crosshair5
            If file = "crosshair6" Then Slot1_Preview.Image = My.Resources.mask_crosshair6
            If file = "crosshair7" Then Slot1_Preview.Image = My.Resources.mask_crosshair7

            ' Size counts 16-pixel steps. Example: Size 2 gives 32 pixels placed at (16,16), and
            ' Size 4 gives 64 pixels at (0,0), so the preview stays centred on (32,32), the centre
            ' of the default 64 box. Sizes above 4 produce negative offsets and spill past it
            ' evenly on all sides.
            Dim pixels As Integer = siz * 16
            Slot1_Preview.Height = pixels
            Slot1_Preview.Width = pixels
            ' pixels is a multiple of 16, so halving it is exact and CInt does no rounding.
            Slot1_Preview.Location = New Point(CInt(32 - (pixels / 2)), CInt(32 - (pixels / 2)))

            ' Alpha is fixed at 255. R, G and B come from the entry's section and must each be 0
            ' to 255, because Color.FromArgb rejects anything outside that range with an
            ' ArgumentException. The panel colour is the backdrop that shows through the mask
            ' image.
            Panel_Slot1.BackColor = Color.FromArgb(255, INI.WertLesen(index, "R", "", 1024), INI.WertLesen(index, "G", "", 1024), INI.WertLesen(index, "B", "", 1024))
        End If
        ' This runs after the branch above so that a slot just set to index 0 gets its class
        ' default image.
        CrosshairIcons()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the Slot1 handler, using the SlotN_2 keys, Slot2_Preview and
    ''' Panel_Slot2.
    ''' </summary>
    Private Sub Slot2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Slot2.SelectedIndexChanged
        Dim index As Integer = Slot2.SelectedIndex
        If LB_Class.Text = "Scout" Then INI.WertSchreiben("Classes", "Scout_Slot2", index)
        If LB_Class.Text = "Soldier" Then INI.WertSchreiben("Classes", "Soldier_Slot2", index)
        If LB_Class.Text = "Pyro" Then INI.WertSchreiben("Classes", "Pyro_Slot2", index)
        If LB_Class.Text = "Demoman" Then INI.WertSchreiben("Classes", "Demoman_Slot2", index)
        If LB_Class.Text = "Heavy" Then INI.WertSchreiben("Classes", "Heavy_Slot2", index)
        If LB_Class.Text = "Engineer" Then INI.WertSchreiben("Classes", "Engineer_Slot2", index)
        If LB_Class.Text = "Medic" Then INI.WertSchreiben("Classes", "Medic_Slot2", index)
        If LB_Class.Text = "Sniper" Then INI.WertSchreiben("Classes", "Sniper_Slot2", index)
        If LB_Class.Text = "Spy" Then INI.WertSchreiben("Classes", "Spy_Slot2", index)
        ' As for slot 1, index 0 only resets geometry and colour; the image comes from
        ' CrosshairIcons.
        If Slot2.SelectedIndex = 0 Then
            Slot2_Preview.Location = New Point(0, 0)
            Slot2_Preview.Height = 64
            Slot2_Preview.Width = 64
            Panel_Slot2.BackColor = Color.FromArgb(255, 0, 0, 0)
        Else
            Dim file As String = INI.WertLesen(index, "File", "", 1024)
            Dim siz As Integer = INI.WertLesen(index, "Size", "", 1024)

            If file = "crosshair1" Then Slot2_Preview.Image = My.Resources.mask_crosshair1
            If file = "crosshair2" Then Slot2_Preview.Image = My.Resources.mask_crosshair2
            If file = "crosshair3" Then Slot2_Preview.Image = My.Resources.mask_crosshair3
            If file = "crosshair4" Then Slot2_Preview.Image = My.Resources.mask_crosshair4
            If file = "crosshair5" Then Slot2_Preview.Image = My.Resources.mask_crosshair5
            If file = "crosshair6" Then Slot2_Preview.Image = My.Resources.mask_crosshair6
            If file = "crosshair7" Then Slot2_Preview.Image = My.Resources.mask_crosshair7

            ' The size and centring work as for slot 1: Size 3 gives 48 pixels placed at (8,8).
            Dim pixels As Integer = siz * 16
            Slot2_Preview.Height = pixels
            Slot2_Preview.Width = pixels
            Slot2_Preview.Location = New Point(CInt(32 - (pixels / 2)), CInt(32 - (pixels / 2)))

            ' Each R, G and B value read from the section must be within 0 to 255 for FromArgb.
            Panel_Slot2.BackColor = Color.FromArgb(255, INI.WertLesen(index, "R", "", 1024), INI.WertLesen(index, "G", "", 1024), INI.WertLesen(index, "B", "", 1024))
        End If
        ' This supplies Slot2's class default image when index 0 was chosen.
        CrosshairIcons()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the Slot1 handler, using the SlotN_3 keys, Slot3_Preview and
    ''' Panel_Slot3.
    ''' </summary>
    Private Sub Slot3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Slot3.SelectedIndexChanged
        Dim index As Integer = Slot3.SelectedIndex
        If LB_Class.Text = "Scout" Then INI.WertSchreiben("Classes", "Scout_Slot3", index)
        If LB_Class.Text = "Soldier" Then INI.WertSchreiben("Classes", "Soldier_Slot3", index)
        If LB_Class.Text = "Pyro" Then INI.WertSchreiben("Classes", "Pyro_Slot3", index)
        If LB_Class.Text = "Demoman" Then INI.WertSchreiben("Classes", "Demoman_Slot3", index)
        If LB_Class.Text = "Heavy" Then INI.WertSchreiben("Classes", "Heavy_Slot3", index)
        If LB_Class.Text = "Engineer" Then INI.WertSchreiben("Classes", "Engineer_Slot3", index)
        If LB_Class.Text = "Medic" Then INI.WertSchreiben("Classes", "Medic_Slot3", index)
        If LB_Class.Text = "Sniper" Then INI.WertSchreiben("Classes", "Sniper_Slot3", index)
        If LB_Class.Text = "Spy" Then INI.WertSchreiben("Classes", "Spy_Slot3", index)
        ' Index 0 restores the 64 by 64 box at the origin with a black backdrop.
        If Slot3.SelectedIndex = 0 Then
            Slot3_Preview.Location = New Point(0, 0)
            Slot3_Preview.Height = 64
            Slot3_Preview.Width = 64
            Panel_Slot3.BackColor = Color.FromArgb(255, 0, 0, 0)
        Else
            ' The section number is the selected index, matching the order Load used to fill the
            ' list.
            Dim file As String = INI.WertLesen(index, "File", "", 1024)
            Dim siz As Integer = INI.WertLesen(index, "Size", "", 1024)

            If file = "crosshair1" Then Slot3_Preview.Image = My.Resources.mask_crosshair1
            If file = "crosshair2" Then Slot3_Preview.Image = My.Resources.mask_crosshair2
            If file = "crosshair3" Then Slot3_Preview.Image = My.Resources.mask_crosshair3
            If file = "crosshair4" Then Slot3_Preview.Image = My.Resources.mask_crosshair4
            If file = "crosshair5" Then Slot3_Preview.Image = My.Resources.mask_crosshair5
            If file = "crosshair6" Then Slot3_Preview.Image = My.Resources.mask_crosshair6
            If file = "crosshair7" Then Slot3_Preview.Image = My.Resources.mask_crosshair7

            ' Example: Size 1 gives 16 pixels placed at (24,24), centred in the 64 box.
            Dim pixels As Integer = siz * 16
            Slot3_Preview.Height = pixels
            Slot3_Preview.Width = pixels
            Slot3_Preview.Location = New Point(CInt(32 - (pixels / 2)), CInt(32 - (pixels / 2)))

            ' The colour is opaque, with each channel taken from the entry's section and limited
            ' to 0 to 255.
            Panel_Slot3.BackColor = Color.FromArgb(255, INI.WertLesen(index, "R", "", 1024), INI.WertLesen(index, "G", "", 1024), INI.WertLesen(index, "B", "", 1024))
        End If
        ' Running last gives Slot3 its class default image whenever index 0 is selected.
        CrosshairIcons()
    End Sub
End Class
