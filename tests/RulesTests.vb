''' <summary>The rules under the main window's tasks: the launch switches, the settings file and the error messages.</summary>
Public Class RulesTests
    Inherits Game

    <Fact>
    Public Sub EachSwitchFollowsItsOwnFlag()
        ' The ss_tools flags are shared module state and are set here directly. Tests run one at a
        ' time because parallelization is disabled, so no other test changes them meanwhile.
        ss_tools.is_log = True
        ss_tools.is_intro = True
        ss_tools.is_tga = False
        ss_tools.is_prefetch = False
        ss_tools.is_third_person = True
        ss_tools.is_dsound = True
        ss_tools.is_usingdx11 = False
        ss_tools.is_mblur = True
        ss_tools.is_smap = False
        ' cmd_var1 adds -nolog when is_log is False and -nointro when is_intro is False, so with
        ' both True it returns an empty string.
        Assert.Equal("", ss_tools.cmd_var1())
        Assert.Equal(" -noprefetch", ss_tools.cmd_var2())
        ' cmd_var3 adds -ss_psp for third person and -dsound for DirectSound, each with a leading
        ' space.
        Assert.Equal(" -ss_psp -dsound", ss_tools.cmd_var3())
        ' is_mblur is True here, but -mblur is left out while is_usingdx11 is False.
        Assert.Equal("", ss_tools.cmd_var4())

        ss_tools.is_log = False
        ss_tools.is_intro = False
        ss_tools.is_tga = True
        ss_tools.is_prefetch = True
        ss_tools.is_third_person = False
        ss_tools.is_dsound = False
        ss_tools.is_usingdx11 = True
        ss_tools.is_smap = True
        ' smap_size is appended as given, so "1536" gives -smap1536.
        ss_tools.smap_size = "1536"
        Assert.Equal(" -nolog -nointro", ss_tools.cmd_var1())
        Assert.Equal(" -ss_tga", ss_tools.cmd_var2())
        Assert.Equal("", ss_tools.cmd_var3())
        Assert.Equal(" -mblur -smap1536", ss_tools.cmd_var4())
    End Sub

    <Fact>
    Public Sub ShortSettingsFileKeepsNumbersAndClearsLaterFlags()
        ss_tools.fov_size = 4
        ss_tools.game_mode = 2
        ss_tools.sweetFX_mode = 5
        ss_tools.is_log = True
        ' With only two lines, those two still set smap_size and is_intro. Missing flag lines read
        ' as False, while the missing fov, game mode and preset numbers keep their earlier values
        ' 4, 2 and 5.
        File.WriteAllLines("stalkersoup.dat", {"2560", "True"})
        ss_tools.ss_load_settings()
        Assert.Equal("2560", ss_tools.smap_size)
        Assert.True(ss_tools.is_intro)
        Assert.False(ss_tools.is_prefetch Or ss_tools.is_log)
        Assert.Equal({4, 2, 5}, {ss_tools.fov_size, ss_tools.game_mode, ss_tools.sweetFX_mode})
    End Sub

    <Fact>
    Public Sub OddSettingsValuesAreIgnoredOrClearFlags()
        ss_tools.smap_size = "3072"
        ss_tools.fov_size = 4
        ss_tools.game_mode = 2
        ss_tools.sweetFX_mode = 5
        ' The empty size keeps "3072". "true" and "yes" are not "True", so they clear is_intro and
        ' is_dsound. The out-of-range numbers 9, 3 and 7 are ignored, leaving 4, 2 and 5.
        File.WriteAllLines("stalkersoup.dat", {"", "true", "True", "yes", "True", "True", "True", "9", "3", "True", "True", "True", "True", "True", "7"})
        ss_tools.ss_load_settings()
        Assert.Equal("3072", ss_tools.smap_size)
        Assert.False(ss_tools.is_intro Or ss_tools.is_dsound)
        Assert.True(ss_tools.is_prefetch And ss_tools.is_usingdx11 And ss_tools.is_sweetFX)
        Assert.Equal({4, 2, 5}, {ss_tools.fov_size, ss_tools.game_mode, ss_tools.sweetFX_mode})
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ErrorsShowTheirCodesMessageUnderTheWindowsCaption()
        ' Codes 1, 2 and 4 each have their own message, while 7 gets "Operation Failed: " followed
        ' by the code. All appear under the STALKERSOUP caption.
        For Each code As Integer In {1, 2, 4, 7}
            ss_tools.ss_error(code)
        Next
        Assert.Equal({"STALKERSOUP: Failed to switch to DX9", "STALKERSOUP: Failed to switch to DX11", "STALKERSOUP: Failed to switch to SweetFX", "STALKERSOUP: Operation Failed: 7"}, Errors)
    End Sub

    <Fact>
    Public Sub MissingProgramsAreReported()
        File.Delete(Path.Combine(Root, "bin", "XR_3DA.exe"))
        File.Delete(Path.Combine(Root, "bin", "patch2.exe"))
        File.Delete(Path.Combine(Root, "updateSS.exe"))
        Dim main As ssmain = Start()
        ' Launch and the FOV item both report the same engine message when bin lacks its programs.
        ' The failed FOV change leaves fov_size at its default of 3.
        Click(main.FileToolStripMenuItem, main.ToolStripMenuItem6, main.AUTOUPDATERToolStripMenuItem)
        Dim engine As String = "STALKERSOUP: Engine not found, please insure this application is in your STALKERSOUP folder."
        Assert.Equal({engine, engine, "STALKERSOUP: Failed to launch Updater"}, Errors)
        Assert.Equal(3, ss_tools.fov_size)
    End Sub

    <Fact>
    Public Sub MissingGameFilesAreReportedAndChangeNothing()
        File.Delete(Path.Combine(Root, "options", "game_mode", "hard_inv.ltx"))
        ' With the SweetFX folder gone while index 13 asks for SweetFX, start falls back to DX9
        ' and disables the SweetFX item.
        Directory.Delete(Path.Combine(Root, "bin_DX11_SweetFX"), True)
        Settings(13) = "True"
        Dim main As ssmain = Start()
        Assert.True(main.DX9ToolStripMenuItem.Checked And Not main.SWEETFXDX11ToolStripMenuItem.Enabled)
        Click(main.HARDCOREToolStripMenuItem)
        ' The missing hard_inv.ltx leaves game_mode at 0. Across start and the click together,
        ' exactly one error box is caught.
        Assert.Equal(0, ss_tools.game_mode)
        Assert.Single(Errors)
    End Sub
End Class
