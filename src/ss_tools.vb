' Keeps the launcher's option flags as module-wide state and turns them into engine command-line
' fragments, copied config and shader files, and a small settings file. ss_load_settings and
' ss_save_settings share one fixed line order, so the two must change together. Mode changes run
' through the shared is_usingdx11 and is_sweetFX flags: ss_set_shaders, ss_write_network,
' ss_set_fov and ss_set_sweetFX each choose source or target files from them, and ss_switch_mode
' recopies shaders before refreshing the status label. File paths are relative, so they resolve
' against the process current directory, which ss_set_fov changes for a while and then restores.
' Caught exceptions are shown through ss_error_msg and not rethrown.
Imports System.IO
Imports System.Security.Permissions

Module ss_tools
#Region "Variables"
    Public shader_path As String
    ''' <summary>
    ''' Set by ss_set_permissions to the full path of "tb3d", resolved against the current directory
    ''' at that moment.
    ''' </summary>
    Public launcher_path As String
    'Options
    Public is_dx11installed As Boolean = False
    Public is_usingdx11 As Boolean = False
    Public is_intro As Boolean = True
    Public is_prefetch As Boolean = False
    Public is_dsound As Boolean = False
    Public is_smap As Boolean = False
    Public is_clean As Boolean = True
    Public is_available As Boolean = False
    Public is_connected As Boolean = False
    Public is_log As Boolean = True
    Public is_tga As Boolean = False
    Public is_third_person As Boolean = False
    Public is_mblur As Boolean = False
    Public is_sweetFX As Boolean = False
    ''' <summary>
    ''' Index 0 to 6 into the preset files in ss_set_sweetFX; any other value falls back to the
    ''' default preset.
    ''' </summary>
    Public sweetFX_mode As Integer = 0
    ''' <summary>
    ''' 0, 1 or 2, matching the normal, hard and god files chosen in ss_set_godmode.
    ''' </summary>
    Public game_mode As Integer = 0
    ''' <summary>
    ''' 1 to 5, matching the modes of ss_set_fov; ss_load_settings accepts only these digits.
    ''' </summary>
    Public fov_size As Integer = 3
    ''' <summary>
    ''' Kept as text because it is appended unchanged to "-smap" and written back as its own
    ''' settings line.
    ''' </summary>
    Public smap_size As String = "3072"

