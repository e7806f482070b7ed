''' <summary>
''' Lists the crosshairs stored in Settings\settings.ini, previews the selected one and copies its
''' values into a standalone .xhair file. Load reads the count from key max in section Info and each
''' crosshair's Name from a section numbered 1 to max, so list position N-1 maps to section N in
''' every handler. Selecting an entry redraws the preview from that section, and Export copies its
''' eight keys into a Crosshair section of the chosen file. The one INI object is shared and Export
''' repoints it at the export file, so each handler sets the path back to settings.ini before
''' reading.
''' </summary>
Public Class ExportCrosshair
    Dim AppDir As String = My.Application.Info.DirectoryPath
    Dim INI As New INIDatei
    ''' <summary>
    ''' Crosshair count read at load; zero switches both the list and the preview into their empty
    ''' state.
    ''' </summary>
    Dim max As Integer

    Sub New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    Public Sub ExportCrosshair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        INI.Pfad = AppDir & "\Settings\settings.ini"
        Crosshairs.Items.Clear()
        max = INI.WertLesen("Info", "max", "", 1024)
        If INI.WertLesen("Info", "max", "", 1024) = 0 Then
            Crosshairs.Items.Add("<No Crosshairs Found>")
            Export.Enabled = False
        Else
            Dim num As Integer
            Dim text As String
            ' Sections are named by their number, so crosshair 1 lives in section 1 and so on up
            ' to max.
            For num = 1 To max
                text = INI.WertLesen(num, "Name", "", 1024)
                Crosshairs.Items.Add(text)
            Next num
            Export.Enabled = True
        End If
        ' Selecting the first entry raises SelectedIndexChanged, which draws the initial preview;
        ' in the empty case the selected entry is the placeholder text.
        Crosshairs.SelectedIndex = 0
    End Sub

    Private Sub Crosshairs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Crosshairs.SelectedIndexChanged
        ' With no crosshairs, a 64 by 64 placeholder image fills the preview from the origin on a
        ' dark grey backdrop.
        If max = 0 Then
            Crosshair.Location = New Point(0, 0)
            Crosshair.Height = 64
            Crosshair.Width = 64
            Panel_Crosshair.BackColor = Color.FromArgb(255, 60, 55, 55)
            Crosshair.Image = My.Resources.NoCrosshair
            INI.Pfad = AppDir & "\Settings\settings.ini"
        Else
            INI.Pfad = AppDir & "\Settings\settings.ini"
            ' List indexes start at 0 while sections start at 1.
            Dim nummer As Integer = Crosshairs.SelectedIndex + 1
            Dim mask As String = INI.WertLesen(nummer, "File", "", 1024)
            Dim size As Integer = INI.WertLesen(nummer, "Size", "", 1024)

            Dim r As Integer = INI.WertLesen(nummer, "R", "", 1024)
            Dim g As Integer = INI.WertLesen(nummer, "G", "", 1024)
            Dim b As Integer = INI.WertLesen(nummer, "B", "", 1024)

            ' A File value matching none of the seven names leaves the previous image in place.
            If mask = "crosshair1" Then
                Crosshair.Image = My.Resources.mask_crosshair1
            ElseIf mask = "crosshair2" Then
                Crosshair.Image = My.Resources.mask_crosshair2
            ElseIf mask = "crosshair3" Then
                Crosshair.Image = My.Resources.mask_crosshair3
            ElseIf mask = "crosshair4" Then
                Crosshair.Image = My.Resources.mask_crosshair4
            ElseIf mask = "crosshair5" Then
                Crosshair.Image = My.Resources.mask_crosshair5
            ElseIf mask = "crosshair6" Then
                Crosshair.Image = My.Resources.mask_crosshair6
            ElseIf mask = "crosshair7" Then
                Crosshair.Image = My.Resources.mask_crosshair7
            End If

            ' Each Size step adds 16 pixels, and the offset centres the image on point (32, 32) of
            ' the preview: size 2 gives 32 pixels placed at (16, 16), size 4 gives 64 pixels
            ' placed at (0, 0).
            Dim pixels As Integer = size * 16
            Crosshair.Height = pixels
            Crosshair.Width = pixels

            Crosshair.Location = New Point(32 - pixels / 2, 32 - pixels / 2)

            Panel_Crosshair.BackColor = Color.FromArgb(255, r, g, b)
        End If
    End Sub

    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Export.Click
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Title = "Export Crosshair"
        saveFileDialog1.Filter = "Crosshairs (*.xhair)|*.xhair"

        If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            INI.Pfad = AppDir & "\Settings\settings.ini"
            Dim nummer As Integer = Crosshairs.SelectedIndex + 1

            ' Every value is read as text while the path still points at settings.ini, because
            ' once the path switches to the chosen file all reads and writes go there.
            Dim name As String = INI.WertLesen(nummer, "Name", "", 1024)
            Dim showVmdl As String = INI.WertLesen(nummer, "ShowVmdl", "", 1024)
            Dim viewmdlFov As String = INI.WertLesen(nummer, "ViewmdlFov", "", 1024)
            Dim file As String = INI.WertLesen(nummer, "File", "", 1024)
            Dim size As String = INI.WertLesen(nummer, "Size", "", 1024)

            Dim r As String = INI.WertLesen(nummer, "R", "", 1024)
            Dim g As String = INI.WertLesen(nummer, "G", "", 1024)
            Dim b As String = INI.WertLesen(nummer, "B", "", 1024)

            ' From here the shared INI object targets the export file until another handler resets
            ' the path.
            INI.Pfad = saveFileDialog1.FileName

            ' The export holds one fixed section named Crosshair instead of the numbered sections
            ' used in settings.ini.
            INI.WertSchreiben("Crosshair", "Name", name)
            INI.WertSchreiben("Crosshair", "ShowVmdl", showVmdl)
            INI.WertSchreiben("Crosshair", "ViewmdlFov", viewmdlFov)
            INI.WertSchreiben("Crosshair", "File", file)
            INI.WertSchreiben("Crosshair", "Size", size)
            INI.WertSchreiben("Crosshair", "R", r)
            INI.WertSchreiben("Crosshair", "G", g)
            INI.WertSchreiben("Crosshair", "B", b)
            MsgBox("Crosshair """ & name & """ exported successfully", MsgBoxStyle.Information)
        End If
    End Sub
End Class
