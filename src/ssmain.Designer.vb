<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ssmain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ssmain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DX9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DX11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SWEETFXDX11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvailableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MemberCentralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JoinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XR3DAOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IntroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoDSOUNDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrefetchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMAPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1536 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2048 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2560 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3072 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4096 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalMotionBlurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoLogOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TGAScreenCapturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdPersonViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FieldOfViewFOVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHEATSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GODMODEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NORMALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HARDCOREToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GODToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadableContentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlugInsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShadersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AUTOUPDATERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpLaunchOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpModeToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpUserltxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameSettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShaderSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRIBEVIOMembershipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AUTOUpdaterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutThisAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QUITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SweetFXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastMSAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorMSAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VibrantMSAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LumaMSAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VibrantLumaMSAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomMSAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ModeToolStripMenuItem, Me.CommCenterToolStripMenuItem, Me.GameSettingsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.QUITToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(789, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.AutoToolTip = True
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(79, 24)
        Me.FileToolStripMenuItem.Text = "LAUNCH"
        Me.FileToolStripMenuItem.ToolTipText = "Launch Game"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.AutoToolTip = True
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DX9ToolStripMenuItem, Me.DX11ToolStripMenuItem, Me.SWEETFXDX11ToolStripMenuItem})
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(60, 24)
        Me.ModeToolStripMenuItem.Text = "Mode"
        Me.ModeToolStripMenuItem.ToolTipText = "Direct X Mode"
        '
        'DX9ToolStripMenuItem
        '
        Me.DX9ToolStripMenuItem.AutoToolTip = True
        Me.DX9ToolStripMenuItem.Name = "DX9ToolStripMenuItem"
        Me.DX9ToolStripMenuItem.Size = New System.Drawing.Size(174, 24)
        Me.DX9ToolStripMenuItem.Text = "DX9"
        Me.DX9ToolStripMenuItem.ToolTipText = "Use DX9 style shaders"
        '
        'DX11ToolStripMenuItem
        '
        Me.DX11ToolStripMenuItem.AutoToolTip = True
        Me.DX11ToolStripMenuItem.Name = "DX11ToolStripMenuItem"
        Me.DX11ToolStripMenuItem.Size = New System.Drawing.Size(174, 24)
        Me.DX11ToolStripMenuItem.Text = "DX11"
        Me.DX11ToolStripMenuItem.ToolTipText = "Use DX11 style shaders"
        '
        'SWEETFXDX11ToolStripMenuItem
        '
        Me.SWEETFXDX11ToolStripMenuItem.AutoToolTip = True
        Me.SWEETFXDX11ToolStripMenuItem.Name = "SWEETFXDX11ToolStripMenuItem"
        Me.SWEETFXDX11ToolStripMenuItem.Size = New System.Drawing.Size(174, 24)
        Me.SWEETFXDX11ToolStripMenuItem.Text = "SweetFX DX11"
        Me.SWEETFXDX11ToolStripMenuItem.ToolTipText = "Start DX11 with SweetFX SMAA"
        '
        'CommCenterToolStripMenuItem
        '
        Me.CommCenterToolStripMenuItem.AutoToolTip = True
        Me.CommCenterToolStripMenuItem.CheckOnClick = True
        Me.CommCenterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PDAToolStripMenuItem, Me.MemberCentralToolStripMenuItem})
        Me.CommCenterToolStripMenuItem.Name = "CommCenterToolStripMenuItem"
        Me.CommCenterToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.CommCenterToolStripMenuItem.Text = "Comm Center"
        Me.CommCenterToolStripMenuItem.ToolTipText = "Network Interface"
        '
        'PDAToolStripMenuItem
        '
        Me.PDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvailableToolStripMenuItem, Me.ConnectToolStripMenuItem})
        Me.PDAToolStripMenuItem.Enabled = False
        Me.PDAToolStripMenuItem.Name = "PDAToolStripMenuItem"
        Me.PDAToolStripMenuItem.Size = New System.Drawing.Size(185, 24)
        Me.PDAToolStripMenuItem.Text = "LiveLink"
        '
        'AvailableToolStripMenuItem
        '
        Me.AvailableToolStripMenuItem.CheckOnClick = True
        Me.AvailableToolStripMenuItem.Name = "AvailableToolStripMenuItem"
        Me.AvailableToolStripMenuItem.Size = New System.Drawing.Size(140, 24)
        Me.AvailableToolStripMenuItem.Text = "Available"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.CheckOnClick = True
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(140, 24)
        Me.ConnectToolStripMenuItem.Text = "Connect"
        '
        'MemberCentralToolStripMenuItem
        '
        Me.MemberCentralToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.JoinToolStripMenuItem})
        Me.MemberCentralToolStripMenuItem.Enabled = False
        Me.MemberCentralToolStripMenuItem.Name = "MemberCentralToolStripMenuItem"
        Me.MemberCentralToolStripMenuItem.Size = New System.Drawing.Size(185, 24)
        Me.MemberCentralToolStripMenuItem.Text = "Member Central"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(121, 24)
        Me.LoginToolStripMenuItem.Text = "LOGIN"
        '
        'JoinToolStripMenuItem
        '
        Me.JoinToolStripMenuItem.Name = "JoinToolStripMenuItem"
        Me.JoinToolStripMenuItem.Size = New System.Drawing.Size(121, 24)
        Me.JoinToolStripMenuItem.Text = "JOIN"
        '
        'GameSettingsToolStripMenuItem
        '
        Me.GameSettingsToolStripMenuItem.AutoToolTip = True
        Me.GameSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XR3DAOptionsToolStripMenuItem, Me.DownloadableContentToolStripMenuItem, Me.PlugInsToolStripMenuItem1, Me.ModdersToolStripMenuItem, Me.ShadersToolStripMenuItem, Me.AUTOUPDATERToolStripMenuItem, Me.CleanLogsToolStripMenuItem})
        Me.GameSettingsToolStripMenuItem.Name = "GameSettingsToolStripMenuItem"
        Me.GameSettingsToolStripMenuItem.Size = New System.Drawing.Size(123, 24)
        Me.GameSettingsToolStripMenuItem.Text = "Game Manager"
        Me.GameSettingsToolStripMenuItem.ToolTipText = "All Game related settings"
        '
        'XR3DAOptionsToolStripMenuItem
        '
        Me.XR3DAOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IntroToolStripMenuItem, Me.NoDSOUNDToolStripMenuItem, Me.PrefetchToolStripMenuItem, Me.SMAPToolStripMenuItem, Me.GlobalMotionBlurToolStripMenuItem, Me.NoLogOutputToolStripMenuItem, Me.TGAScreenCapturesToolStripMenuItem, Me.ThirdPersonViewToolStripMenuItem, Me.FieldOfViewFOVToolStripMenuItem, Me.CHEATSToolStripMenuItem, Me.SweetFXToolStripMenuItem})
        Me.XR3DAOptionsToolStripMenuItem.Name = "XR3DAOptionsToolStripMenuItem"
        Me.XR3DAOptionsToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.XR3DAOptionsToolStripMenuItem.Text = "Launch Options"
        '
        'IntroToolStripMenuItem
        '
        Me.IntroToolStripMenuItem.AutoToolTip = True
        Me.IntroToolStripMenuItem.Checked = True
        Me.IntroToolStripMenuItem.CheckOnClick = True
        Me.IntroToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IntroToolStripMenuItem.Name = "IntroToolStripMenuItem"
        Me.IntroToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.IntroToolStripMenuItem.Text = "Intro"
        Me.IntroToolStripMenuItem.ToolTipText = "Play Intro movie on start"
        '
        'NoDSOUNDToolStripMenuItem
        '
        Me.NoDSOUNDToolStripMenuItem.AutoToolTip = True
        Me.NoDSOUNDToolStripMenuItem.Checked = True
        Me.NoDSOUNDToolStripMenuItem.CheckOnClick = True
        Me.NoDSOUNDToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NoDSOUNDToolStripMenuItem.Name = "NoDSOUNDToolStripMenuItem"
        Me.NoDSOUNDToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.NoDSOUNDToolStripMenuItem.Text = "DSOUND"
        Me.NoDSOUNDToolStripMenuItem.ToolTipText = "Use DirectSound if available, deactivates  EAX"
        '
        'PrefetchToolStripMenuItem
        '
        Me.PrefetchToolStripMenuItem.AutoToolTip = True
        Me.PrefetchToolStripMenuItem.Checked = True
        Me.PrefetchToolStripMenuItem.CheckOnClick = True
        Me.PrefetchToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PrefetchToolStripMenuItem.Name = "PrefetchToolStripMenuItem"
        Me.PrefetchToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.PrefetchToolStripMenuItem.Text = "Prefetch"
        Me.PrefetchToolStripMenuItem.ToolTipText = "Prefetch resources on load"
        '
        'SMAPToolStripMenuItem
        '
        Me.SMAPToolStripMenuItem.AutoToolTip = True
        Me.SMAPToolStripMenuItem.Checked = True
        Me.SMAPToolStripMenuItem.CheckOnClick = True
        Me.SMAPToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SMAPToolStripMenuItem.DoubleClickEnabled = True
        Me.SMAPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1536, Me.ToolStripMenuItem2048, Me.ToolStripMenuItem2560, Me.ToolStripMenuItem3072, Me.ToolStripMenuItem4096})
        Me.SMAPToolStripMenuItem.Name = "SMAPToolStripMenuItem"
        Me.SMAPToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.SMAPToolStripMenuItem.Text = "SMAP"
        Me.SMAPToolStripMenuItem.ToolTipText = "Use custum shadow map"
        '
        'ToolStripMenuItem1536
        '
        Me.ToolStripMenuItem1536.CheckOnClick = True
        Me.ToolStripMenuItem1536.Name = "ToolStripMenuItem1536"
        Me.ToolStripMenuItem1536.Size = New System.Drawing.Size(110, 24)
        Me.ToolStripMenuItem1536.Text = "1536"
        '
        'ToolStripMenuItem2048
        '
        Me.ToolStripMenuItem2048.CheckOnClick = True
        Me.ToolStripMenuItem2048.Name = "ToolStripMenuItem2048"
        Me.ToolStripMenuItem2048.Size = New System.Drawing.Size(110, 24)
        Me.ToolStripMenuItem2048.Text = "2048"
        '
        'ToolStripMenuItem2560
        '
        Me.ToolStripMenuItem2560.CheckOnClick = True
        Me.ToolStripMenuItem2560.Name = "ToolStripMenuItem2560"
        Me.ToolStripMenuItem2560.Size = New System.Drawing.Size(110, 24)
        Me.ToolStripMenuItem2560.Text = "2560"
        '
        'ToolStripMenuItem3072
        '
        Me.ToolStripMenuItem3072.CheckOnClick = True
        Me.ToolStripMenuItem3072.Name = "ToolStripMenuItem3072"
        Me.ToolStripMenuItem3072.Size = New System.Drawing.Size(110, 24)
        Me.ToolStripMenuItem3072.Text = "3072"
        '
        'ToolStripMenuItem4096
        '
        Me.ToolStripMenuItem4096.CheckOnClick = True
        Me.ToolStripMenuItem4096.Name = "ToolStripMenuItem4096"
        Me.ToolStripMenuItem4096.Size = New System.Drawing.Size(110, 24)
        Me.ToolStripMenuItem4096.Text = "4096"
        '
        'GlobalMotionBlurToolStripMenuItem
        '
        Me.GlobalMotionBlurToolStripMenuItem.AutoToolTip = True
        Me.GlobalMotionBlurToolStripMenuItem.CheckOnClick = True
        Me.GlobalMotionBlurToolStripMenuItem.Name = "GlobalMotionBlurToolStripMenuItem"
        Me.GlobalMotionBlurToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.GlobalMotionBlurToolStripMenuItem.Text = "Motion Blur"
        Me.GlobalMotionBlurToolStripMenuItem.ToolTipText = "Motion Blur on world objects"
        '
        'NoLogOutputToolStripMenuItem
        '
        Me.NoLogOutputToolStripMenuItem.AutoToolTip = True
        Me.NoLogOutputToolStripMenuItem.CheckOnClick = True
        Me.NoLogOutputToolStripMenuItem.Name = "NoLogOutputToolStripMenuItem"
        Me.NoLogOutputToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.NoLogOutputToolStripMenuItem.Text = "Log output"
        Me.NoLogOutputToolStripMenuItem.ToolTipText = "Turns on/off XR3DA error logging."
        '
        'TGAScreenCapturesToolStripMenuItem
        '
        Me.TGAScreenCapturesToolStripMenuItem.AutoToolTip = True
        Me.TGAScreenCapturesToolStripMenuItem.CheckOnClick = True
        Me.TGAScreenCapturesToolStripMenuItem.Name = "TGAScreenCapturesToolStripMenuItem"
        Me.TGAScreenCapturesToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.TGAScreenCapturesToolStripMenuItem.Text = "TGA Screen captures"
        Me.TGAScreenCapturesToolStripMenuItem.ToolTipText = "Take high resolution screen captures."
        '
        'ThirdPersonViewToolStripMenuItem
        '
        Me.ThirdPersonViewToolStripMenuItem.AutoToolTip = True
        Me.ThirdPersonViewToolStripMenuItem.CheckOnClick = True
        Me.ThirdPersonViewToolStripMenuItem.Name = "ThirdPersonViewToolStripMenuItem"
        Me.ThirdPersonViewToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.ThirdPersonViewToolStripMenuItem.Text = "Third Person View"
        Me.ThirdPersonViewToolStripMenuItem.ToolTipText = "Sets Third Person View, may not work for all systems."
        '
        'FieldOfViewFOVToolStripMenuItem
        '
        Me.FieldOfViewFOVToolStripMenuItem.AutoToolTip = True
        Me.FieldOfViewFOVToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.FieldOfViewFOVToolStripMenuItem.Name = "FieldOfViewFOVToolStripMenuItem"
        Me.FieldOfViewFOVToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.FieldOfViewFOVToolStripMenuItem.Text = "Field of View (FOV)"
        Me.FieldOfViewFOVToolStripMenuItem.ToolTipText = "Set field of View (FOV)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(200, 24)
        Me.ToolStripMenuItem2.Text = "67.5 (SOC Default)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(200, 24)
        Me.ToolStripMenuItem3.Text = "75"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(200, 24)
        Me.ToolStripMenuItem4.Text = "83   (SS Default)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(200, 24)
        Me.ToolStripMenuItem5.Text = "85"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(200, 24)
        Me.ToolStripMenuItem6.Text = "90"
        '
        'CHEATSToolStripMenuItem
        '
        Me.CHEATSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GODMODEToolStripMenuItem})
        Me.CHEATSToolStripMenuItem.Name = "CHEATSToolStripMenuItem"
        Me.CHEATSToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.CHEATSToolStripMenuItem.Text = "Options and Cheats"
        '
        'GODMODEToolStripMenuItem
        '
        Me.GODMODEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NORMALToolStripMenuItem, Me.HARDCOREToolStripMenuItem, Me.GODToolStripMenuItem})
        Me.GODMODEToolStripMenuItem.Name = "GODMODEToolStripMenuItem"
        Me.GODMODEToolStripMenuItem.Size = New System.Drawing.Size(157, 24)
        Me.GODMODEToolStripMenuItem.Text = "Game  Type"
        '
        'NORMALToolStripMenuItem
        '
        Me.NORMALToolStripMenuItem.AutoToolTip = True
        Me.NORMALToolStripMenuItem.Name = "NORMALToolStripMenuItem"
        Me.NORMALToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.NORMALToolStripMenuItem.Text = "NORMAL"
        Me.NORMALToolStripMenuItem.ToolTipText = "Set actor to SS default"
        '
        'HARDCOREToolStripMenuItem
        '
        Me.HARDCOREToolStripMenuItem.AutoToolTip = True
        Me.HARDCOREToolStripMenuItem.Name = "HARDCOREToolStripMenuItem"
        Me.HARDCOREToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.HARDCOREToolStripMenuItem.Text = "HARDCORE"
        Me.HARDCOREToolStripMenuItem.ToolTipText = "Even a 'Rustwalker' will find this tough!"
        '
        'GODToolStripMenuItem
        '
        Me.GODToolStripMenuItem.AutoToolTip = True
        Me.GODToolStripMenuItem.Name = "GODToolStripMenuItem"
        Me.GODToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.GODToolStripMenuItem.Text = "INVINCIBLE"
        Me.GODToolStripMenuItem.ToolTipText = "You are almost invincible (trainer mode)"
        '
        'DownloadableContentToolStripMenuItem
        '
        Me.DownloadableContentToolStripMenuItem.Enabled = False
        Me.DownloadableContentToolStripMenuItem.Name = "DownloadableContentToolStripMenuItem"
        Me.DownloadableContentToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.DownloadableContentToolStripMenuItem.Text = "DLC Manager"
        '
        'PlugInsToolStripMenuItem1
        '
        Me.PlugInsToolStripMenuItem1.Enabled = False
        Me.PlugInsToolStripMenuItem1.Name = "PlugInsToolStripMenuItem1"
        Me.PlugInsToolStripMenuItem1.Size = New System.Drawing.Size(211, 26)
        Me.PlugInsToolStripMenuItem1.Text = "PLUGIN Manager"
        '
        'ModdersToolStripMenuItem
        '
        Me.ModdersToolStripMenuItem.Enabled = False
        Me.ModdersToolStripMenuItem.Name = "ModdersToolStripMenuItem"
        Me.ModdersToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.ModdersToolStripMenuItem.Text = "MODDERS SCRIPT"
        '
        'ShadersToolStripMenuItem
        '
        Me.ShadersToolStripMenuItem.Enabled = False
        Me.ShadersToolStripMenuItem.Name = "ShadersToolStripMenuItem"
        Me.ShadersToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.ShadersToolStripMenuItem.Text = "SHADER SETTINGS"
        '
        'AUTOUPDATERToolStripMenuItem
        '
        Me.AUTOUPDATERToolStripMenuItem.AutoToolTip = True
        Me.AUTOUPDATERToolStripMenuItem.Name = "AUTOUPDATERToolStripMenuItem"
        Me.AUTOUPDATERToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.AUTOUPDATERToolStripMenuItem.Text = "AUTO UPDATER"
        Me.AUTOUPDATERToolStripMenuItem.ToolTipText = "Will run an app that checks a website for update info"
        '
        'CleanLogsToolStripMenuItem
        '
        Me.CleanLogsToolStripMenuItem.AutoToolTip = True
        Me.CleanLogsToolStripMenuItem.Checked = True
        Me.CleanLogsToolStripMenuItem.CheckOnClick = True
        Me.CleanLogsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CleanLogsToolStripMenuItem.Name = "CleanLogsToolStripMenuItem"
        Me.CleanLogsToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.CleanLogsToolStripMenuItem.Text = "Clean Logs (.mdmp)"
        Me.CleanLogsToolStripMenuItem.ToolTipText = "Removes all .mdmp.log files on exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.AutoToolTip = True
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModeToolStripMenuItem1, Me.GameSettingsToolStripMenuItem1, Me.ShaderSettingsToolStripMenuItem, Me.PRIBEVIOMembershipToolStripMenuItem, Me.AUTOUpdaterToolStripMenuItem1, Me.AboutThisAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.HelpToolStripMenuItem.ToolTipText = "Local and on-line help"
        '
        'ModeToolStripMenuItem1
        '
        Me.ModeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpLaunchOptionsToolStripMenuItem, Me.HelpModeToolStripMenuItem2, Me.HelpUserltxToolStripMenuItem})
        Me.ModeToolStripMenuItem1.Enabled = False
        Me.ModeToolStripMenuItem1.Name = "ModeToolStripMenuItem1"
        Me.ModeToolStripMenuItem1.Size = New System.Drawing.Size(188, 24)
        Me.ModeToolStripMenuItem1.Text = "Engine Settings"
        '
        'HelpLaunchOptionsToolStripMenuItem
        '
        Me.HelpLaunchOptionsToolStripMenuItem.Name = "HelpLaunchOptionsToolStripMenuItem"
        Me.HelpLaunchOptionsToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.HelpLaunchOptionsToolStripMenuItem.Text = "Launch Options"
        '
        'HelpModeToolStripMenuItem2
        '
        Me.HelpModeToolStripMenuItem2.Name = "HelpModeToolStripMenuItem2"
        Me.HelpModeToolStripMenuItem2.Size = New System.Drawing.Size(180, 24)
        Me.HelpModeToolStripMenuItem2.Text = "Mode"
        '
        'HelpUserltxToolStripMenuItem
        '
        Me.HelpUserltxToolStripMenuItem.Name = "HelpUserltxToolStripMenuItem"
        Me.HelpUserltxToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.HelpUserltxToolStripMenuItem.Text = "User.ltx"
        '
        'GameSettingsToolStripMenuItem1
        '
        Me.GameSettingsToolStripMenuItem1.Enabled = False
        Me.GameSettingsToolStripMenuItem1.Name = "GameSettingsToolStripMenuItem1"
        Me.GameSettingsToolStripMenuItem1.Size = New System.Drawing.Size(188, 24)
        Me.GameSettingsToolStripMenuItem1.Text = "Game Settings"
        '
        'ShaderSettingsToolStripMenuItem
        '
        Me.ShaderSettingsToolStripMenuItem.Enabled = False
        Me.ShaderSettingsToolStripMenuItem.Name = "ShaderSettingsToolStripMenuItem"
        Me.ShaderSettingsToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.ShaderSettingsToolStripMenuItem.Text = "Shader Settings"
        '
        'PRIBEVIOMembershipToolStripMenuItem
        '
        Me.PRIBEVIOMembershipToolStripMenuItem.Enabled = False
        Me.PRIBEVIOMembershipToolStripMenuItem.Name = "PRIBEVIOMembershipToolStripMenuItem"
        Me.PRIBEVIOMembershipToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.PRIBEVIOMembershipToolStripMenuItem.Text = "PRIBEVIO Membership"
        '
        'AUTOUpdaterToolStripMenuItem1
        '
        Me.AUTOUpdaterToolStripMenuItem1.Name = "AUTOUpdaterToolStripMenuItem1"
        Me.AUTOUpdaterToolStripMenuItem1.Size = New System.Drawing.Size(188, 24)
        Me.AUTOUpdaterToolStripMenuItem1.Text = "AUTO Updater"
        '
        'AboutThisAppToolStripMenuItem
        '
        Me.AboutThisAppToolStripMenuItem.Name = "AboutThisAppToolStripMenuItem"
        Me.AboutThisAppToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.AboutThisAppToolStripMenuItem.Text = "About this App"
        '
        'QUITToolStripMenuItem
        '
        Me.QUITToolStripMenuItem.AutoToolTip = True
        Me.QUITToolStripMenuItem.Name = "QUITToolStripMenuItem"
        Me.QUITToolStripMenuItem.Size = New System.Drawing.Size(54, 24)
        Me.QUITToolStripMenuItem.Text = "QUIT"
        Me.QUITToolStripMenuItem.ToolTipText = "Close all and EXIT"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 528)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(789, 26)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(120, 21)
        Me.ToolStripStatusLabel2.Text = "Not Connected"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(79, 21)
        Me.ToolStripStatusLabel1.Text = "LOADING.."
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 28)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(789, 500)
        Me.WebBrowser1.TabIndex = 2
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.Visible = False
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'SweetFXToolStripMenuItem
        '
        Me.SweetFXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem, Me.FastMSAAToolStripMenuItem, Me.ColorMSAAToolStripMenuItem, Me.VibrantMSAAToolStripMenuItem, Me.LumaMSAAToolStripMenuItem, Me.VibrantLumaMSAAToolStripMenuItem, Me.CustomMSAAToolStripMenuItem})
        Me.SweetFXToolStripMenuItem.Name = "SweetFXToolStripMenuItem"
        Me.SweetFXToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.SweetFXToolStripMenuItem.Text = "SweetFX"
        '
        'DefaultToolStripMenuItem
        '
        Me.DefaultToolStripMenuItem.Name = "DefaultToolStripMenuItem"
        Me.DefaultToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.DefaultToolStripMenuItem.Text = "Default"
        '
        'FastMSAAToolStripMenuItem
        '
        Me.FastMSAAToolStripMenuItem.Name = "FastMSAAToolStripMenuItem"
        Me.FastMSAAToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.FastMSAAToolStripMenuItem.Text = "Fast MSAA"
        '
        'ColorMSAAToolStripMenuItem
        '
        Me.ColorMSAAToolStripMenuItem.Name = "ColorMSAAToolStripMenuItem"
        Me.ColorMSAAToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.ColorMSAAToolStripMenuItem.Text = "Color MSAA"
        '
        'VibrantMSAAToolStripMenuItem
        '
        Me.VibrantMSAAToolStripMenuItem.Name = "VibrantMSAAToolStripMenuItem"
        Me.VibrantMSAAToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.VibrantMSAAToolStripMenuItem.Text = "Vibrant MSAA"
        '
        'LumaMSAAToolStripMenuItem
        '
        Me.LumaMSAAToolStripMenuItem.Name = "LumaMSAAToolStripMenuItem"
        Me.LumaMSAAToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.LumaMSAAToolStripMenuItem.Text = "Luma MSAA"
        '
        'VibrantLumaMSAAToolStripMenuItem
        '
        Me.VibrantLumaMSAAToolStripMenuItem.Name = "VibrantLumaMSAAToolStripMenuItem"
        Me.VibrantLumaMSAAToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.VibrantLumaMSAAToolStripMenuItem.Text = "Vibrant Luma MSAA"
        '
        'CustomMSAAToolStripMenuItem
        '
        Me.CustomMSAAToolStripMenuItem.Name = "CustomMSAAToolStripMenuItem"
        Me.CustomMSAAToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.CustomMSAAToolStripMenuItem.Text = "Custom MSAA"
        '
        'ssmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.PRIBEVIO_Badge_450
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(789, 554)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ssmain"
        Me.Text = "STALKERSOUP"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DX9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DX11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MemberCentralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvailableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JoinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadableContentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlugInsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XR3DAOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoDSOUNDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrefetchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SMAPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModdersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShadersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameSettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShaderSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRIBEVIOMembershipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutThisAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QUITToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CleanLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FieldOfViewFOVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AUTOUPDATERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AUTOUpdaterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHEATSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GODMODEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NORMALToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HARDCOREToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GODToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoLogOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TGAScreenCapturesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdPersonViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1536 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2048 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2560 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4096 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3072 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalMotionBlurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpLaunchOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpModeToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpUserltxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SWEETFXDX11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SweetFXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastMSAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorMSAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VibrantMSAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LumaMSAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VibrantLumaMSAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomMSAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