#End Region
#Region "Commands"
    ''' <summary>
    ''' Each cmd_var function returns a string of flags, each flag led by a space, so the caller can
    ''' join the four results directly; with no declared return type they return Object. Example:
    ''' is_log False and is_intro False give " -nolog -nointro".
    ''' </summary>
    Function cmd_var1()
        Dim cmd_var As String

        If is_log = False Then
            cmd_var = " -nolog"
        Else
            cmd_var = ""
        End If

        If is_intro = False Then
            cmd_var += " -nointro"
        End If

        Return cmd_var
    End Function
    ''' <summary>
    ''' Example: is_tga True and is_prefetch False give " -ss_tga -noprefetch"; with the defaults
    ''' the result is " -noprefetch".
    ''' </summary>
    Function cmd_var2()
        Dim cmd_var As String

        If is_tga = True Then
            cmd_var = " -ss_tga"
        Else
            cmd_var = ""
        End If

        If is_prefetch = False Then
            cmd_var += " -noprefetch"
        End If

        Return cmd_var
    End Function
    Function cmd_var3()
        Dim cmd_var As String

        If is_third_person = True Then
            cmd_var = " -ss_psp"
        Else
            cmd_var = ""
        End If

        If is_dsound = True Then
            cmd_var += " -dsound"
        End If

        Return cmd_var
    End Function
    Function cmd_var4()
        Dim cmd_var As String

        ' "=" binds tighter than And here, so both is_usingdx11 and is_mblur must be True; motion
        ' blur is dropped when not using DX11.
        If is_usingdx11 And is_mblur = True Then
            cmd_var = " -mblur"
        Else
            cmd_var = ""
        End If

        ' The size text is glued to the flag with no space, e.g. smap_size "3072" gives "
        ' -smap3072".
        If is_smap = True Then
            cmd_var += " -smap" & smap_size
        End If

        Return cmd_var
    End Function
#End Region
#Region "Setup"
    ''' <summary>
    ''' Builds the gamedata folder tree that ss_set_shaders and ss_set_godmode copy into; each level
    ''' is checked in parent-to-child order, so a partial tree is completed.
    ''' </summary>
    Sub ss_set_permissions()
        If My.Computer.FileSystem.DirectoryExists("gamedata") = False Then
            My.Computer.FileSystem.CreateDirectory("gamedata")
        End If
        If My.Computer.FileSystem.DirectoryExists("gamedata//config") = False Then
            My.Computer.FileSystem.CreateDirectory("gamedata//config")
        End If
        If My.Computer.FileSystem.DirectoryExists("gamedata//config//creatures") = False Then
            My.Computer.FileSystem.CreateDirectory("gamedata//config//creatures")
        End If
        If My.Computer.FileSystem.DirectoryExists("gamedata//shaders") = False Then
            My.Computer.FileSystem.CreateDirectory("gamedata//shaders")
        End If
        If My.Computer.FileSystem.DirectoryExists("gamedata//shaders//r2") = False Then
            My.Computer.FileSystem.CreateDirectory("gamedata//shaders//r2")
        End If
        If My.Computer.FileSystem.DirectoryExists("gamedata//shaders//r2//shared") = False Then
            My.Computer.FileSystem.CreateDirectory("gamedata//shaders//r2//shared")
        End If
        Dim currentdir As String = Path.GetFullPath(My.Application.Info.DirectoryPath)
        launcher_path = Path.GetFullPath("tb3d")
        ' Read and write access to the application folder are demanded together; a denied demand
        ' is reported as a message and setup carries on.
        Dim fPermission As New FileIOPermission(FileIOPermissionAccess.Read, currentdir)
        fPermission.AddPathList(FileIOPermissionAccess.Write, currentdir)
        Try
            fPermission.Demand()
        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
    Sub ss_switch_mode()
        ss_set_shaders()
        ss_update_status()
    End Sub
    ''' <summary>
    ''' Overwrites three shader files with either the dx11 or the dx9 variant; the dx11 variant is
    ''' chosen when is_usingdx11 or is_sweetFX is set.
    ''' </summary>
    Sub ss_set_shaders()
        Try
            Dim targetfile As String = Path.GetFullPath("gamedata//shaders//r2//shared//common.h")
            Dim sourcefile As String

            If is_usingdx11 = True Or is_sweetFX = True Then
                sourcefile = Path.GetFullPath("options//shaders//common_dx11.h")
            Else
                sourcefile = Path.GetFullPath("options//shaders//common_dx9.h")
            End If
            File.Copy(sourcefile, targetfile, True)
            ' The copies are nested, so a failure in an outer copy is reported once and the later
            ' copies are skipped, leaving the earlier files already replaced.
            Try
                targetfile = Path.GetFullPath("gamedata//shaders//r2//common.h")
                If is_usingdx11 = True Or is_sweetFX = True Then
                    sourcefile = Path.GetFullPath("options//shaders//m_common_dx11.h")
                Else
                    sourcefile = Path.GetFullPath("options//shaders//m_common_dx9.h")
                End If
                File.Copy(sourcefile, targetfile, True)
                Try
                    targetfile = Path.GetFullPath("gamedata//shaders//r2//particle_alphaonly.ps")
                    If is_usingdx11 = True Or is_sweetFX = True Then
                        sourcefile = Path.GetFullPath("options//shaders//particle_alphaonly_dx11.ps")
                    Else
                        sourcefile = Path.GetFullPath("options//shaders//particle_alphaonly_dx9.ps")
                    End If
                    File.Copy(sourcefile, targetfile, True)
                Catch ex As Exception
                    ss_error_msg(ex.Message)
                End Try
            Catch ex As Exception
                ss_error_msg(ex.Message)
            End Try
        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves exactly one marker file in tb3d whose name records the current mode; its contents are
    ''' a fixed line.
    ''' </summary>
    Sub ss_write_network()
        Try
            If My.Computer.FileSystem.DirectoryExists("tb3d") = False Then
                My.Computer.FileSystem.CreateDirectory("tb3d")
            End If
            ' Old markers are removed first, so switching modes never leaves two marker files side
            ' by side.
            remove_last_packet()
            Dim modefile As String
            ' is_usingdx11 takes priority over is_sweetFX here, unlike ss_set_shaders, which
            ' treats them the same.
            If is_usingdx11 = True Then
                modefile = "tb3d//tb3d_launcher_dx11.txt"
            Else
                If is_sweetFX = True Then
                    modefile = "tb3d//tb3d_launcher_swFX.txt"
                Else
                    modefile = "tb3d//tb3d_launcher_dx09.txt"
                End If
            End If
            Dim wPacket As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(modefile, False)
            wPacket.WriteLine("D3D Mode Command")
            wPacket.Close()
        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
    Sub remove_last_packet()
        Try
            If My.Computer.FileSystem.FileExists("tb3d//tb3d_launcher_dx09.txt") Then
                My.Computer.FileSystem.DeleteFile("tb3d//tb3d_launcher_dx09.txt")
            End If
            If My.Computer.FileSystem.FileExists("tb3d//tb3d_launcher_dx11.txt") Then
                My.Computer.FileSystem.DeleteFile("tb3d//tb3d_launcher_dx11.txt")
            End If
            If My.Computer.FileSystem.FileExists("tb3d//tb3d_launcher_swFX.txt") Then
                My.Computer.FileSystem.DeleteFile("tb3d//tb3d_launcher_swFX.txt")
            End If
        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads one value per line in the same order ss_save_settings writes them. If the file is
    ''' shorter, ReadLine returns Nothing, which VB compares equal to "": missing Boolean lines
    ''' become False, while smap_size, fov_size, game_mode and sweetFX_mode keep their current
    ''' values.
    ''' </summary>
    Sub ss_load_settings()
        Dim settingsfile As String = Path.GetFullPath("stalkersoup.dat")
        Dim rOptions As StreamReader
        Dim line As String

        If My.Computer.FileSystem.FileExists(settingsfile) = True Then
            rOptions = My.Computer.FileSystem.OpenTextFileReader(settingsfile)
            Try
                line = rOptions.ReadLine()
                ' An empty line leaves the previous shadow map size in place rather than clearing
                ' it.
                If line <> "" Then
                    smap_size = line
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_intro = True
                Else
                    is_intro = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_prefetch = True
                Else
                    is_prefetch = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_dsound = True
                Else
                    is_dsound = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_clean = True
                Else
                    is_clean = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_smap = True
                Else
                    is_smap = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_usingdx11 = True
                Else
                    is_usingdx11 = False
                End If
                line = rOptions.ReadLine()
                ' Digits outside 1 to 5, or any other text, leave fov_size unchanged.
                If line <> "" Then
                    If line = "1" Then
                        fov_size = 1
                    ElseIf line = "2" Then
                        fov_size = 2
                    ElseIf line = "3" Then
                        fov_size = 3
                    ElseIf line = "4" Then
                        fov_size = 4
                    ElseIf line = "5" Then
                        fov_size = 5
                    End If
                End If
                line = rOptions.ReadLine()
                If line <> "" Then
                    If line = "0" Then
                        game_mode = 0
                    ElseIf line = "1" Then
                        game_mode = 1
                    ElseIf line = "2" Then
                        game_mode = 2
                    End If
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_log = True
                Else
                    is_log = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_tga = True
                Else
                    is_tga = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_third_person = True
                Else
                    is_third_person = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_mblur = True
                Else
                    is_mblur = False
                End If
                line = rOptions.ReadLine()
                If line = "True" Then
                    is_sweetFX = True
                Else
                    is_sweetFX = False
                End If
                line = rOptions.ReadLine()
                ' Only "0" to "6" are accepted; anything else keeps the current sweetFX_mode.
                If line <> "" Then
                    If line = "0" Then
                        sweetFX_mode = 0
                    ElseIf line = "1" Then
                        sweetFX_mode = 1
                    ElseIf line = "2" Then
                        sweetFX_mode = 2
                    ElseIf line = "3" Then
                        sweetFX_mode = 3
                    ElseIf line = "4" Then
                        sweetFX_mode = 4
                    ElseIf line = "5" Then
                        sweetFX_mode = 5
                    ElseIf line = "6" Then
                        sweetFX_mode = 6
                    End If
                End If
            Catch ex As Exception
                ss_error_msg(ex.Message)
            End Try
            rOptions.Close()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the whole file on each call. Booleans are written as "True" or "False" and integers
    ''' as digits, exactly the forms ss_load_settings compares against.
    ''' </summary>
    Sub ss_save_settings()
        Dim settingsfile As String = Path.GetFullPath("stalkersoup.dat")
        Try
            Dim wOptions As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(settingsfile, False)

            wOptions.WriteLine(smap_size)
            wOptions.WriteLine(is_intro)
            wOptions.WriteLine(is_prefetch)
            wOptions.WriteLine(is_dsound)
            wOptions.WriteLine(is_clean)
            wOptions.WriteLine(is_smap)
            wOptions.WriteLine(is_usingdx11)
            wOptions.WriteLine(fov_size)
            wOptions.WriteLine(game_mode)
            wOptions.WriteLine(is_log)
            wOptions.WriteLine(is_tga)
            wOptions.WriteLine(is_third_person)
            wOptions.WriteLine(is_mblur)
            wOptions.WriteLine(is_sweetFX)
            wOptions.WriteLine(sweetFX_mode)
            wOptions.Flush()
            wOptions.Close()

        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' is_usingdx11 is checked before is_sweetFX, so with both set the DX11 wording is shown.
    ''' </summary>
    Sub ss_update_status()
        If is_dx11installed = True Then
            If is_usingdx11 = True Then
                ss_status_text("DX11 Installed and being used.")
            Else
                If is_sweetFX = True Then
                    ss_status_text("DX11 Installed and SweetFX being used.")
                Else
                    ss_status_text("DX11 Installed but not being used.")
                End If
            End If
        Else
            ss_status_text("DX11 not installed.")
        End If
    End Sub
