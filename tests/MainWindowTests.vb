''' <summary>The main window's tasks, each through its menu items.</summary>
Public Class MainWindowTests
    Inherits Game

    <Theory>
    <InlineData(True, "DX11 Installed but not being used.")>
    <InlineData(False, "DX11 not installed.")>
    Public Sub StartLoadsSettingsAndShowsDirectXStatus(dx11 As Boolean, status As String)
        ' Without D3DCompiler_43.dll in bin_DX11, the test expects the DX11 item to be disabled
        ' and the status to read "DX11 not installed." With the file present, DX11 counts as
        ' installed but unused, because the default settings leave both DX11 and SweetFX off.
        If Not dx11 Then File.Delete(Path.Combine(Root, "bin_DX11", "D3DCompiler_43.dll"))
        ' Index 0 holds the shadow map size and index 1 the intro flag, so this start should check
        ' the 2048 item and leave Intro unchecked.
        Settings(0) = "2048"
        Settings(1) = "False"
        Dim main As ssmain = Start()
        Assert.True(Directory.Exists(Path.Combine(Root, "gamedata", "shaders", "r2", "shared")))
        Assert.True(Directory.Exists(Path.Combine(Root, "gamedata", "config", "creatures")))
        Assert.False(main.IntroToolStripMenuItem.Checked)
        Assert.True(main.ToolStripMenuItem2048.Checked)
        Assert.Equal(dx11, main.DX11ToolStripMenuItem.Enabled)
        Assert.Equal(status, main.ToolStripStatusLabel1.Text)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub HelpWindowsOpenAndCloseWithTheirButton()
        Dim main As ssmain = Start()
        Click(main.AboutThisAppToolStripMenuItem)
        Dim about As About_SS = Application.OpenForms.OfType(Of About_SS)().Single()
        ' The label joins the assembly title and its version with one space.
        Assert.Equal("STALKERSOUP 1.0.0.0", about.Label1.Text)
        about.OKButton.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of About_SS)())

        Click(main.AUTOUpdaterToolStripMenuItem1)
        Dim updater As About_jammer = Application.OpenForms.OfType(Of About_jammer)().Single()
        Assert.Contains("updateSS.exe", updater.Label1.Text)
        updater.OKButton.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of About_jammer)())
    End Sub

    <Fact>
    Public Sub LaunchStartsTheEngineOfTheModeWithItsShadersAndSwitches()
        ' Index 9 False adds -nolog and index 10 True adds -ss_tga. Index 12 True adds -mblur, but
        ' only once DX11 is the mode, as the second launch shows.
        Settings(9) = "False"
        Settings(10) = "True"
        Settings(12) = "True"
        Dim main As ssmain = Start()
        Click(main.FileToolStripMenuItem)
        ' Launched waits until the named folder's launch.log ends with a newline, so the folder
        ' shows which mode's engine was started and the line shows its switches.
        Assert.Equal("-nolog -ss_tga", Launched("bin"))
        Assert.Equal(InGame("options/shaders/common_dx9.h"), InGame("gamedata/shaders/r2/shared/common.h"))
        Assert.Equal(InGame("options/shaders/m_common_dx9.h"), InGame("gamedata/shaders/r2/common.h"))
        Assert.Equal(InGame("options/shaders/particle_alphaonly_dx9.ps"), InGame("gamedata/shaders/r2/particle_alphaonly.ps"))
        ' The tb3d folder holds one marker file naming the current mode. Switching modes replaces
        ' that file rather than adding a second one.
        Assert.Equal({"tb3d_launcher_dx09.txt"}, Directory.GetFiles(Path.Combine(Root, "tb3d")).Select(AddressOf Path.GetFileName))

        Click(main.DX11ToolStripMenuItem, main.FileToolStripMenuItem)
        Assert.Equal("-nolog -ss_tga -mblur", Launched("bin_DX11"))
        Assert.Equal(InGame("options/shaders/m_common_dx11.h"), InGame("gamedata/shaders/r2/common.h"))
        Assert.Equal({"tb3d_launcher_dx11.txt"}, Directory.GetFiles(Path.Combine(Root, "tb3d")).Select(AddressOf Path.GetFileName))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ModeItemsSetFlagsChecksAndStatus()
        ' Index 13 makes the program start in SweetFX mode, with its item checked.
        Settings(13) = "True"
        Dim main As ssmain = Start()
        Assert.True(main.SWEETFXDX11ToolStripMenuItem.Checked)
        Click(main.DX11ToolStripMenuItem)
        ' DX11 and SweetFX exclude each other: choosing one clears the other's flag and check
        ' mark, and choosing DX9 clears both.
        Assert.True(ss_tools.is_usingdx11 And Not ss_tools.is_sweetFX)
        Assert.True(main.DX11ToolStripMenuItem.Checked And Not main.SWEETFXDX11ToolStripMenuItem.Checked)
        Assert.Equal("DX11 Installed and being used.", main.ToolStripStatusLabel1.Text)
        Click(main.SWEETFXDX11ToolStripMenuItem)
        Assert.True(ss_tools.is_sweetFX And Not ss_tools.is_usingdx11)
        Assert.True(main.SWEETFXDX11ToolStripMenuItem.Checked And Not main.DX11ToolStripMenuItem.Checked)
        Assert.Equal("DX11 Installed and SweetFX being used.", main.ToolStripStatusLabel1.Text)
        Click(main.DX9ToolStripMenuItem)
        Assert.False(ss_tools.is_sweetFX Or ss_tools.is_usingdx11)
        Assert.True(main.DX9ToolStripMenuItem.Checked And Not main.SWEETFXDX11ToolStripMenuItem.Checked)
        Assert.Equal("DX11 Installed but not being used.", main.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub SmapSizeGoesIntoTheSwitchWithOneCheck()
        ' Index 5 turns the shadow map switch on; with it off, cmd_var4 gives no -smap part.
        Settings(5) = "True"
        Dim main As ssmain = Start()
        Click(main.ToolStripMenuItem4096)
        Assert.Equal(" -smap4096", ss_tools.cmd_var4())
        ' Choosing a size unchecks the rest of the SMAP drop-down, so exactly one size item stays
        ' checked.
        Assert.Equal({main.ToolStripMenuItem4096}, main.SMAPToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(size) size.Checked))
    End Sub

    <Fact>
    Public Sub SweetFXPresetIsCopiedAtLaunch()
        Settings(13) = "True"
        Dim main As ssmain = Start()
        Click(main.LumaMSAAToolStripMenuItem, main.FileToolStripMenuItem)
        ' The defaults leave index 9 True and index 10 False, so the SweetFX engine gets no
        ' switches and its logged line is empty.
        Assert.Equal("", Launched("bin_DX11_SweetFX"))
        Assert.Equal(InGame("options/shaders/preset_lumaMSAA.txt"), InGame("bin_DX11_SweetFX/SweetFX_preset.txt"))
        Assert.True(File.Exists(Path.Combine(Root, "tb3d", "tb3d_launcher_swFX.txt")))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub FieldOfViewPatchesTheModesGameLibraryAndIsKept()
        Dim main As ssmain = Start()
        Dim items As ToolStripItem() = {main.ToolStripMenuItem2, main.ToolStripMenuItem3, main.ToolStripMenuItem4, main.ToolStripMenuItem5, main.ToolStripMenuItem6}
        ' Each item writes its byte at offset &H53C59A of xrgame.dll in the current mode's folder.
        ' For example, the 75 item writes &H96 and shows "FOV Set to 75".
        Dim bytes As Byte() = {&H87, &H96, &HA6, &HAA, &HB4}
        Dim sizes As String() = {"67.50", "75", "83", "85", "90"}
        For index As Integer = 0 To 4
            Click(items(index))
            Assert.Equal(bytes(index), File.ReadAllBytes(Path.Combine(Root, "bin", "xrgame.dll"))(&H53C59A))
            Assert.Equal("FOV Set to " & sizes(index), main.ToolStripStatusLabel1.Text)
        Next
        ' A patcher that writes more than its output pipe holds is started once and ends within the wait.
        Script("bin/patch2.exe", "echo ran >> patch.log; head -c 100000 /dev/zero")
        ' The script writes 100000 bytes to standard output, more than a pipe buffers. The status
        ' still updates and patch.log holds a single "ran", so the patcher was started once and
        ' was not left blocked.
        Click(main.ToolStripMenuItem3)
        Assert.Equal("FOV Set to 75", main.ToolStripStatusLabel1.Text)
        Assert.Equal({"ran"}, File.ReadAllLines(Path.Combine(Root, "bin", "patch.log")))
        ' After the switch to DX11, the same item patches bin_DX11's xrgame.dll instead of the one
        ' in bin.
        Click(main.DX11ToolStripMenuItem, main.ToolStripMenuItem3)
        Assert.Equal(&H96, File.ReadAllBytes(Path.Combine(Root, "bin_DX11", "xrgame.dll"))(&H53C59A))
        Assert.Empty(Errors)

        Click(main.QUITToolStripMenuItem)
        ' Index 7 keeps the field of view number. The last item chosen, ToolStripMenuItem3, is
        ' saved as 2.
        Assert.Equal("2", File.ReadAllLines(Path.Combine(Root, "stalkersoup.dat"))(7))
        ' Overwriting fov_size first shows that the 2 seen afterwards was read from the file when
        ' the window started.
        ss_tools.fov_size = 3
        Start(keepSettings:=True)
        Assert.Equal(2, ss_tools.fov_size)
    End Sub

    <Fact>
    Public Sub GameTypeCopiesItsFiles()
        Dim main As ssmain = Start()
        ' Each mode copies options/game_mode/<name>_mode.ltx over actor.ltx and <name>_inv.ltx
        ' over inventory_sect.ltx, sets the same status text and checks its own item.
        For Each choice In {(main.HARDCOREToolStripMenuItem, "hard"), (main.GODToolStripMenuItem, "god"), (main.NORMALToolStripMenuItem, "nml")}
            Click(choice.Item1)
            Assert.Equal(InGame("options/game_mode/" & choice.Item2 & "_mode.ltx"), InGame("gamedata/config/creatures/actor.ltx"))
            Assert.Equal(InGame("options/game_mode/" & choice.Item2 & "_inv.ltx"), InGame("gamedata/config/inventory_sect.ltx"))
            Assert.Equal("Player mode changed.", main.ToolStripStatusLabel1.Text)
            Assert.True(choice.Item1.Checked)
        Next
    End Sub

    <Fact>
    Public Sub AutoUpdaterRunsUpdateSS()
        ' The engine stand-in in the updater's place leaves a launch.log where it ran.
        File.Copy(Path.Combine(Root, "bin", "XR_3DA.exe"), Path.Combine(Root, "updateSS.exe"), True)
        Dim main As ssmain = Start()
        Click(main.AUTOUPDATERToolStripMenuItem)
        ' With the engine program copied in as updateSS.exe, an empty line in the root's
        ' launch.log shows that the updater ran from the game root with no arguments.
        Assert.Equal("", Launched("."))
        Assert.Empty(Errors)

        ' An updater that writes more than its output pipe holds still gets to its end.
        File.Delete(Path.Combine(Root, "launch.log"))
        ' launch.log is written only after 100000 bytes of output, so seeing "updated" proves that
        ' the full output pipe did not stall the updater.
        Script("updateSS.exe", "head -c 100000 /dev/zero; echo updated > launch.log")
        Click(main.AUTOUPDATERToolStripMenuItem)
        Assert.Equal("updated", Launched("."))
    End Sub

    <Fact>
    Public Sub QuitSavesSettingsThatTheNextStartReads()
        Dim main As ssmain = Start()
        Click(main.IntroToolStripMenuItem, main.TGAScreenCapturesToolStripMenuItem, main.ToolStripMenuItem2560, main.HARDCOREToolStripMenuItem, main.CustomMSAAToolStripMenuItem, main.QUITToolStripMenuItem)
        ' Compared with the defaults: index 0 becomes 2560, Intro (index 1) toggles to False and
        ' TGA (index 10) to True, HARDCORE sets game mode index 8 to 1, and CustomMSAA sets the
        ' SweetFX preset index 14 to 6.
        Assert.Equal({"2560", "False", "True", "False", "True", "False", "False", "3", "1", "True", "True", "False", "False", "False", "6"}, File.ReadAllLines(Path.Combine(Root, "stalkersoup.dat")))
        ' keepSettings leaves the file that Quit wrote in place, so the new window's check marks
        ' come from it.
        main = Start(keepSettings:=True)
        Assert.False(main.IntroToolStripMenuItem.Checked)
        Assert.True(main.TGAScreenCapturesToolStripMenuItem.Checked And main.ToolStripMenuItem2560.Checked And main.HARDCOREToolStripMenuItem.Checked And main.CustomMSAAToolStripMenuItem.Checked)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub QuitCleansCrashLogsWhenChecked(clean As Boolean)
        ' Index 4 decides whether Quit deletes crash dumps.
        Settings(4) = clean.ToString()
        Dim logs As String = Path.Combine(Root, "_appdata_", "logs")
        Directory.CreateDirectory(Path.Combine(logs, "old"))
        For Each name As String In {"a.mdmp", "b.mdmp.log", "c.log", "old/d.mdmp"}
            File.WriteAllText(Path.Combine(logs, name), name)
        Next
        Click(Start().QUITToolStripMenuItem)
        Assert.Equal(Not clean, File.Exists(Path.Combine(logs, "a.mdmp")))
        Assert.Equal(Not clean, File.Exists(Path.Combine(logs, "b.mdmp.log")))
        ' Only files directly in logs whose names contain .mdmp are removed. c.log and the dump in
        ' the old subfolder are kept either way.
        Assert.True(File.Exists(Path.Combine(logs, "c.log")) And File.Exists(Path.Combine(logs, "old", "d.mdmp")))
        Assert.Empty(Errors)
    End Sub
End Class
