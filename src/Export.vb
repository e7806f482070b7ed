' Writes console script files for a game's cfg folder, so that each class gets per-weapon
' crosshair settings from this program's settings file. All the work runs inside the form's Load
' handler: it reads the game folder and per-class slot choices through an INIDatei object, then
' writes a demo-playback script, two shared default scripts and nine class scripts in sequence.
' The Loading timer swaps a waiting icon while the form is up, and the LoadEnd timer reports
' success and closes Main. The class scripts depend on the shared default scripts by name, so
' these filenames must stay in step with each other.
Imports System.IO
Public Class Export
    ''' <summary>
    ''' Current animation frame, read and changed only by Loading_Tick; kept in 0–3 there, and
    ''' starting at 0 means the first tick shows the second image.
    ''' </summary>
    Dim Frame As Integer = 0
    ''' <summary>
    ''' Builds every script as a string in memory and writes it in one synchronous pass on the UI
    ''' thread, so the form's timers cannot tick until this handler returns. The order is demoplay,
    ''' default_crosshair, default_binds, then the nine classes; each writer is opened, filled and
    ''' closed before the next one is opened. The class files and demoplay refer to
    ''' default_crosshair and default_binds only through exec, by file name, so the game needs them
    ''' in the same folder.
    ''' </summary>
    Private Sub Export_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Folder of the running executable; the settings file is looked up beneath it in a
        ' Settings subfolder.
        Dim AppDir As String = My.Application.Info.DirectoryPath
        Dim NOTE, NOTE2, DemoEcho, StockBinds, StockCrosshair As String
        Dim demoplay, scout, soldier, pyro, demoman, heavy, engineer, medic, sniper, spy As StreamWriter
        Dim xbind As String
        Dim default_binds, default_crosshair As StreamWriter
        ' One INIDatei instance serves every settings read in this handler, both the
        ' Settings/Classes sections and the numbered sections that hold each crosshair's values.
        Dim INI As New INIDatei
        ' Disabled before any file is touched; nothing here re-enables it, because the run ends by
        ' closing Main.
        Main.Upgrade.Enabled = False
        ' Started here, but since the rest of Load blocks the UI thread, its Tick handler only
        ' runs once Load has returned.
        Loading.Start()
        ' Pfad must be set before the first WertLesen call, because every read below goes through
        ' this same object.
        INI.Pfad = AppDir & "\Settings\settings.ini"
        ' Game folder taken from key tfdir of section Settings; every output path is this value
        ' plus "\cfg\name.cfg". If the key is empty, the paths start with a backslash and resolve
        ' from the root of the current drive.
        Dim TFPath As String = INI.WertLesen("Settings", "tfdir", "", 1024)
        ' Comment header written at the top of all twelve generated files; its lines start with //
        ' so the game's console skips them.
        NOTE = "// NOTE: These Class Configs are made by Jamie's Crosshair Switcher." & vbNewLine & _
               "//       You can download it here: http://downloads.example/xhair" & vbNewLine & _
               "//       Don't touch unless you know what you're doing," & vbNewLine & _
               "//       one wrong letter can broke the whole config."
        ' Extra header used only in demoplay.cfg, placed after NOTE to describe what that script
        ' does.
        NOTE2 = "//" & vbNewLine & "//       This config is made for demoplaying and recording," & vbNewLine & "//       It will disable the Custom Crosshair Switching between" & vbNewLine & "//       weapons, if you want to undo it, just restart Team Fortress 2"
        ' Console echo lines, so that running demoplay prints a confirmation and the same notice
        ' in the game console.
        DemoEcho = "echo --> TF2 DEMO PLAYBACK CONFIGURATIONS SUCCESSFULLY LOADED!!! <--" & vbNewLine & "echo" & vbNewLine & "echo NOTE: This config is made for demoplaying and recording," & vbNewLine & "echo It will disable the Custom Crosshair Switching between" & vbNewLine & "echo weapons, if you want to undo it, just restart Team Fortress 2"
        ' Six alias lines, each giving a crosshair or viewmodel command name an empty body; only
        ' demoplay.cfg uses this block, and it comes after that file's exec lines.
        xbind = "alias cl_crosshair_file """"" & vbNewLine & "alias cl_crosshair_scale """"" & vbNewLine & "alias cl_crosshair_red """"" & vbNewLine & "alias cl_crosshair_green """"" & vbNewLine & "alias cl_crosshair_blue """"" & vbNewLine & "alias r_drawviewmodel """""
        ' Stock crosshair values with a fixed scale of 32 and 200 for each colour channel.
        ' viewmodel_fov is the one value taken from settings (Default_ViewmdlFov), so an empty key
        ' leaves a bare "viewmodel_fov" line.
        StockCrosshair = "cl_crosshair_file """"" & vbNewLine & "cl_crosshair_scale 32" & vbNewLine & "cl_crosshair_red 200" & vbNewLine & "cl_crosshair_green 200" & vbNewLine & "cl_crosshair_blue 200" & vbNewLine & "r_drawviewmodel 1" & vbNewLine & "viewmodel_fov " & INI.WertLesen("Settings", "Default_ViewmdlFov", "", 1024)
        ' Restores the number keys to plain slot commands and q and the wheel to the stock
        ' inventory commands. It is written into default_binds.cfg and into any class whose three
        ' slots are all 0.
        StockBinds = "bind 1 slot1" & vbNewLine & "bind 2 slot2" & vbNewLine & "bind 3 slot3" & vbNewLine & "bind 4 slot4" & vbNewLine & "bind 5 slot5" & vbNewLine & "bind q lastinv" & vbNewLine & "bind mwheelup invprev" & vbNewLine & "bind mwheeldown invnext"

        ' The StreamWriter path constructor creates the file or overwrites an existing one, so
        ' each run replaces the previous script completely.
        demoplay = New StreamWriter(TFPath & "\cfg\demoplay.cfg") 'DemoPlay writing
        demoplay.WriteLine(NOTE)
        demoplay.WriteLine(NOTE2)
        demoplay.WriteLine()
        demoplay.WriteLine(DemoEcho)
        demoplay.WriteLine()
        ' The exec lines come before the xbind block, so the stock crosshair values and plain
        ' binds are applied first.
        demoplay.WriteLine("exec default_crosshair")
        demoplay.WriteLine("exec default_binds")
        demoplay.WriteLine()
        ' Written last in demoplay.cfg, after both exec lines have run.
        demoplay.WriteLine(xbind)
        demoplay.Close()

        ' Target of every "exec default_crosshair" in the class files: any slot set to 0 switches
        ' back to these values when selected.
        default_crosshair = New StreamWriter(TFPath & "\cfg\default_crosshair.cfg") 'writing crosshair
        default_crosshair.WriteLine(NOTE & vbNewLine & vbNewLine & StockCrosshair)
        default_crosshair.Close()

        ' Holds the same text as StockBinds, so demo playback gets back the plain slot keys and
        ' wheel binds.
        default_binds = New StreamWriter(TFPath & "\cfg\default_binds.cfg") 'bind config
        default_binds.WriteLine(NOTE & vbNewLine & vbNewLine & StockBinds)
        default_binds.Close()

        ' Section numbers for the three Scout slots. Each holds a slot value from the Classes
        ' section and then names the section to read that slot's crosshair values from.
        Dim xf_s1, xf_s2, xf_s3 As Integer 'Scout 
        ' Scout script. The eight class blocks after this one repeat the same layout and differ
        ' only in file name, alias names and the extra slots for Engineer and Spy.
        scout = New StreamWriter(TFPath & "\cfg\scout.cfg") 'Scout writing
        ' WriteLine after a string ending in vbNewLine leaves one blank line below the header.
        scout.WriteLine(NOTE & vbNewLine)
        ' "0" means the slot uses the default crosshair. Only when all three slots are "0" does
        ' the file get the plain default block and binds, with no aliases. Val reads a missing or
        ' empty key as 0 too.
        If Val(INI.WertLesen("Classes", "Scout_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Scout_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Scout_Slot3", "", 1024)) = 0 Then
            scout.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            ' Each slot is tested again on its own: a 0 slot gets a short alias that runs
            ' default_crosshair, and any other value gets the full inline crosshair alias.
            ' Example: Slot1=0, Slot2=0, Slot3=5 skips the stock branch above, writes default
            ' aliases for scattergun and pistole, and builds bat from section "5".
            If Val(INI.WertLesen("Classes", "Scout_Slot1", "", 1024)) = 0 Then
                ' Default alias pattern: select the slot, run the shared default crosshair file,
                ' then call MW1 to rebind the wheel and q for slot 1. The MWn aliases are defined
                ' further down, which works because an alias body is looked up only when it runs.
                scout.WriteLine("alias scattergun ""slot1;exec default_crosshair;MW1""")
            Else
                ' Implicit string-to-Integer conversion of a value that Val read as a number other
                ' than 0.
                xf_s1 = INI.WertLesen("Classes", "Scout_Slot1", "", 1024)
                scout.WriteLine()
                ' The Integer in xf_s1 is turned back into text as a section name, and that
                ' section's File, Size, R, G, B, ShowVmdl and ViewmdlFov keys are put inline into
                ' the alias. Example: Scout_Slot1=3 gives an alias that sets cl_crosshair_file to
                ' the File value of section "3", and so on, and ends with MW1. An empty key leaves
                ' that command with no argument.
                scout.WriteLine("alias scattergun ""slot1;cl_crosshair_file " & INI.WertLesen(xf_s1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_s1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_s1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_s1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_s1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_s1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_s1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Scout_Slot2", "", 1024)) = 0 Then
                scout.WriteLine("alias pistole ""slot2;exec default_crosshair;MW2""")
            Else
                xf_s2 = INI.WertLesen("Classes", "Scout_Slot2", "", 1024)
                ' Same pattern for slot 2 using xf_s2, ending with MW2.
                scout.WriteLine("alias pistole ""slot2;cl_crosshair_file " & INI.WertLesen(xf_s2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_s2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_s2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_s2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_s2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_s2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_s2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Scout_Slot3", "", 1024)) = 0 Then
                scout.WriteLine("alias bat ""slot3;exec default_crosshair;MW3""")
            Else
                xf_s3 = INI.WertLesen("Classes", "Scout_Slot3", "", 1024)
                ' Same pattern for slot 3 using xf_s3, ending with MW3.
                scout.WriteLine("alias bat ""slot3;cl_crosshair_file " & INI.WertLesen(xf_s3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_s3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_s3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_s3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_s3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_s3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_s3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            ' Wheel cycle for the Scout block, traced: after slot 1 (MW1), wheel up goes to bat
            ' and wheel down to pistole. After slot 2 (MW2), up goes to scattergun and down to
            ' bat. After slot 3 (MW3), up goes to pistole and down to scattergun. So up always
            ' steps to the previous slot and down to the next, wrapping around.
            scout.WriteLine()
            ' q swaps between slots 1 and 2: MW1 points q at Q1 (pistole), and MW2 points it at Q2
            ' (scattergun). MW3 leaves q as it was, so after slot 3 q still goes to whichever of
            ' the two was bound last.
            scout.WriteLine("alias Q1 ""pistole""")
            scout.WriteLine("alias Q2 ""scattergun""")
            scout.WriteLine("alias MW1 ""bind mwheelup bat;bind mwheeldown pistole;bind q Q1""")
            scout.WriteLine("alias MW2 ""bind mwheelup scattergun;bind mwheeldown bat;bind q Q2""")
            scout.WriteLine("alias MW3 ""bind mwheelup pistole;bind mwheeldown scattergun""")
            scout.WriteLine()
            ' Number keys call the aliases instead of plain slot commands, so a key press also
            ' applies that slot's crosshair and wheel binds. Keys 4 and 5 stay plain for this
            ' class.
            scout.WriteLine("bind 1 scattergun")
            scout.WriteLine("bind 2 pistole")
            scout.WriteLine("bind 3 bat")
            scout.WriteLine("bind 4 slot4")
            scout.WriteLine("bind 5 slot5")
            ' Runs the slot 1 alias at the end of the script, so the class starts with slot 1's
            ' crosshair and the MW1 bindings already in force.
            scout.WriteLine(vbNewLine & "scattergun")
        End If
        ' Closing flushes the buffered text to disk; if a writer were left open, its file could
        ' stay empty or incomplete.
        scout.Close()

        ' Soldier slots, same layout as Scout. Slot aliases: rocketlauncher, shotgun, shovel.
        Dim xf_so1, xf_so2, xf_so3 As Integer 'Soldier 
        soldier = New StreamWriter(TFPath & "\cfg\soldier.cfg") 'Soldier writing
        soldier.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Soldier slot values read as 0 through Val.
        If Val(INI.WertLesen("Classes", "Soldier_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Soldier_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Soldier_Slot3", "", 1024)) = 0 Then
            soldier.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Soldier_Slot1", "", 1024)) = 0 Then
                soldier.WriteLine("alias rocketlauncher ""slot1;exec default_crosshair;MW1""")
            Else
                xf_so1 = INI.WertLesen("Classes", "Soldier_Slot1", "", 1024)
                ' Custom slot 1 alias built from the section named by xf_so1, ending with MW1.
                soldier.WriteLine("alias rocketlauncher ""slot1;cl_crosshair_file " & INI.WertLesen(xf_so1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_so1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_so1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_so1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_so1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_so1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_so1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Soldier_Slot2", "", 1024)) = 0 Then
                soldier.WriteLine("alias shotgun ""slot2;exec default_crosshair;MW2""")
            Else
                xf_so2 = INI.WertLesen("Classes", "Soldier_Slot2", "", 1024)
                soldier.WriteLine("alias shotgun ""slot2;cl_crosshair_file " & INI.WertLesen(xf_so2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_so2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_so2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_so2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_so2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_so2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_so2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Soldier_Slot3", "", 1024)) = 0 Then
                soldier.WriteLine("alias shovel ""slot3;exec default_crosshair;MW3""")
            Else
                xf_so3 = INI.WertLesen("Classes", "Soldier_Slot3", "", 1024)
                soldier.WriteLine("alias shovel ""slot3;cl_crosshair_file " & INI.WertLesen(xf_so3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_so3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_so3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_so3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_so3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_so3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_so3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            soldier.WriteLine()
            ' q toggles rocketlauncher and shotgun; the wheel cycles through the three slot
            ' aliases, as in the Scout block.
            soldier.WriteLine("alias Q1 ""shotgun""")
            soldier.WriteLine("alias Q2 ""rocketlauncher""")
            soldier.WriteLine("alias MW1 ""bind mwheelup shovel;bind mwheeldown shotgun;bind q Q1""")
            soldier.WriteLine("alias MW2 ""bind mwheelup rocketlauncher;bind mwheeldown shovel;bind q Q2""")
            soldier.WriteLine("alias MW3 ""bind mwheelup shotgun;bind mwheeldown rocketlauncher""")
            soldier.WriteLine()
            soldier.WriteLine("bind 1 rocketlauncher")
            soldier.WriteLine("bind 2 shotgun")
            soldier.WriteLine("bind 3 shovel")
            soldier.WriteLine("bind 4 slot4")
            soldier.WriteLine("bind 5 slot5")
            ' Starts the class on rocketlauncher.
            soldier.WriteLine(vbNewLine & "rocketlauncher")
        End If
        soldier.Close()

        ' Pyro slots, same layout. Slot aliases: flamethower, shotgun, axe. These alias names only
        ' have to match each other within this file.
        Dim xf_p1, xf_p2, xf_p3 As Integer 'Pyro
        pyro = New StreamWriter(TFPath & "\cfg\pyro.cfg") 'Pyro writing
        pyro.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Pyro slot values read as 0.
        If Val(INI.WertLesen("Classes", "Pyro_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Pyro_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Pyro_Slot3", "", 1024)) = 0 Then
            pyro.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Pyro_Slot1", "", 1024)) = 0 Then
                pyro.WriteLine("alias flamethower ""slot1;exec default_crosshair;MW1""")
            Else
                xf_p1 = INI.WertLesen("Classes", "Pyro_Slot1", "", 1024)
                pyro.WriteLine("alias flamethower ""slot1;cl_crosshair_file " & INI.WertLesen(xf_p1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_p1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_p1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_p1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_p1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_p1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_p1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Pyro_Slot2", "", 1024)) = 0 Then
                pyro.WriteLine("alias shotgun ""slot2;exec default_crosshair;MW2""")
            Else
                xf_p2 = INI.WertLesen("Classes", "Pyro_Slot2", "", 1024)
                pyro.WriteLine("alias shotgun ""slot2;cl_crosshair_file " & INI.WertLesen(xf_p2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_p2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_p2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_p2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_p2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_p2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_p2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Pyro_Slot3", "", 1024)) = 0 Then
                pyro.WriteLine("alias axe ""slot3;exec default_crosshair;MW3""")
            Else
                xf_p3 = INI.WertLesen("Classes", "Pyro_Slot3", "", 1024)
                pyro.WriteLine("alias axe ""slot3;cl_crosshair_file " & INI.WertLesen(xf_p3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_p3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_p3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_p3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_p3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_p3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_p3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            pyro.WriteLine()
            pyro.WriteLine("alias Q1 ""shotgun""")
            ' Q2 must name the same slot 1 alias as "bind 1" and the final call below, since all
            ' three refer to it by name.
            pyro.WriteLine("alias Q2 ""flamethower""")
            pyro.WriteLine("alias MW1 ""bind mwheelup axe;bind mwheeldown shotgun;bind q Q1""")
            pyro.WriteLine("alias MW2 ""bind mwheelup flamethower;bind mwheeldown axe;bind q Q2""")
            pyro.WriteLine("alias MW3 ""bind mwheelup shotgun;bind mwheeldown flamethower""")
            pyro.WriteLine()
            pyro.WriteLine("bind 1 flamethower")
            pyro.WriteLine("bind 2 shotgun")
            pyro.WriteLine("bind 3 axe")
            pyro.WriteLine("bind 4 slot4")
            pyro.WriteLine("bind 5 slot5")
            ' Starts the class on the slot 1 alias.
            pyro.WriteLine(vbNewLine & "flamethower")
        End If
        pyro.Close()

        ' Demoman slots, same layout. Slot aliases: nadelauncher, stickylauncher, bottle.
        Dim xf_d1, xf_d2, xf_d3 As Integer 'Demoman
        demoman = New StreamWriter(TFPath & "\cfg\demoman.cfg") 'Demoman writing
        demoman.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Demoman slot values read as 0.
        If Val(INI.WertLesen("Classes", "Demoman_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Demoman_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Demoman_Slot3", "", 1024)) = 0 Then
            demoman.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Demoman_Slot1", "", 1024)) = 0 Then
                demoman.WriteLine("alias nadelauncher ""slot1;exec default_crosshair;MW1""")
            Else
                xf_d1 = INI.WertLesen("Classes", "Demoman_Slot1", "", 1024)
                demoman.WriteLine("alias nadelauncher ""slot1;cl_crosshair_file " & INI.WertLesen(xf_d1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_d1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_d1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_d1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_d1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_d1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_d1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Demoman_Slot2", "", 1024)) = 0 Then
                demoman.WriteLine("alias stickylauncher ""slot2;exec default_crosshair;MW2""")
            Else
                xf_d2 = INI.WertLesen("Classes", "Demoman_Slot2", "", 1024)
                demoman.WriteLine("alias stickylauncher ""slot2;cl_crosshair_file " & INI.WertLesen(xf_d2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_d2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_d2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_d2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_d2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_d2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_d2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Demoman_Slot3", "", 1024)) = 0 Then
                demoman.WriteLine("alias bottle ""slot3;exec default_crosshair;MW3""")
            Else
                xf_d3 = INI.WertLesen("Classes", "Demoman_Slot3", "", 1024)
                demoman.WriteLine("alias bottle ""slot3;cl_crosshair_file " & INI.WertLesen(xf_d3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_d3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_d3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_d3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_d3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_d3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_d3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            demoman.WriteLine()
            demoman.WriteLine("alias Q1 ""stickylauncher""")
            demoman.WriteLine("alias Q2 ""nadelauncher""")
            ' Same wheel and q scheme: q toggles nadelauncher and stickylauncher, and the wheel
            ' wraps over slots 1–3.
            demoman.WriteLine("alias MW1 ""bind mwheelup bottle;bind mwheeldown stickylauncher;bind q Q1""")
            demoman.WriteLine("alias MW2 ""bind mwheelup nadelauncher;bind mwheeldown bottle;bind q Q2""")
            demoman.WriteLine("alias MW3 ""bind mwheelup stickylauncher;bind mwheeldown nadelauncher""")
            demoman.WriteLine()
            demoman.WriteLine("bind 1 nadelauncher")
            demoman.WriteLine("bind 2 stickylauncher")
            demoman.WriteLine("bind 3 bottle")
            demoman.WriteLine("bind 4 slot4")
            demoman.WriteLine("bind 5 slot5")
            ' Starts the class on nadelauncher.
            demoman.WriteLine(vbNewLine & "nadelauncher")
        End If
        demoman.Close()

        ' Heavy slots, same layout. The file name is heavyweapons.cfg, and the settings keys use
        ' the Heavy_ prefix.
        Dim xf_h1, xf_h2, xf_h3 As Integer 'Heavy
        heavy = New StreamWriter(TFPath & "\cfg\heavyweapons.cfg") 'Heavy writing
        heavy.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Heavy_Slot values read as 0.
        If Val(INI.WertLesen("Classes", "Heavy_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Heavy_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Heavy_Slot3", "", 1024)) = 0 Then
            heavy.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Heavy_Slot1", "", 1024)) = 0 Then
                heavy.WriteLine("alias minigun ""slot1;exec default_crosshair;MW1""")
            Else
                xf_h1 = INI.WertLesen("Classes", "Heavy_Slot1", "", 1024)
                heavy.WriteLine("alias minigun ""slot1;cl_crosshair_file " & INI.WertLesen(xf_h1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_h1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_h1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_h1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_h1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_h1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_h1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Heavy_Slot2", "", 1024)) = 0 Then
                heavy.WriteLine("alias shotgun ""slot2;exec default_crosshair;MW2""")
            Else
                xf_h2 = INI.WertLesen("Classes", "Heavy_Slot2", "", 1024)
                heavy.WriteLine("alias shotgun ""slot2;cl_crosshair_file " & INI.WertLesen(xf_h2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_h2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_h2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_h2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_h2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_h2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_h2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Heavy_Slot3", "", 1024)) = 0 Then
                heavy.WriteLine("alias fists ""slot3;exec default_crosshair;MW3""")
            Else
                xf_h3 = INI.WertLesen("Classes", "Heavy_Slot3", "", 1024)
                heavy.WriteLine("alias fists ""slot3;cl_crosshair_file " & INI.WertLesen(xf_h3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_h3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_h3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_h3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_h3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_h3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_h3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            heavy.WriteLine()
            heavy.WriteLine("alias Q1 ""shotgun""")
            heavy.WriteLine("alias Q2 ""minigun""")
            ' q toggles minigun and shotgun; the wheel wraps over minigun, shotgun and fists.
            heavy.WriteLine("alias MW1 ""bind mwheelup fists;bind mwheeldown shotgun;bind q Q1""")
            heavy.WriteLine("alias MW2 ""bind mwheelup minigun;bind mwheeldown fists;bind q Q2""")
            heavy.WriteLine("alias MW3 ""bind mwheelup shotgun;bind mwheeldown minigun""")
            heavy.WriteLine()
            heavy.WriteLine("bind 1 minigun")
            heavy.WriteLine("bind 2 shotgun")
            heavy.WriteLine("bind 3 fists")
            heavy.WriteLine("bind 4 slot4")
            heavy.WriteLine("bind 5 slot5")
            ' Starts the class on minigun.
            heavy.WriteLine(vbNewLine & "minigun")
        End If
        heavy.Close()

        ' Engineer slots: the three configurable aliases are shotgun, pistole and wrench, and two
        ' more fixed aliases follow for slots 4 and 5.
        Dim xf_e1, xf_e2, xf_e3 As Integer 'Engineer
        engineer = New StreamWriter(TFPath & "\cfg\engineer.cfg") 'Engineer writing
        engineer.WriteLine(NOTE & vbNewLine)
        ' In the all-zero case the builder and destroyer aliases are not written either; the class
        ' gets only the stock crosshair and binds.
        If Val(INI.WertLesen("Classes", "Engineer_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Engineer_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Engineer_Slot3", "", 1024)) = 0 Then
            engineer.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Engineer_Slot1", "", 1024)) = 0 Then
                engineer.WriteLine("alias shotgun ""slot1;exec default_crosshair;MW1""")
            Else
                xf_e1 = INI.WertLesen("Classes", "Engineer_Slot1", "", 1024)
                engineer.WriteLine("alias shotgun ""slot1;cl_crosshair_file " & INI.WertLesen(xf_e1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_e1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_e1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_e1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_e1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_e1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_e1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Engineer_Slot2", "", 1024)) = 0 Then
                engineer.WriteLine("alias pistole ""slot2;exec default_crosshair;MW2""")
            Else
                xf_e2 = INI.WertLesen("Classes", "Engineer_Slot2", "", 1024)
                engineer.WriteLine("alias pistole ""slot2;cl_crosshair_file " & INI.WertLesen(xf_e2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_e2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_e2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_e2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_e2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_e2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_e2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Engineer_Slot3", "", 1024)) = 0 Then
                engineer.WriteLine("alias wrench ""slot3;exec default_crosshair;MW3""")
            Else
                xf_e3 = INI.WertLesen("Classes", "Engineer_Slot3", "", 1024)
                engineer.WriteLine("alias wrench ""slot3;cl_crosshair_file " & INI.WertLesen(xf_e3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_e3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_e3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_e3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_e3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_e3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_e3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If
            ' Slots 4 and 5 are not read from settings. They always set the viewmodel on,
            ' crosshair1 at scale 0 and 200 for each colour channel, then call MW4 or MW5.
            engineer.WriteLine("alias builder ""slot4;r_drawviewmodel 1;cl_crosshair_file crosshair1;cl_crosshair_scale 0;cl_crosshair_red 200;cl_crosshair_green 200;cl_crosshair_blue 200;MW4""")
            engineer.WriteLine("alias destroyer ""slot5;r_drawviewmodel 1;cl_crosshair_file crosshair1;cl_crosshair_scale 0;cl_crosshair_red 200;cl_crosshair_green 200;cl_crosshair_blue 200;MW5""")

            engineer.WriteLine()
            engineer.WriteLine("alias Q1 ""pistole""")
            engineer.WriteLine("alias Q2 ""shotgun""")
            ' Five-slot wheel cycle, traced: 1 goes up to 5 and down to 2; 2 goes up to 1 and down
            ' to 3; 3 goes up to 2 and down to 4; 4 goes up to 3 and down to 5; 5 goes up to 4 and
            ' down to 1. q toggles only slots 1 and 2, through MW1 and MW2.
            engineer.WriteLine("alias MW1 ""bind mwheelup destroyer;bind mwheeldown pistole;bind q Q1""")
            engineer.WriteLine("alias MW2 ""bind mwheelup shotgun;bind mwheeldown wrench;bind q Q2""")
            engineer.WriteLine("alias MW3 ""bind mwheelup pistole;bind mwheeldown builder""")
            engineer.WriteLine("alias MW4 ""bind mwheelup wrench;bind mwheeldown destroyer""")
            engineer.WriteLine("alias MW5 ""bind mwheelup builder;bind mwheeldown shotgun""")
            engineer.WriteLine()
            engineer.WriteLine("bind 1 shotgun")
            engineer.WriteLine("bind 2 pistole")
            engineer.WriteLine("bind 3 wrench")
            ' Unlike most classes, keys 4 and 5 go to the fixed aliases, so they also reset the
            ' crosshair and the wheel binds.
            engineer.WriteLine("bind 4 builder")
            engineer.WriteLine("bind 5 destroyer")
            ' Starts the class on shotgun, the slot 1 alias.
            engineer.WriteLine(vbNewLine & "shotgun")
        End If
        engineer.Close()

        ' Medic slots, same three-slot layout. Slot aliases: syringegun, medigun, bonesaw.
        Dim xf_m1, xf_m2, xf_m3 As Integer 'Medic
        medic = New StreamWriter(TFPath & "\cfg\medic.cfg") 'Medic writing
        medic.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Medic slot values read as 0.
        If Val(INI.WertLesen("Classes", "Medic_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Medic_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Medic_Slot3", "", 1024)) = 0 Then
            medic.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Medic_Slot1", "", 1024)) = 0 Then
                medic.WriteLine("alias syringegun ""slot1;exec default_crosshair;MW1""")
            Else
                xf_m1 = INI.WertLesen("Classes", "Medic_Slot1", "", 1024)
                medic.WriteLine("alias syringegun ""slot1;cl_crosshair_file " & INI.WertLesen(xf_m1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_m1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_m1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_m1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_m1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_m1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_m1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Medic_Slot2", "", 1024)) = 0 Then
                medic.WriteLine("alias medigun ""slot2;exec default_crosshair;MW2""")
            Else
                xf_m2 = INI.WertLesen("Classes", "Medic_Slot2", "", 1024)
                medic.WriteLine("alias medigun ""slot2;cl_crosshair_file " & INI.WertLesen(xf_m2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_m2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_m2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_m2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_m2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_m2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_m2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Medic_Slot3", "", 1024)) = 0 Then
                medic.WriteLine("alias bonesaw ""slot3;exec default_crosshair;MW3""")
            Else
                xf_m3 = INI.WertLesen("Classes", "Medic_Slot3", "", 1024)
                medic.WriteLine("alias bonesaw ""slot3;cl_crosshair_file " & INI.WertLesen(xf_m3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_m3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_m3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_m3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_m3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_m3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_m3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            medic.WriteLine()
            medic.WriteLine("alias Q1 ""medigun""")
            medic.WriteLine("alias Q2 ""syringegun""")
            ' q toggles syringegun and medigun; the wheel wraps over the three slot aliases.
            medic.WriteLine("alias MW1 ""bind mwheelup bonesaw;bind mwheeldown medigun;bind q Q1""")
            medic.WriteLine("alias MW2 ""bind mwheelup syringegun;bind mwheeldown bonesaw;bind q Q2""")
            medic.WriteLine("alias MW3 ""bind mwheelup medigun;bind mwheeldown syringegun""")
            medic.WriteLine()
            medic.WriteLine("bind 1 syringegun")
            medic.WriteLine("bind 2 medigun")
            medic.WriteLine("bind 3 bonesaw")
            medic.WriteLine("bind 4 slot4")
            medic.WriteLine("bind 5 slot5")
            ' Starts the class on syringegun.
            medic.WriteLine(vbNewLine & "syringegun")
        End If
        medic.Close()

        ' Sniper slots, same three-slot layout. Slot aliases: sniperrifle, smg, kukri.
        Dim xf_sn1, xf_sn2, xf_sn3 As Integer 'Sniper
        sniper = New StreamWriter(TFPath & "\cfg\sniper.cfg") 'Sniper writing
        sniper.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Sniper slot values read as 0.
        If Val(INI.WertLesen("Classes", "Sniper_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Sniper_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Sniper_Slot3", "", 1024)) = 0 Then
            sniper.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Sniper_Slot1", "", 1024)) = 0 Then
                sniper.WriteLine("alias sniperrifle ""slot1;exec default_crosshair;MW1""")
            Else
                xf_sn1 = INI.WertLesen("Classes", "Sniper_Slot1", "", 1024)
                sniper.WriteLine("alias sniperrifle ""slot1;cl_crosshair_file " & INI.WertLesen(xf_sn1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_sn1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_sn1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_sn1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_sn1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_sn1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_sn1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Sniper_Slot2", "", 1024)) = 0 Then
                sniper.WriteLine("alias smg ""slot2;exec default_crosshair;MW2""")
            Else
                xf_sn2 = INI.WertLesen("Classes", "Sniper_Slot2", "", 1024)
                sniper.WriteLine("alias smg ""slot2;cl_crosshair_file " & INI.WertLesen(xf_sn2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_sn2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_sn2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_sn2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_sn2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_sn2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_sn2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Sniper_Slot3", "", 1024)) = 0 Then
                sniper.WriteLine("alias kukri ""slot3;exec default_crosshair;MW3""")
            Else
                xf_sn3 = INI.WertLesen("Classes", "Sniper_Slot3", "", 1024)
                sniper.WriteLine("alias kukri ""slot3;cl_crosshair_file " & INI.WertLesen(xf_sn3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_sn3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_sn3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_sn3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_sn3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_sn3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_sn3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If

            sniper.WriteLine()
            sniper.WriteLine("alias Q1 ""smg""")
            sniper.WriteLine("alias Q2 ""sniperrifle""")
            ' q toggles sniperrifle and smg; the wheel wraps over the three slot aliases.
            sniper.WriteLine("alias MW1 ""bind mwheelup kukri;bind mwheeldown smg;bind q Q1""")
            sniper.WriteLine("alias MW2 ""bind mwheelup sniperrifle;bind mwheeldown kukri;bind q Q2""")
            sniper.WriteLine("alias MW3 ""bind mwheelup smg;bind mwheeldown sniperrifle""")
            sniper.WriteLine()
            sniper.WriteLine("bind 1 sniperrifle")
            sniper.WriteLine("bind 2 smg")
            sniper.WriteLine("bind 3 kukri")
            sniper.WriteLine("bind 4 slot4")
            sniper.WriteLine("bind 5 slot5")
            ' Starts the class on sniperrifle.
            sniper.WriteLine(vbNewLine & "sniperrifle")
        End If
        sniper.Close()

        ' Spy slots: revolver, sapper and knife come from settings, and a fixed disguise alias is
        ' added for slot 4.
        Dim xf_sp1, xf_sp2, xf_sp3 As Integer  'Spy
        spy = New StreamWriter(TFPath & "\cfg\spy.cfg") 'Spy writing
        spy.WriteLine(NOTE & vbNewLine)
        ' The stock branch is taken only when all three Spy slot values read as 0; in that case
        ' disguise is not written either.
        If Val(INI.WertLesen("Classes", "Spy_Slot1", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Spy_Slot2", "", 1024)) = 0 And Val(INI.WertLesen("Classes", "Spy_Slot3", "", 1024)) = 0 Then
            spy.WriteLine(StockCrosshair & vbNewLine & vbNewLine & StockBinds)
        Else
            If Val(INI.WertLesen("Classes", "Spy_Slot1", "", 1024)) = 0 Then
                spy.WriteLine("alias revolver ""slot1;exec default_crosshair;MW1""")
            Else
                xf_sp1 = INI.WertLesen("Classes", "Spy_Slot1", "", 1024)
                spy.WriteLine("alias revolver ""slot1;cl_crosshair_file " & INI.WertLesen(xf_sp1, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_sp1, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_sp1, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_sp1, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_sp1, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_sp1, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_sp1, "ViewmdlFov", "", 1024) & ";MW1""")

            End If
            If Val(INI.WertLesen("Classes", "Spy_Slot2", "", 1024)) = 0 Then
                spy.WriteLine("alias sapper ""slot2;exec default_crosshair;MW2""")
            Else
                xf_sp2 = INI.WertLesen("Classes", "Spy_Slot2", "", 1024)
                spy.WriteLine("alias sapper ""slot2;cl_crosshair_file " & INI.WertLesen(xf_sp2, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_sp2, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_sp2, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_sp2, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_sp2, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_sp2, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_sp2, "ViewmdlFov", "", 1024) & ";MW2""")

            End If
            If Val(INI.WertLesen("Classes", "Spy_Slot3", "", 1024)) = 0 Then
                spy.WriteLine("alias knife ""slot3;exec default_crosshair;MW3""")
            Else
                xf_sp3 = INI.WertLesen("Classes", "Spy_Slot3", "", 1024)
                spy.WriteLine("alias knife ""slot3;cl_crosshair_file " & INI.WertLesen(xf_sp3, "File", "", 1024) & ";cl_crosshair_scale " & INI.WertLesen(xf_sp3, "Size", "", 1024) & ";cl_crosshair_red " & INI.WertLesen(xf_sp3, "R", "", 1024) & ";cl_crosshair_green " & INI.WertLesen(xf_sp3, "G", "", 1024) & ";cl_crosshair_blue " & INI.WertLesen(xf_sp3, "B", "", 1024) & ";r_drawviewmodel " & INI.WertLesen(xf_sp3, "ShowVmdl", "", 1024) & ";viewmodel_fov " & INI.WertLesen(xf_sp3, "ViewmdlFov", "", 1024) & ";MW3""")

            End If
            ' Fixed slot 4 alias with the same built-in crosshair values as the Engineer extras,
            ' ending with MW4.
            spy.WriteLine("alias disguise ""slot4;r_drawviewmodel 1;cl_crosshair_file crosshair1;cl_crosshair_scale 0;cl_crosshair_red 200;cl_crosshair_green 200;cl_crosshair_blue 200;MW4""")

            spy.WriteLine()
            spy.WriteLine("alias Q1 ""knife""")
            spy.WriteLine("alias Q2 ""sapper""")
            ' Four-slot wheel cycle, traced: 1 goes up to 4 and down to 2; 2 goes up to 1 and down
            ' to 3; 3 goes up to 2 and down to 4; 4 goes up to 3 and down to 1. As written, q is
            ' pointed at Q1 (knife) after slots 1 and 2, at Q2 (sapper) after slot 3, and is left
            ' unchanged after slot 4.
            spy.WriteLine("alias MW1 ""bind mwheelup disguise;bind mwheeldown sapper;bind q Q1""")
            spy.WriteLine("alias MW2 ""bind mwheelup revolver;bind mwheeldown knife;bind q Q1""")
            spy.WriteLine("alias MW3 ""bind mwheelup sapper;bind mwheeldown disguise;;bind q Q2""")
            spy.WriteLine("alias MW4 ""bind mwheelup knife;bind mwheeldown revolver""")
            spy.WriteLine()
            spy.WriteLine("bind 1 revolver")
            spy.WriteLine("bind 2 sapper")
            spy.WriteLine("bind 3 knife")
            ' Key 4 calls disguise, so it also resets the crosshair and wheel; key 5 stays a plain
            ' slot command.
            spy.WriteLine("bind 4 disguise")
            spy.WriteLine("bind 5 slot5")
            ' Starts the class on revolver.
            spy.WriteLine(vbNewLine & "revolver")
        End If
        spy.Close()
        ' Started only after the last writer has closed, so its Tick reports success after all
        ' twelve files are done.
        LoadEnd.Start()
    End Sub
    ''' <summary>
    ''' Advances Frame as 1, 2, 3, 0, showing frames 2, 3, 4, 1. At 300 ms per tick, one full loop
    ''' takes 1200 ms.
    ''' </summary>
    Private Sub Loading_Tick(sender As Object, e As EventArgs) Handles Loading.Tick
        Frame = Frame + 1
        ' The wrap keeps Frame in 0–3 so exactly one branch below matches on every tick.
        If Frame > 3 Then Frame = 0
        If Frame = 0 Then
            LoadingButton.Image = My.Resources.ico_waiting1
        ElseIf Frame = 1 Then
            LoadingButton.Image = My.Resources.ico_waiting2
        ElseIf Frame = 2 Then
            LoadingButton.Image = My.Resources.ico_waiting3
        ElseIf Frame = 3 Then
            LoadingButton.Image = My.Resources.ico_waiting4
        End If
    End Sub

    ''' <summary>
    ''' Runs once: it stops its own timer first, so later ticks cannot show the message again while
    ''' the modal box is open.
    ''' </summary>
    Private Sub LoadEnd_Tick(sender As Object, e As EventArgs) Handles LoadEnd.Tick
        LoadEnd.Stop()
        ' Hidden before the message box, so only the confirmation stays on screen.
        Me.Hide()
        MsgBox("Your Class Configs have been written successfully!" & vbNewLine & "Have fun at playing", MsgBoxStyle.Information, "Update Successful")
        ' MsgBox blocks until it is dismissed, so Main closes only after the user has acknowledged
        ' the message.
        Main.Close()
    End Sub

    ''' <summary>
    ''' Closing this form by any route also closes Main, matching the end of a normal run in
    ''' LoadEnd_Tick.
    ''' </summary>
    Private Sub Export_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Main.Close()
    End Sub
End Class