#End Region
#Region "Errors"
    ''' <summary>
    ''' Uses the main form's title as the caption, so ssmain must exist before any error is
    ''' reported.
    ''' </summary>
    Sub ss_error_msg(msg As String)
        MessageBox.Show(msg, ssmain.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Codes 0 to 4 have fixed texts; any other number is shown as "Operation Failed: " plus the
    ''' number, e.g. ss_error(7) shows "Operation Failed: 7".
    ''' </summary>
    Sub ss_error(num As Integer)
        Dim msg As String
        If num = 0 Then
            msg = "Engine not found, please insure this application is in your STALKERSOUP folder."
        ElseIf num = 1 Then
            msg = "Failed to switch to DX9"
        ElseIf num = 2 Then
            msg = "Failed to switch to DX11"
        ElseIf num = 3 Then
            msg = "Failed to launch Updater"
        ElseIf num = 4 Then
            msg = "Failed to switch to SweetFX"
        Else
            msg = "Operation Failed: " & num
        End If
        ss_error_msg(msg)
    End Sub
    ''' <summary>
    ''' Deletes only files directly in _appdata_/logs, never subfolders, and only when is_clean is
    ''' set. A failed delete is reported and the loop moves on to the next file.
    ''' </summary>
    Sub ss_clean_logs()
        If is_clean = True Then
            Dim cleanup As String = Path.GetFullPath("_appdata_//logs")
            If My.Computer.FileSystem.DirectoryExists(cleanup) = True Then
                ' DeleteFile takes four arguments: Mono's three-argument form deletes nothing and throws.
                For Each stFile As String In My.Computer.FileSystem.GetFiles(cleanup, FileIO.SearchOption.SearchTopLevelOnly, "*.mdmp.log")
                    Try
                        My.Computer.FileSystem.DeleteFile(stFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                    Catch ex As Exception
                        ss_error_msg(ex.Message)
                    End Try
                Next
                For Each stFile As String In My.Computer.FileSystem.GetFiles(cleanup, FileIO.SearchOption.SearchTopLevelOnly, "*.mdmp")
                    Try
                        My.Computer.FileSystem.DeleteFile(stFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                    Catch ex As Exception
                        ss_error_msg(ex.Message)
                    End Try
                Next
            End If
        End If
    End Sub
#End Region
#Region "TB3D"
    Function ss_connect_link() As Boolean
        Return False
    End Function

    Sub ss_break_link()
    End Sub
#End Region
#Region "Visuals"
    ''' <summary>
    ''' Maps mode to a value passed to patch2.exe and the label shown on success; any mode other
    ''' than 2 to 5 takes the 67.50 branch. Example: mode 3 runs "xrgame_ss.dll $0053C59A $A6" and
    ''' shows "FOV Set to 83".
    ''' </summary>
    Sub ss_set_fov(mode As Integer)
        Dim fovvalue As String
        Dim fovsize As String
        If mode = 5 Then
            fovvalue = "$B4"
            fovsize = "90"
        ElseIf mode = 4 Then
            fovvalue = "$AA"
            fovsize = "85"
        ElseIf mode = 3 Then
            fovvalue = "$A6"
            fovsize = "83"
        ElseIf mode = 2 Then
            fovvalue = "$96"
            fovsize = "75"
        Else
            fovvalue = "$87"
            fovsize = "67.50"
        End If
        ' The folder follows the same priority as ss_write_network: is_usingdx11 first, then
        ' is_sweetFX.
        Dim gameDir As String
        If is_usingdx11 = True Then
            gameDir = "bin_DX11"
        ElseIf is_sweetFX = True Then
            gameDir = "bin_DX11_SweetFX"
        Else
            gameDir = "bin"
        End If
        Try
            ' Changing the current directory makes the following relative paths resolve inside the
            ' chosen game folder; a missing folder throws and is reported.
            My.Computer.FileSystem.CurrentDirectory = gameDir
            Dim xrgame_ss As String = Path.GetFullPath("xrgame_ss.dll")
            Dim xrgame As String = Path.GetFullPath("xrgame.dll")
            Dim setFOV As String = Path.GetFullPath("patch2.exe")
            If My.Computer.FileSystem.FileExists(setFOV) = True Then
                Dim si As New ProcessStartInfo(setFOV)
                si.Arguments = "xrgame_ss.dll $0053C59A " + fovvalue
                si.RedirectStandardOutput = True
                si.WindowStyle = ProcessWindowStyle.Hidden
                si.UseShellExecute = False
                Dim proc As Process = Process.Start(si)
                Dim result As StreamReader = proc.StandardOutput
                ' The output is read to its end in the background, so a patcher that writes more
                ' than the pipe holds is not blocked; the reader is closed once it is read.
                result.ReadToEndAsync().ContinueWith(Sub(read) result.Dispose())
                ' Waits at most two seconds; if the patcher is still running, the DLL is not
                ' copied and fov_size and the status label stay as they were.
                proc.WaitForExit(2000)
                If proc.HasExited Then
                    ss_status_text("FOV Set to " & fovsize)
                    ' The patched copy overwrites xrgame.dll only after the patcher has exited.
                    My.Computer.FileSystem.CopyFile(xrgame_ss, xrgame, True)
                    fov_size = mode
                End If
                proc.Dispose()
            Else
                ss_error(0)
            End If
            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath
        Catch ex As Exception
            ss_error_msg(ex.Message)
        Finally
            ' Restoring the directory in Finally keeps later relative paths such as gamedata and
            ' options pointing at the application folder even after a failure.
            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath
        End Try
    End Sub
    ''' <summary>
    ''' Writes straight to the main form's status label; callers are expected to run on the form's
    ''' thread.
    ''' </summary>
    Sub ss_status_text(sts As String)
        ssmain.ToolStripStatusLabel1.Text = sts
    End Sub
    ''' <summary>
    ''' Copies an actor file and an inventory file for the chosen mode; mode 1 is hard, 2 is god,
    ''' and any other value is normal. Example: mode 2 copies god_mode.ltx to actor.ltx and
    ''' god_inv.ltx to inventory_sect.ltx.
    ''' </summary>
    Sub ss_set_godmode(mode As Integer)
        Dim actorfile As String
        If mode = 1 Then
            actorfile = "hard_mode.ltx"
        ElseIf mode = 2 Then
            actorfile = "god_mode.ltx"
        Else
            actorfile = "nml_mode.ltx"
        End If
        Try
            Dim targetfile As String = Path.GetFullPath("gamedata//config//creatures//actor.ltx")
            Dim sourcefile As String = Path.GetFullPath("options//game_mode//" + actorfile)
            File.Copy(sourcefile, targetfile, True)
            If mode = 1 Then
                actorfile = "hard_inv.ltx"
            ElseIf mode = 2 Then
                actorfile = "god_inv.ltx"
            Else
                actorfile = "nml_inv.ltx"
            End If
            ' game_mode is only updated when both copies succeed; if the second fails, actor.ltx
            ' is already replaced but the stored mode stays the same.
            Try
                targetfile = Path.GetFullPath("gamedata//config//inventory_sect.ltx")
                sourcefile = Path.GetFullPath("options//game_mode//" + actorfile)
                File.Copy(sourcefile, targetfile, True)
                ss_status_text("Player mode changed.")
                game_mode = mode
            Catch ex As Exception
                ss_error_msg(ex.Message)
            End Try
        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses a preset file by sweetFX_mode and copies it over the single preset file the game
    ''' folder reads; 0 and any out-of-range value use the default preset.
    ''' </summary>
    Sub ss_set_sweetFX()
        Dim smode As String
        If sweetFX_mode = 1 Then
            smode = "preset_fastMSAA.txt"
        ElseIf sweetFX_mode = 2 Then
            smode = "preset_colorMSAA.txt"
        ElseIf sweetFX_mode = 3 Then
            smode = "preset_vibrantMSAA.txt"
        ElseIf sweetFX_mode = 4 Then
            smode = "preset_lumaMSAA.txt"
        ElseIf sweetFX_mode = 5 Then
            smode = "preset_vibrantlumaMSAA.txt"
        ElseIf sweetFX_mode = 6 Then
            smode = "preset_customMSAA.txt"
        Else
            smode = "preset_defaultMSAA.txt"
        End If
        Try
            Dim targetfile As String = Path.GetFullPath("bin_DX11_SweetFX//SweetFX_preset.txt")
            Dim sourcefile As String = Path.GetFullPath("options//shaders//" + smode)
            File.Copy(sourcefile, targetfile, True)
        Catch ex As Exception
            ss_error_msg(ex.Message)
        End Try
    End Sub
#End Region

End Module
