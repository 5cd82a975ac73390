'====================================================================================================
'STALKERSOUP MAIN CLIENT CODE
'====================================================================================================

''' <summary>
''' Main launcher window. Settings live in ss_tools; this form mirrors them into menu check marks
''' and writes the user's choices back.
''' </summary>
Public Class ssmain

    ''' <summary>
    ''' Order matters: folder checks first, then permissions and settings load, then menu checks,
    ''' then game mode and status.
    ''' </summary>
    Private Sub ssmain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CenterToScreen()

        ' Paths are relative to the current working directory. DX11 counts as installed only when
        ' the compiler DLL is in bin_DX11. Otherwise all DX11 and SweetFX flags are forced off.
        If My.Computer.FileSystem.FileExists("bin_DX11//D3DCompiler_43.dll") Then
            ss_tools.is_dx11installed = True
            DX11ToolStripMenuItem.Enabled = True
            ' SweetFX is only looked for inside a DX11 install, so without bin_DX11 its item stays
            ' disabled even if its own folder exists.
            If My.Computer.FileSystem.FileExists("bin_DX11_SweetFX//D3DCompiler_43.dll") Then
                SWEETFXDX11ToolStripMenuItem.Enabled = True
            Else
                SWEETFXDX11ToolStripMenuItem.Enabled = False
                ss_tools.is_sweetFX = False
            End If
        Else
            ss_tools.is_dx11installed = False
            DX11ToolStripMenuItem.Enabled = False
            SWEETFXDX11ToolStripMenuItem.Enabled = False
            ss_tools.is_usingdx11 = False
            ss_tools.is_sweetFX = False
        End If

        ss_tools.ss_set_permissions()
        ss_tools.ss_load_settings()

        'Apply menu checks
        IntroToolStripMenuItem.Checked = ss_tools.is_intro
        PrefetchToolStripMenuItem.Checked = ss_tools.is_prefetch
        NoDSOUNDToolStripMenuItem.Checked = ss_tools.is_dsound
        CleanLogsToolStripMenuItem.Checked = ss_tools.is_clean
        SMAPToolStripMenuItem.Checked = ss_tools.is_smap
        ' Compared as strings. Any other value, including an empty one, checks 1536 in the menu.
        If ss_tools.smap_size = "2048" Then
            ToolStripMenuItem2048.Checked = True
        ElseIf ss_tools.smap_size = "2560" Then
            ToolStripMenuItem2560.Checked = True
        ElseIf ss_tools.smap_size = "3072" Then
            ToolStripMenuItem3072.Checked = True
        ElseIf ss_tools.smap_size = "4096" Then
            ToolStripMenuItem4096.Checked = True
        Else
            ToolStripMenuItem1536.Checked = True ' default
        End If

        ' Repeats the availability rules after ss_load_settings, because the load can set
        ' is_usingdx11 or is_sweetFX again after the file checks above cleared them.
        If ss_tools.is_dx11installed Then
            ' DX11 wins when both flags are set. The launch handler picks its folder in the same
            ' order.
            If ss_tools.is_usingdx11 Then
                DX11ToolStripMenuItem.Checked = True
                SWEETFXDX11ToolStripMenuItem.Checked = False
                DX9ToolStripMenuItem.Checked = False
            Else
                ' The Enabled state set above stands for the presence of bin_DX11_SweetFX. Without
                ' that folder, a saved SweetFX choice falls back to DX9 and is cleared, so launch
                ' uses "bin".
                If (ss_tools.is_sweetFX And SWEETFXDX11ToolStripMenuItem.Enabled) Then
                    DX11ToolStripMenuItem.Checked = False
                    SWEETFXDX11ToolStripMenuItem.Checked = True
                    DX9ToolStripMenuItem.Checked = False
                Else
                    DX11ToolStripMenuItem.Checked = False
                    SWEETFXDX11ToolStripMenuItem.Checked = False
                    DX9ToolStripMenuItem.Checked = True
                    ss_tools.is_sweetFX = False
                End If
            End If
        Else
            ss_tools.is_usingdx11 = False
            ss_tools.is_sweetFX = False
            DX9ToolStripMenuItem.Checked = True
            DX11ToolStripMenuItem.Checked = False
            SWEETFXDX11ToolStripMenuItem.Checked = False
        End If

        ' 1 is hardcore and 2 is the INVINCIBLE item. Any other value checks NORMAL, but the raw
        ' value is still passed to ss_set_godmode below.
        If ss_tools.game_mode = 1 Then
            HARDCOREToolStripMenuItem.Checked = True
        ElseIf ss_tools.game_mode = 2 Then
            GODToolStripMenuItem.Checked = True
        Else
            NORMALToolStripMenuItem.Checked = True
        End If

        NoLogOutputToolStripMenuItem.Checked = ss_tools.is_log
        TGAScreenCapturesToolStripMenuItem.Checked = ss_tools.is_tga
        ThirdPersonViewToolStripMenuItem.Checked = ss_tools.is_third_person
        GlobalMotionBlurToolStripMenuItem.Checked = ss_tools.is_mblur

        ' Modes 1 to 6 follow the SweetFX menu order after Default. Any other value checks
        ' Default.
        If ss_tools.sweetFX_mode = 1 Then
            FastMSAAToolStripMenuItem.Checked = True
        ElseIf ss_tools.sweetFX_mode = 2 Then
            ColorMSAAToolStripMenuItem.Checked = True
        ElseIf ss_tools.sweetFX_mode = 3 Then
            VibrantMSAAToolStripMenuItem.Checked = True
        ElseIf ss_tools.sweetFX_mode = 4 Then
            LumaMSAAToolStripMenuItem.Checked = True
        ElseIf ss_tools.sweetFX_mode = 5 Then
            VibrantLumaMSAAToolStripMenuItem.Checked = True
        ElseIf ss_tools.sweetFX_mode = 6 Then
            CustomMSAAToolStripMenuItem.Checked = True
        Else
            DefaultToolStripMenuItem.Checked = True ' default
        End If

        'Apply settings for game mode
        ss_tools.ss_set_godmode(ss_tools.game_mode)
        ss_tools.ss_update_status()

    End Sub

    ''' <summary>
    ''' Wired to the top-level LAUNCH item (FileToolStripMenuItem).
    ''' </summary>
    Private Sub LaunchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FileToolStripMenuItem.Click
        Dim ss_path As String ' new root relative path

        ' The folder is chosen in this order: DX11, then SweetFX, then plain "bin" for DX9.
        If ss_tools.is_usingdx11 Then
            ss_path = "bin_DX11"
        ElseIf ss_tools.is_sweetFX Then
            ss_path = "bin_DX11_SweetFX"
            ' The SweetFX preset is applied only when launching from the SweetFX folder.
            ss_tools.ss_set_sweetFX()
        Else
            ss_path = "bin"
        End If

        'Parse shader settings
        ss_tools.ss_set_shaders()

        ' Called before the directory change, so any relative paths here resolve against the
        ' current working directory, not the bin folder.
        ss_tools.ss_write_network()

        Try
            ' The relative "XR_3DA.exe" below resolves inside the chosen folder. With
            ' UseShellExecute off and no WorkingDirectory set, the game inherits this folder as
            ' its working directory.
            My.Computer.FileSystem.CurrentDirectory = ss_path

            If My.Computer.FileSystem.FileExists("XR_3DA.exe") Then
                ' The full path, because Mono looks for a bare file name on PATH, not in this folder.
                Dim startInfo As New System.Diagnostics.ProcessStartInfo(System.IO.Path.GetFullPath("XR_3DA.exe"))
                ' The four parts are joined with no separator, so each cmd_var must bring its own
                ' spacing.
                startInfo.Arguments = ss_tools.cmd_var1() + ss_tools.cmd_var2() + ss_tools.cmd_var3() + ss_tools.cmd_var4()
                startInfo.WindowStyle = ProcessWindowStyle.Hidden
                startInfo.UseShellExecute = False
                ' Start returns at once. The launcher neither waits for the game nor keeps the
                ' process handle.
                System.Diagnostics.Process.Start(startInfo)
            Else
                ' Code 0 reports that XR_3DA.exe is missing from the chosen folder.
                ss_tools.ss_error(0)
            End If

            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath

        Catch ex As Exception
            ss_tools.ss_error_msg(ex.Message)
        Finally
            ' Runs on success and on failure. If the bin folder is missing, the directory change
            ' throws, and this still leaves the launcher in its own folder.
            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath
        End Try

    End Sub

    ''' <summary>
    ''' Together, the mode handlers keep is_usingdx11 and is_sweetFX from both being true.
    ''' </summary>
    Private Sub DX9ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DX9ToolStripMenuItem.Click

        ss_tools.is_usingdx11 = False
        ss_tools.is_sweetFX = False

        DX9ToolStripMenuItem.Checked = True
        DX11ToolStripMenuItem.Checked = False
        SWEETFXDX11ToolStripMenuItem.Checked = False

        ss_tools.ss_update_status()
    End Sub

    Private Sub DX11ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DX11ToolStripMenuItem.Click

        ss_tools.is_usingdx11 = True
        ss_tools.is_sweetFX = False

        DX9ToolStripMenuItem.Checked = False
        DX11ToolStripMenuItem.Checked = True
        SWEETFXDX11ToolStripMenuItem.Checked = False

        ss_tools.ss_update_status()
    End Sub

    Private Sub AvailToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AvailableToolStripMenuItem.Click
        'Set available (intro LiveLink via join etc)
        ss_tools.is_available = AvailableToolStripMenuItem.Checked

    End Sub

    Private Sub ConnectToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        If ConnectToolStripMenuItem.Checked Then
            ' is_connected takes the result of ss_connect_link, not the check mark.
            ss_tools.is_connected = ss_tools.ss_connect_link()
        Else
            ss_tools.ss_break_link()
            ss_tools.is_connected = False
        End If

    End Sub

    Private Sub DLCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadableContentToolStripMenuItem.Click

    End Sub

    Private Sub PluginsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlugInsToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' CheckOnClick flips Checked before Click is raised, so the flag receives the new state. The
    ''' other toggle handlers rely on the same behaviour.
    ''' </summary>
    Private Sub LOintroToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IntroToolStripMenuItem.Click
        ss_tools.is_intro = IntroToolStripMenuItem.Checked
    End Sub

    Private Sub LOnodToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NoDSOUNDToolStripMenuItem.Click
        ss_tools.is_dsound = NoDSOUNDToolStripMenuItem.Checked

    End Sub

    Private Sub PrefetchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrefetchToolStripMenuItem.Click
        ss_tools.is_prefetch = PrefetchToolStripMenuItem.Checked

    End Sub

    Private Sub SMAPToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SMAPToolStripMenuItem.Click
        ss_tools.is_smap = SMAPToolStripMenuItem.Checked

    End Sub

    Private Sub GameSettingsToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles GameSettingsToolStripMenuItem1.Click

    End Sub

    Private Sub ShaderSettingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShaderSettingsToolStripMenuItem.Click

    End Sub

    Private Sub AboutThisAppToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutThisAppToolStripMenuItem.Click
        About_SS.Show()

    End Sub

    Private Sub QUITToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles QUITToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CleanLogsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CleanLogsToolStripMenuItem.Click
        ss_tools.is_clean = CleanLogsToolStripMenuItem.Checked

    End Sub

    ''' <summary>
    ''' Runs for every close, including QUIT. Logs are cleaned before settings are saved.
    ''' </summary>
    Private Sub ssmain_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ss_tools.ss_clean_logs()
        ss_tools.ss_save_settings()

    End Sub

    ''' <summary>
    ''' FOV indices 1 to 5 follow the menu order: 67.5, 75, 83, 85 and 90.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ss_tools.ss_set_fov(1)
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem5.Checked = False
        ToolStripMenuItem6.Checked = False
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ss_tools.ss_set_fov(2)
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem5.Checked = False
        ToolStripMenuItem6.Checked = False
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ss_tools.ss_set_fov(3)
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem5.Checked = False
        ToolStripMenuItem6.Checked = False
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ss_tools.ss_set_fov(4)
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem6.Checked = False
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ss_tools.ss_set_fov(5)
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem5.Checked = False
    End Sub

    Private Sub AUTOUPDATERToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AUTOUPDATERToolStripMenuItem.Click

        Try
            ' Resolved against the current working directory, not the executable's folder.
            Dim updatePath As String = System.IO.Path.GetFullPath("updateSS.exe")
            If My.Computer.FileSystem.FileExists(updatePath) Then

                Dim startInfo As New System.Diagnostics.ProcessStartInfo(updatePath)
                startInfo.Arguments = ""
                ' Redirecting output requires UseShellExecute to be False.
                startInfo.RedirectStandardOutput = True
                startInfo.WindowStyle = ProcessWindowStyle.Hidden
                startInfo.UseShellExecute = False

                Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(startInfo)
                Dim sr As System.IO.StreamReader = p.StandardOutput
                ' The output is read to its end in the background, so an updater that writes more
                ' than the pipe holds is not blocked; the reader is closed once it is read.
                sr.ReadToEndAsync().ContinueWith(Sub(read) sr.Dispose())

                ' Blocks the UI thread for at most 2000 ms. An updater still running after that is
                ' left running.
                p.WaitForExit(2000)
                p.Dispose()

            Else
                ' Code 3 reports that updateSS.exe was not found.
                ss_tools.ss_error(3)
            End If

            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath

        Catch ex As Exception
            ss_tools.ss_error_msg(ex.Message)
        Finally
            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath
        End Try
    End Sub

    Private Sub AUTOUpdaterToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AUTOUpdaterToolStripMenuItem1.Click
        About_jammer.Show()
    End Sub

    ''' <summary>
    ''' Game type numbers 0, 1 and 2 must match the values the load step maps back to menu checks.
    ''' </summary>
    Private Sub NORMALToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NORMALToolStripMenuItem.Click
        ss_tools.ss_set_godmode(0)
        NORMALToolStripMenuItem.Checked = True
        HARDCOREToolStripMenuItem.Checked = False
        GODToolStripMenuItem.Checked = False
    End Sub

    Private Sub HARDCOREToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HARDCOREToolStripMenuItem.Click
        ss_tools.ss_set_godmode(1)

        NORMALToolStripMenuItem.Checked = False
        HARDCOREToolStripMenuItem.Checked = True
        GODToolStripMenuItem.Checked = False
    End Sub

    Private Sub GODToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GODToolStripMenuItem.Click
        ss_tools.ss_set_godmode(2)

        NORMALToolStripMenuItem.Checked = False
        HARDCOREToolStripMenuItem.Checked = False
        GODToolStripMenuItem.Checked = True
    End Sub

    Private Sub NoLogOutputToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NoLogOutputToolStripMenuItem.Click
        ss_tools.is_log = NoLogOutputToolStripMenuItem.Checked

    End Sub

    Private Sub TGAScreenCapturesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TGAScreenCapturesToolStripMenuItem.Click
        ss_tools.is_tga = TGAScreenCapturesToolStripMenuItem.Checked
    End Sub

    Private Sub ThirdPersonViewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ThirdPersonViewToolStripMenuItem.Click
        ss_tools.is_third_person = ThirdPersonViewToolStripMenuItem.Checked

    End Sub

    ''' <summary>
    ''' CheckOnClick toggles the clicked size itself, and this handler only clears the other four.
    ''' The size is stored as text.
    ''' </summary>
    Private Sub ToolStripMenuItem1536_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1536.Click
        ss_tools.smap_size = "1536"

        ToolStripMenuItem2048.Checked = False
        ToolStripMenuItem2560.Checked = False
        ToolStripMenuItem3072.Checked = False
        ToolStripMenuItem4096.Checked = False
    End Sub

    Private Sub ToolStripMenuItem2048_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2048.Click
        ss_tools.smap_size = "2048"

        ToolStripMenuItem1536.Checked = False
        ToolStripMenuItem2560.Checked = False
        ToolStripMenuItem3072.Checked = False
        ToolStripMenuItem4096.Checked = False
    End Sub

    Private Sub ToolStripMenuItem2560_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2560.Click
        ss_tools.smap_size = "2560"

        ToolStripMenuItem1536.Checked = False
        ToolStripMenuItem2048.Checked = False
        ToolStripMenuItem3072.Checked = False
        ToolStripMenuItem4096.Checked = False
    End Sub

    Private Sub ToolStripMenuItem3072_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3072.Click
        ss_tools.smap_size = "3072"

        ToolStripMenuItem1536.Checked = False
        ToolStripMenuItem2560.Checked = False
        ToolStripMenuItem2048.Checked = False
        ToolStripMenuItem4096.Checked = False
    End Sub

    Private Sub ToolStripMenuItem4096_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4096.Click
        ss_tools.smap_size = "4096"

        ToolStripMenuItem1536.Checked = False
        ToolStripMenuItem2560.Checked = False
        ToolStripMenuItem3072.Checked = False
        ToolStripMenuItem2048.Checked = False
    End Sub

    Private Sub GlobalMotionBlurToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GlobalMotionBlurToolStripMenuItem.Click
        ss_tools.is_mblur = GlobalMotionBlurToolStripMenuItem.Checked

    End Sub

    ''' <summary>
    ''' Only reachable when the item was enabled at load, which needs both bin_DX11 and
    ''' bin_DX11_SweetFX. A disabled item raises no Click.
    ''' </summary>
    Private Sub SWEETFXDX11ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SWEETFXDX11ToolStripMenuItem.Click

        ss_tools.is_usingdx11 = False
        ss_tools.is_sweetFX = True

        DX9ToolStripMenuItem.Checked = False
        DX11ToolStripMenuItem.Checked = False
        SWEETFXDX11ToolStripMenuItem.Checked = True

        ss_tools.ss_update_status()
    End Sub

    ''' <summary>
    ''' Preset numbers 0 to 6 must match the mapping in the load step. These items have no
    ''' CheckOnClick, so each handler sets every check itself.
    ''' </summary>
    Private Sub DefaultToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DefaultToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 0
        FastMSAAToolStripMenuItem.Checked = False
        DefaultToolStripMenuItem.Checked = True
        ColorMSAAToolStripMenuItem.Checked = False
        VibrantMSAAToolStripMenuItem.Checked = False
        LumaMSAAToolStripMenuItem.Checked = False
        VibrantLumaMSAAToolStripMenuItem.Checked = False
        CustomMSAAToolStripMenuItem.Checked = False

    End Sub

    Private Sub FastMSAAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FastMSAAToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 1
        FastMSAAToolStripMenuItem.Checked = True
        DefaultToolStripMenuItem.Checked = False
        ColorMSAAToolStripMenuItem.Checked = False
        VibrantMSAAToolStripMenuItem.Checked = False
        LumaMSAAToolStripMenuItem.Checked = False
        VibrantLumaMSAAToolStripMenuItem.Checked = False
        CustomMSAAToolStripMenuItem.Checked = False

    End Sub

    Private Sub ColorMSAAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ColorMSAAToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 2
        FastMSAAToolStripMenuItem.Checked = False
        DefaultToolStripMenuItem.Checked = False
        ColorMSAAToolStripMenuItem.Checked = True
        VibrantMSAAToolStripMenuItem.Checked = False
        LumaMSAAToolStripMenuItem.Checked = False
        VibrantLumaMSAAToolStripMenuItem.Checked = False
        CustomMSAAToolStripMenuItem.Checked = False

    End Sub

    Private Sub VibrantMSAAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VibrantMSAAToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 3
        FastMSAAToolStripMenuItem.Checked = False
        DefaultToolStripMenuItem.Checked = False
        ColorMSAAToolStripMenuItem.Checked = False
        VibrantMSAAToolStripMenuItem.Checked = True
        LumaMSAAToolStripMenuItem.Checked = False
        VibrantLumaMSAAToolStripMenuItem.Checked = False
        CustomMSAAToolStripMenuItem.Checked = False

    End Sub

    Private Sub LumaMSAAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LumaMSAAToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 4
        FastMSAAToolStripMenuItem.Checked = False
        DefaultToolStripMenuItem.Checked = False
        ColorMSAAToolStripMenuItem.Checked = False
        VibrantMSAAToolStripMenuItem.Checked = False
        LumaMSAAToolStripMenuItem.Checked = True
        VibrantLumaMSAAToolStripMenuItem.Checked = False
        CustomMSAAToolStripMenuItem.Checked = False

    End Sub

    Private Sub VibrantLumaMSAAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VibrantLumaMSAAToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 5
        FastMSAAToolStripMenuItem.Checked = False
        DefaultToolStripMenuItem.Checked = False
        ColorMSAAToolStripMenuItem.Checked = False
        VibrantMSAAToolStripMenuItem.Checked = False
        LumaMSAAToolStripMenuItem.Checked = False
        VibrantLumaMSAAToolStripMenuItem.Checked = True
        CustomMSAAToolStripMenuItem.Checked = False

    End Sub

    Private Sub CustomMSAAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CustomMSAAToolStripMenuItem.Click
        ss_tools.sweetFX_mode = 6
        FastMSAAToolStripMenuItem.Checked = False
        DefaultToolStripMenuItem.Checked = False
        ColorMSAAToolStripMenuItem.Checked = False
        VibrantMSAAToolStripMenuItem.Checked = False
        LumaMSAAToolStripMenuItem.Checked = False
        VibrantLumaMSAAToolStripMenuItem.Checked = False
        CustomMSAAToolStripMenuItem.Checked = True
    End Sub
End Class
