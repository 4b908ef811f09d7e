<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CmdLine = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.HDXFlashv1 = New System.Windows.Forms.CheckBox()
        Me.WinMediaAck = New System.Windows.Forms.CheckBox()
        Me.NoDesktopExperience = New System.Windows.Forms.CheckBox()
        Me.RT_Audio = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Noresume = New System.Windows.Forms.CheckBox()
        Me.virtualmachine = New System.Windows.Forms.CheckBox()
        Me.temppath = New System.Windows.Forms.CheckBox()
        Me.tempfilelocation = New System.Windows.Forms.TextBox()
        Me.sendexperiencemetrics = New System.Windows.Forms.CheckBox()
        Me.HDX3DPro = New System.Windows.Forms.CheckBox()
        Me.InstallDir = New System.Windows.Forms.CheckBox()
        Me.Installlocation = New System.Windows.Forms.TextBox()
        Me.CtxOptimize = New System.Windows.Forms.CheckBox()
        Me.noreboot = New System.Windows.Forms.CheckBox()
        Me.LogPath = New System.Windows.Forms.CheckBox()
        Me.Logpathlocation = New System.Windows.Forms.TextBox()
        Me.CRInstall = New System.Windows.Forms.CheckBox()
        Me.Masterimage = New System.Windows.Forms.CheckBox()
        Me.RemoteAssistance = New System.Windows.Forms.CheckBox()
        Me.SilentMode = New System.Windows.Forms.CheckBox()
        Me.CEIP = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.servervdi = New System.Windows.Forms.CheckBox()
        Me.remotepc = New System.Windows.Forms.CheckBox()
        Me.baseimage = New System.Windows.Forms.CheckBox()
        Me.WDDM = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StandaloneVDAInstaller = New System.Windows.Forms.CheckBox()
        Me.VDAWKSCore = New System.Windows.Forms.RadioButton()
        Me.VDAWKS = New System.Windows.Forms.RadioButton()
        Me.VDAServer = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.siteguid = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DDCRemove = New System.Windows.Forms.Button()
        Me.DDCAdd = New System.Windows.Forms.Button()
        Me.DDC1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.FW_HDXUDP = New System.Windows.Forms.CheckBox()
        Me.FW_HDX = New System.Windows.Forms.CheckBox()
        Me.FW_Framehawk = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Smarttoolsagent = New System.Windows.Forms.CheckBox()
        Me.CitrixSupportabilityTools = New System.Windows.Forms.CheckBox()
        Me.PDFPrinter = New System.Windows.Forms.CheckBox()
        Me.Excl_Telem = New System.Windows.Forms.CheckBox()
        Me.Excl_AppV = New System.Windows.Forms.CheckBox()
        Me.Excl_MIS = New System.Windows.Forms.CheckBox()
        Me.Excl_UPM = New System.Windows.Forms.CheckBox()
        Me.Excl_UPMWMI = New System.Windows.Forms.CheckBox()
        Me.Excl_UPS = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Excl_pvd = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.reconfig_noreboot = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.reconfig_silent = New System.Windows.Forms.CheckBox()
        Me.vdaport = New System.Windows.Forms.TextBox()
        Me.portnumber = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.remove_noreboot = New System.Windows.Forms.CheckBox()
        Me.remove_sendexperiencemetrics = New System.Windows.Forms.CheckBox()
        Me.removevda = New System.Windows.Forms.CheckBox()
        Me.remove_silent = New System.Windows.Forms.CheckBox()
        Me.removeCR = New System.Windows.Forms.CheckBox()
        Me.Reset = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Textoutput = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdLine
        '
        Me.CmdLine.BackColor = System.Drawing.Color.White
        Me.CmdLine.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdLine.Location = New System.Drawing.Point(326, 17)
        Me.CmdLine.Name = "CmdLine"
        Me.CmdLine.Size = New System.Drawing.Size(129, 28)
        Me.CmdLine.TabIndex = 3
        Me.CmdLine.Text = "Generate CmdLine"
        Me.ToolTip1.SetToolTip(Me.CmdLine, "Click here to generate the command line based on the current selected options." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The generated" & _
        " output will be copied to the clipboard.")
        Me.CmdLine.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(12, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(748, 319)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(740, 293)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " General  "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.HDXFlashv1)
        Me.GroupBox4.Controls.Add(Me.WinMediaAck)
        Me.GroupBox4.Controls.Add(Me.NoDesktopExperience)
        Me.GroupBox4.Controls.Add(Me.RT_Audio)
        Me.GroupBox4.Location = New System.Drawing.Point(232, 217)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(490, 70)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Multimedia "
        '
        'HDXFlashv1
        '
        Me.HDXFlashv1.AutoSize = True
        Me.HDXFlashv1.Location = New System.Drawing.Point(17, 20)
        Me.HDXFlashv1.Name = "HDXFlashv1"
        Me.HDXFlashv1.Size = New System.Drawing.Size(138, 17)
        Me.HDXFlashv1.TabIndex = 24
        Me.HDXFlashv1.Text = "Install HDX for Flash v1"
        Me.ToolTip1.SetToolTip(Me.HDXFlashv1, "Uncheck this feature to prevent installation of Flash redirection legacy binaries," & _
        " for enhanced security.")
        Me.HDXFlashv1.UseVisualStyleBackColor = True
        '
        'WinMediaAck
        '
        Me.WinMediaAck.AutoSize = True
        Me.WinMediaAck.Location = New System.Drawing.Point(17, 39)
        Me.WinMediaAck.Name = "WinMediaAck"
        Me.WinMediaAck.Size = New System.Drawing.Size(216, 17)
        Me.WinMediaAck.TabIndex = 26
        Me.WinMediaAck.Text = "Windows Media Foundation not present"
        Me.ToolTip1.SetToolTip(Me.WinMediaAck, resources.GetString("WinMediaAck.ToolTip"))
        Me.WinMediaAck.UseVisualStyleBackColor = True
        '
        'NoDesktopExperience
        '
        Me.NoDesktopExperience.AutoSize = True
        Me.NoDesktopExperience.Location = New System.Drawing.Point(286, 39)
        Me.NoDesktopExperience.Name = "NoDesktopExperience"
        Me.NoDesktopExperience.Size = New System.Drawing.Size(158, 17)
        Me.NoDesktopExperience.TabIndex = 27
        Me.NoDesktopExperience.Text = "Disable Desktop Experience"
        Me.ToolTip1.SetToolTip(Me.NoDesktopExperience, resources.GetString("NoDesktopExperience.ToolTip"))
        Me.NoDesktopExperience.UseVisualStyleBackColor = True
        '
        'RT_Audio
        '
        Me.RT_Audio.AutoSize = True
        Me.RT_Audio.Location = New System.Drawing.Point(286, 20)
        Me.RT_Audio.Name = "RT_Audio"
        Me.RT_Audio.Size = New System.Drawing.Size(132, 17)
        Me.RT_Audio.TabIndex = 25
        Me.RT_Audio.Text = "Enable Realtime Audio"
        Me.ToolTip1.SetToolTip(Me.RT_Audio, "Enables or disables use of UDP for audio packets (Real-Time Audio Transport for a" & _
        "udio). Enabling this feature can improve audio performance. ")
        Me.RT_Audio.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Noresume)
        Me.GroupBox2.Controls.Add(Me.virtualmachine)
        Me.GroupBox2.Controls.Add(Me.temppath)
        Me.GroupBox2.Controls.Add(Me.tempfilelocation)
        Me.GroupBox2.Controls.Add(Me.sendexperiencemetrics)
        Me.GroupBox2.Controls.Add(Me.HDX3DPro)
        Me.GroupBox2.Controls.Add(Me.InstallDir)
        Me.GroupBox2.Controls.Add(Me.Installlocation)
        Me.GroupBox2.Controls.Add(Me.CtxOptimize)
        Me.GroupBox2.Controls.Add(Me.noreboot)
        Me.GroupBox2.Controls.Add(Me.LogPath)
        Me.GroupBox2.Controls.Add(Me.Logpathlocation)
        Me.GroupBox2.Controls.Add(Me.CRInstall)
        Me.GroupBox2.Controls.Add(Me.Masterimage)
        Me.GroupBox2.Controls.Add(Me.RemoteAssistance)
        Me.GroupBox2.Controls.Add(Me.SilentMode)
        Me.GroupBox2.Controls.Add(Me.CEIP)
        Me.GroupBox2.Location = New System.Drawing.Point(232, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(490, 195)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " General options "
        '
        'Noresume
        '
        Me.Noresume.AutoSize = True
        Me.Noresume.Location = New System.Drawing.Point(171, 86)
        Me.Noresume.Name = "Noresume"
        Me.Noresume.Size = New System.Drawing.Size(127, 17)
        Me.Noresume.TabIndex = 20
        Me.Noresume.Text = "No resume on reboot"
        Me.ToolTip1.SetToolTip(Me.Noresume, resources.GetString("Noresume.ToolTip"))
        Me.Noresume.UseVisualStyleBackColor = True
        '
        'virtualmachine
        '
        Me.virtualmachine.AutoSize = True
        Me.virtualmachine.Checked = True
        Me.virtualmachine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.virtualmachine.Location = New System.Drawing.Point(171, 63)
        Me.virtualmachine.Name = "virtualmachine"
        Me.virtualmachine.Size = New System.Drawing.Size(98, 17)
        Me.virtualmachine.TabIndex = 11
        Me.virtualmachine.Text = "Virtual Machine"
        Me.ToolTip1.SetToolTip(Me.virtualmachine, "Valid only when installing a VDA on a VM. Overrides detection by the installer of " & _
        "a physical machine, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "where BIOS informatio" & _
        "n passed to VMs makes them appear as physical machines.")
        Me.virtualmachine.UseVisualStyleBackColor = True
        '
        'temppath
        '
        Me.temppath.AutoSize = True
        Me.temppath.Location = New System.Drawing.Point(19, 162)
        Me.temppath.Name = "temppath"
        Me.temppath.Size = New System.Drawing.Size(147, 17)
        Me.temppath.TabIndex = 18
        Me.temppath.Text = "Change temp file location"
        Me.ToolTip1.SetToolTip(Me.temppath, "Log file location. The specified folder must exist. The installer does not create" & _
        " it.")
        Me.temppath.UseVisualStyleBackColor = True
        '
        'tempfilelocation
        '
        Me.tempfilelocation.Enabled = False
        Me.tempfilelocation.Location = New System.Drawing.Point(182, 160)
        Me.tempfilelocation.Name = "tempfilelocation"
        Me.tempfilelocation.Size = New System.Drawing.Size(262, 21)
        Me.tempfilelocation.TabIndex = 19
        Me.tempfilelocation.Text = "C:\Windows\Temp"
        Me.ToolTip1.SetToolTip(Me.tempfilelocation, "Directory to hold temporary files during installation. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default = c:\Windows\Temp.")
        '
        'sendexperiencemetrics
        '
        Me.sendexperiencemetrics.AutoSize = True
        Me.sendexperiencemetrics.Location = New System.Drawing.Point(171, 42)
        Me.sendexperiencemetrics.Name = "sendexperiencemetrics"
        Me.sendexperiencemetrics.Size = New System.Drawing.Size(143, 17)
        Me.sendexperiencemetrics.TabIndex = 8
        Me.sendexperiencemetrics.Text = "Send Experience Metrics"
        Me.ToolTip1.SetToolTip(Me.sendexperiencemetrics, resources.GetString("sendexperiencemetrics.ToolTip"))
        Me.sendexperiencemetrics.UseVisualStyleBackColor = True
        '
        'HDX3DPro
        '
        Me.HDX3DPro.AutoSize = True
        Me.HDX3DPro.Location = New System.Drawing.Point(19, 88)
        Me.HDX3DPro.Name = "HDX3DPro"
        Me.HDX3DPro.Size = New System.Drawing.Size(110, 17)
        Me.HDX3DPro.TabIndex = 13
        Me.HDX3DPro.Text = "Install HDX 3DPro"
        Me.ToolTip1.SetToolTip(Me.HDX3DPro, "Installs the VDA in HDX 3D Pro mode.")
        Me.HDX3DPro.UseVisualStyleBackColor = True
        '
        'InstallDir
        '
        Me.InstallDir.AutoSize = True
        Me.InstallDir.Location = New System.Drawing.Point(19, 112)
        Me.InstallDir.Name = "InstallDir"
        Me.InstallDir.Size = New System.Drawing.Size(163, 17)
        Me.InstallDir.TabIndex = 14
        Me.InstallDir.Text = "Change installation directory"
        Me.ToolTip1.SetToolTip(Me.InstallDir, "Change location where components will be installed")
        Me.InstallDir.UseVisualStyleBackColor = True
        '
        'Installlocation
        '
        Me.Installlocation.Enabled = False
        Me.Installlocation.Location = New System.Drawing.Point(183, 110)
        Me.Installlocation.Name = "Installlocation"
        Me.Installlocation.Size = New System.Drawing.Size(262, 21)
        Me.Installlocation.TabIndex = 15
        Me.Installlocation.Text = "C:\Program files\Citrix"
        Me.ToolTip1.SetToolTip(Me.Installlocation, "Existing empty directory where components will be installed. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default = c:\Program Files\Citrix.")
        '
        'CtxOptimize
        '
        Me.CtxOptimize.AutoSize = True
        Me.CtxOptimize.Checked = True
        Me.CtxOptimize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CtxOptimize.Location = New System.Drawing.Point(326, 63)
        Me.CtxOptimize.Name = "CtxOptimize"
        Me.CtxOptimize.Size = New System.Drawing.Size(145, 17)
        Me.CtxOptimize.TabIndex = 12
        Me.CtxOptimize.Text = "Optimize Virtual Machine "
        Me.ToolTip1.SetToolTip(Me.CtxOptimize, resources.GetString("CtxOptimize.ToolTip"))
        Me.CtxOptimize.UseVisualStyleBackColor = True
        '
        'noreboot
        '
        Me.noreboot.AutoSize = True
        Me.noreboot.Location = New System.Drawing.Point(171, 19)
        Me.noreboot.Name = "noreboot"
        Me.noreboot.Size = New System.Drawing.Size(99, 17)
        Me.noreboot.TabIndex = 5
        Me.noreboot.Text = "Supress reboot"
        Me.ToolTip1.SetToolTip(Me.noreboot, "Prevents a restart after installation. The VDA cannot be used until after a resta" & _
        "rt.")
        Me.noreboot.UseVisualStyleBackColor = True
        '
        'LogPath
        '
        Me.LogPath.AutoSize = True
        Me.LogPath.Location = New System.Drawing.Point(19, 137)
        Me.LogPath.Name = "LogPath"
        Me.LogPath.Size = New System.Drawing.Size(137, 17)
        Me.LogPath.TabIndex = 16
        Me.LogPath.Text = "Change log file location"
        Me.ToolTip1.SetToolTip(Me.LogPath, "Log file location. The specified folder must exist. The installer does not create" & _
        " it.")
        Me.LogPath.UseVisualStyleBackColor = True
        '
        'Logpathlocation
        '
        Me.Logpathlocation.Enabled = False
        Me.Logpathlocation.Location = New System.Drawing.Point(183, 135)
        Me.Logpathlocation.Name = "Logpathlocation"
        Me.Logpathlocation.Size = New System.Drawing.Size(262, 21)
        Me.Logpathlocation.TabIndex = 17
        Me.Logpathlocation.Text = "%TEMP%\Citrix\XenDesktop Installer"
        Me.ToolTip1.SetToolTip(Me.Logpathlocation, "Log file location. The specified folder must exist. The installer does not create" & _
        " it. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default = ""%TEMP%\Citrix\XenDesktop Installe" & _
        "r""")
        '
        'CRInstall
        '
        Me.CRInstall.AutoSize = True
        Me.CRInstall.Checked = True
        Me.CRInstall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CRInstall.Location = New System.Drawing.Point(326, 42)
        Me.CRInstall.Name = "CRInstall"
        Me.CRInstall.Size = New System.Drawing.Size(128, 17)
        Me.CRInstall.TabIndex = 9
        Me.CRInstall.Text = "Install Citrix Receiver"
        Me.ToolTip1.SetToolTip(Me.CRInstall, "Allows installation of Citrix Receiver (not valid for VDA Core installation)")
        Me.CRInstall.UseVisualStyleBackColor = True
        '
        'Masterimage
        '
        Me.Masterimage.AutoSize = True
        Me.Masterimage.Location = New System.Drawing.Point(19, 65)
        Me.Masterimage.Name = "Masterimage"
        Me.Masterimage.Size = New System.Drawing.Size(90, 17)
        Me.Masterimage.TabIndex = 10
        Me.Masterimage.Text = "Master image"
        Me.ToolTip1.SetToolTip(Me.Masterimage, "Valid only when installing a VDA on a VM. Sets up the VDA as a master image.")
        Me.Masterimage.UseVisualStyleBackColor = True
        '
        'RemoteAssistance
        '
        Me.RemoteAssistance.AutoSize = True
        Me.RemoteAssistance.Checked = True
        Me.RemoteAssistance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RemoteAssistance.Location = New System.Drawing.Point(326, 20)
        Me.RemoteAssistance.Name = "RemoteAssistance"
        Me.RemoteAssistance.Size = New System.Drawing.Size(152, 17)
        Me.RemoteAssistance.TabIndex = 6
        Me.RemoteAssistance.Text = "Enable Remote Assistance"
        Me.ToolTip1.SetToolTip(Me.RemoteAssistance, "Enables the shadowing feature in Windows Remote Assistance for use with Director." & _
        " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you specify this option, Windows Remote Assi" & _
        "stance opens the dynamic ports in the firewall.")
        Me.RemoteAssistance.UseVisualStyleBackColor = True
        '
        'SilentMode
        '
        Me.SilentMode.AutoSize = True
        Me.SilentMode.Location = New System.Drawing.Point(19, 20)
        Me.SilentMode.Name = "SilentMode"
        Me.SilentMode.Size = New System.Drawing.Size(81, 17)
        Me.SilentMode.TabIndex = 4
        Me.SilentMode.Text = "Silent mode"
        Me.ToolTip1.SetToolTip(Me.SilentMode, resources.GetString("SilentMode.ToolTip"))
        Me.SilentMode.UseVisualStyleBackColor = True
        '
        'CEIP
        '
        Me.CEIP.AutoSize = True
        Me.CEIP.Location = New System.Drawing.Point(19, 42)
        Me.CEIP.Name = "CEIP"
        Me.CEIP.Size = New System.Drawing.Size(153, 17)
        Me.CEIP.TabIndex = 7
        Me.CEIP.Text = "Disable Experience Metrics"
        Me.ToolTip1.SetToolTip(Me.CEIP, "Prevents the automatic upload of analytics collected during installation, upgrade" & _
        ", or removal to Citrix.")
        Me.CEIP.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.servervdi)
        Me.GroupBox3.Controls.Add(Me.remotepc)
        Me.GroupBox3.Controls.Add(Me.baseimage)
        Me.GroupBox3.Controls.Add(Me.WDDM)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 139)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 107)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Workstation only options "
        '
        'servervdi
        '
        Me.servervdi.AutoSize = True
        Me.servervdi.Location = New System.Drawing.Point(6, 81)
        Me.servervdi.Name = "servervdi"
        Me.servervdi.Size = New System.Drawing.Size(78, 17)
        Me.servervdi.TabIndex = 23
        Me.servervdi.Text = "Server VDI"
        Me.ToolTip1.SetToolTip(Me.servervdi, "Installs a VDA for Desktop OS on a supported Windows server.")
        Me.servervdi.UseVisualStyleBackColor = True
        '
        'remotepc
        '
        Me.remotepc.AutoSize = True
        Me.remotepc.Location = New System.Drawing.Point(6, 60)
        Me.remotepc.Name = "remotepc"
        Me.remotepc.Size = New System.Drawing.Size(133, 17)
        Me.remotepc.TabIndex = 22
        Me.remotepc.Text = "Remote PC installation"
        Me.ToolTip1.SetToolTip(Me.remotepc, resources.GetString("remotepc.ToolTip"))
        Me.remotepc.UseVisualStyleBackColor = True
        '
        'baseimage
        '
        Me.baseimage.AutoSize = True
        Me.baseimage.Location = New System.Drawing.Point(6, 20)
        Me.baseimage.Name = "baseimage"
        Me.baseimage.Size = New System.Drawing.Size(82, 17)
        Me.baseimage.TabIndex = 20
        Me.baseimage.Text = "Base Image"
        Me.ToolTip1.SetToolTip(Me.baseimage, "Valid only when installing a VDA for Desktop OS on a VM. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enables the use of Person" & _
        "al vDisks with a master image..")
        Me.baseimage.UseVisualStyleBackColor = True
        '
        'WDDM
        '
        Me.WDDM.AutoSize = True
        Me.WDDM.Location = New System.Drawing.Point(6, 39)
        Me.WDDM.Name = "WDDM"
        Me.WDDM.Size = New System.Drawing.Size(155, 17)
        Me.WDDM.TabIndex = 21
        Me.WDDM.Text = "Disable Citrix WDDM Driver"
        Me.ToolTip1.SetToolTip(Me.WDDM, "Valid only on Windows 7 machines that do not include a WDDM driver. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disables installa" & _
        "tion of the Citrix WDDM driver.")
        Me.WDDM.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StandaloneVDAInstaller)
        Me.GroupBox1.Controls.Add(Me.VDAWKSCore)
        Me.GroupBox1.Controls.Add(Me.VDAWKS)
        Me.GroupBox1.Controls.Add(Me.VDAServer)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(199, 118)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Type of VDA "
        '
        'StandaloneVDAInstaller
        '
        Me.StandaloneVDAInstaller.AutoSize = True
        Me.StandaloneVDAInstaller.Location = New System.Drawing.Point(6, 21)
        Me.StandaloneVDAInstaller.Name = "StandaloneVDAInstaller"
        Me.StandaloneVDAInstaller.Size = New System.Drawing.Size(145, 17)
        Me.StandaloneVDAInstaller.TabIndex = 0
        Me.StandaloneVDAInstaller.Text = "Standalone VDA Installer"
        Me.StandaloneVDAInstaller.UseVisualStyleBackColor = True
        '
        'VDAWKSCore
        '
        Me.VDAWKSCore.AutoSize = True
        Me.VDAWKSCore.Enabled = False
        Me.VDAWKSCore.Location = New System.Drawing.Point(6, 91)
        Me.VDAWKSCore.Name = "VDAWKSCore"
        Me.VDAWKSCore.Size = New System.Drawing.Size(166, 17)
        Me.VDAWKSCore.TabIndex = 3
        Me.VDAWKSCore.Text = "VDA Core for Workstation OS"
        Me.VDAWKSCore.UseVisualStyleBackColor = True
        '
        'VDAWKS
        '
        Me.VDAWKS.AutoSize = True
        Me.VDAWKS.Enabled = False
        Me.VDAWKS.Location = New System.Drawing.Point(6, 66)
        Me.VDAWKS.Name = "VDAWKS"
        Me.VDAWKS.Size = New System.Drawing.Size(140, 17)
        Me.VDAWKS.TabIndex = 2
        Me.VDAWKS.Text = "VDA for Workstation OS"
        Me.VDAWKS.UseVisualStyleBackColor = True
        '
        'VDAServer
        '
        Me.VDAServer.AutoSize = True
        Me.VDAServer.Checked = True
        Me.VDAServer.Enabled = False
        Me.VDAServer.Location = New System.Drawing.Point(6, 44)
        Me.VDAServer.Name = "VDAServer"
        Me.VDAServer.Size = New System.Drawing.Size(114, 17)
        Me.VDAServer.TabIndex = 1
        Me.VDAServer.TabStop = True
        Me.VDAServer.Text = "VDA for Server OS"
        Me.VDAServer.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.siteguid)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.DDCRemove)
        Me.TabPage2.Controls.Add(Me.DDCAdd)
        Me.TabPage2.Controls.Add(Me.DDC1)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(740, 293)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " Controllers - Site "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'siteguid
        '
        Me.siteguid.Location = New System.Drawing.Point(109, 14)
        Me.siteguid.Name = "siteguid"
        Me.siteguid.Size = New System.Drawing.Size(238, 21)
        Me.siteguid.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.siteguid, resources.GetString("siteguid.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Site GUID"
        '
        'DDCRemove
        '
        Me.DDCRemove.Enabled = False
        Me.DDCRemove.Location = New System.Drawing.Point(415, 49)
        Me.DDCRemove.Name = "DDCRemove"
        Me.DDCRemove.Size = New System.Drawing.Size(33, 23)
        Me.DDCRemove.TabIndex = 3
        Me.DDCRemove.Text = " -  "
        Me.ToolTip1.SetToolTip(Me.DDCRemove, "Click to remove the last controler FQDN")
        Me.DDCRemove.UseVisualStyleBackColor = True
        '
        'DDCAdd
        '
        Me.DDCAdd.Location = New System.Drawing.Point(362, 49)
        Me.DDCAdd.Name = "DDCAdd"
        Me.DDCAdd.Size = New System.Drawing.Size(33, 23)
        Me.DDCAdd.TabIndex = 2
        Me.DDCAdd.Text = " + "
        Me.ToolTip1.SetToolTip(Me.DDCAdd, "Click to add another controler FQDN")
        Me.DDCAdd.UseVisualStyleBackColor = True
        '
        'DDC1
        '
        Me.DDC1.Location = New System.Drawing.Point(109, 46)
        Me.DDC1.Name = "DDC1"
        Me.DDC1.Size = New System.Drawing.Size(238, 21)
        Me.DDC1.TabIndex = 1
        Me.DDC1.Text = "controler.fqdn"
        Me.ToolTip1.SetToolTip(Me.DDC1, "FQDNs of Controller with which the VDA can communicate")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Controlers FQDN"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FW_HDXUDP)
        Me.TabPage3.Controls.Add(Me.FW_HDX)
        Me.TabPage3.Controls.Add(Me.FW_Framehawk)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(740, 293)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = " Firewall "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'FW_HDXUDP
        '
        Me.FW_HDXUDP.AutoSize = True
        Me.FW_HDXUDP.Location = New System.Drawing.Point(181, 27)
        Me.FW_HDXUDP.Name = "FW_HDXUDP"
        Me.FW_HDXUDP.Size = New System.Drawing.Size(135, 17)
        Me.FW_HDXUDP.TabIndex = 6
        Me.FW_HDXUDP.Text = "Enable HDX  UDP ports"
        Me.ToolTip1.SetToolTip(Me.FW_HDXUDP, resources.GetString("FW_HDXUDP.ToolTip"))
        Me.FW_HDXUDP.UseVisualStyleBackColor = True
        '
        'FW_HDX
        '
        Me.FW_HDX.AutoSize = True
        Me.FW_HDX.Location = New System.Drawing.Point(17, 60)
        Me.FW_HDX.Name = "FW_HDX"
        Me.FW_HDX.Size = New System.Drawing.Size(109, 17)
        Me.FW_HDX.TabIndex = 5
        Me.FW_HDX.Text = "Enable HDX ports"
        Me.ToolTip1.SetToolTip(Me.FW_HDX, resources.GetString("FW_HDX.ToolTip"))
        Me.FW_HDX.UseVisualStyleBackColor = True
        '
        'FW_Framehawk
        '
        Me.FW_Framehawk.AutoSize = True
        Me.FW_Framehawk.Location = New System.Drawing.Point(17, 27)
        Me.FW_Framehawk.Name = "FW_Framehawk"
        Me.FW_Framehawk.Size = New System.Drawing.Size(104, 17)
        Me.FW_Framehawk.TabIndex = 4
        Me.FW_Framehawk.Text = "Framehawk Port"
        Me.ToolTip1.SetToolTip(Me.FW_Framehawk, "Opens the UDP ports used by Framehawk.")
        Me.FW_Framehawk.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Smarttoolsagent)
        Me.TabPage4.Controls.Add(Me.CitrixSupportabilityTools)
        Me.TabPage4.Controls.Add(Me.PDFPrinter)
        Me.TabPage4.Controls.Add(Me.Excl_Telem)
        Me.TabPage4.Controls.Add(Me.Excl_AppV)
        Me.TabPage4.Controls.Add(Me.Excl_MIS)
        Me.TabPage4.Controls.Add(Me.Excl_UPM)
        Me.TabPage4.Controls.Add(Me.Excl_UPMWMI)
        Me.TabPage4.Controls.Add(Me.Excl_UPS)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.Excl_pvd)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(740, 293)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = " Excluded Components"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Smarttoolsagent
        '
        Me.Smarttoolsagent.AutoSize = True
        Me.Smarttoolsagent.Location = New System.Drawing.Point(230, 170)
        Me.Smarttoolsagent.Name = "Smarttoolsagent"
        Me.Smarttoolsagent.Size = New System.Drawing.Size(113, 17)
        Me.Smarttoolsagent.TabIndex = 18
        Me.Smarttoolsagent.Text = "Smart Tools agent"
        Me.ToolTip1.SetToolTip(Me.Smarttoolsagent, "Valid only on VDA7.17 and higher")
        Me.Smarttoolsagent.UseVisualStyleBackColor = True
        '
        'CitrixSupportabilityTools
        '
        Me.CitrixSupportabilityTools.AutoSize = True
        Me.CitrixSupportabilityTools.Location = New System.Drawing.Point(18, 170)
        Me.CitrixSupportabilityTools.Name = "CitrixSupportabilityTools"
        Me.CitrixSupportabilityTools.Size = New System.Drawing.Size(148, 17)
        Me.CitrixSupportabilityTools.TabIndex = 17
        Me.CitrixSupportabilityTools.Text = "Citrix Supportability Tools"
        Me.ToolTip1.SetToolTip(Me.CitrixSupportabilityTools, "Valid only on VDA7.17 and higher")
        Me.CitrixSupportabilityTools.UseVisualStyleBackColor = True
        '
        'PDFPrinter
        '
        Me.PDFPrinter.AutoSize = True
        Me.PDFPrinter.Location = New System.Drawing.Point(230, 147)
        Me.PDFPrinter.Name = "PDFPrinter"
        Me.PDFPrinter.Size = New System.Drawing.Size(140, 17)
        Me.PDFPrinter.TabIndex = 16
        Me.PDFPrinter.Text = "Citrix PDF Printer Driver"
        Me.ToolTip1.SetToolTip(Me.PDFPrinter, "Valid only on VDA7.16 and higher")
        Me.PDFPrinter.UseVisualStyleBackColor = True
        '
        'Excl_Telem
        '
        Me.Excl_Telem.AutoSize = True
        Me.Excl_Telem.Location = New System.Drawing.Point(230, 124)
        Me.Excl_Telem.Name = "Excl_Telem"
        Me.Excl_Telem.Size = New System.Drawing.Size(140, 17)
        Me.Excl_Telem.TabIndex = 15
        Me.Excl_Telem.Text = "Citrix Telemetry Service"
        Me.ToolTip1.SetToolTip(Me.Excl_Telem, resources.GetString("Excl_Telem.ToolTip"))
        Me.Excl_Telem.UseVisualStyleBackColor = True
        '
        'Excl_AppV
        '
        Me.Excl_AppV.AutoSize = True
        Me.Excl_AppV.Location = New System.Drawing.Point(18, 147)
        Me.Excl_AppV.Name = "Excl_AppV"
        Me.Excl_AppV.Size = New System.Drawing.Size(205, 17)
        Me.Excl_AppV.TabIndex = 14
        Me.Excl_AppV.Text = "Citrix Personalization for App-V - VDA"
        Me.Excl_AppV.UseVisualStyleBackColor = True
        '
        'Excl_MIS
        '
        Me.Excl_MIS.AutoSize = True
        Me.Excl_MIS.Location = New System.Drawing.Point(18, 101)
        Me.Excl_MIS.Name = "Excl_MIS"
        Me.Excl_MIS.Size = New System.Drawing.Size(144, 17)
        Me.Excl_MIS.TabIndex = 13
        Me.Excl_MIS.Text = "Machine Identity Service"
        Me.Excl_MIS.UseVisualStyleBackColor = True
        '
        'Excl_UPM
        '
        Me.Excl_UPM.AutoSize = True
        Me.Excl_UPM.Location = New System.Drawing.Point(18, 124)
        Me.Excl_UPM.Name = "Excl_UPM"
        Me.Excl_UPM.Size = New System.Drawing.Size(154, 17)
        Me.Excl_UPM.TabIndex = 12
        Me.Excl_UPM.Text = "Citrix User Profile Manager"
        Me.ToolTip1.SetToolTip(Me.Excl_UPM, resources.GetString("Excl_UPM.ToolTip"))
        Me.Excl_UPM.UseVisualStyleBackColor = True
        '
        'Excl_UPMWMI
        '
        Me.Excl_UPMWMI.AutoSize = True
        Me.Excl_UPMWMI.Location = New System.Drawing.Point(230, 78)
        Me.Excl_UPMWMI.Name = "Excl_UPMWMI"
        Me.Excl_UPMWMI.Size = New System.Drawing.Size(210, 17)
        Me.Excl_UPMWMI.TabIndex = 11
        Me.Excl_UPMWMI.Text = "Citrix User Profile Manager WMI Plugin"
        Me.Excl_UPMWMI.UseVisualStyleBackColor = True
        '
        'Excl_UPS
        '
        Me.Excl_UPS.AutoSize = True
        Me.Excl_UPS.Location = New System.Drawing.Point(230, 101)
        Me.Excl_UPS.Name = "Excl_UPS"
        Me.Excl_UPS.Size = New System.Drawing.Size(153, 17)
        Me.Excl_UPS.TabIndex = 10
        Me.Excl_UPS.Text = "Citrix Universal Print Client"
        Me.Excl_UPS.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(681, 47)
        Me.Label2.TabIndex = 9
        Me.Label2.Tag = ""
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Excl_pvd
        '
        Me.Excl_pvd.AutoSize = True
        Me.Excl_pvd.Checked = True
        Me.Excl_pvd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Excl_pvd.Location = New System.Drawing.Point(18, 78)
        Me.Excl_pvd.Name = "Excl_pvd"
        Me.Excl_pvd.Size = New System.Drawing.Size(95, 17)
        Me.Excl_pvd.TabIndex = 8
        Me.Excl_pvd.Text = "Personal vDisk"
        Me.ToolTip1.SetToolTip(Me.Excl_pvd, "Personal vDisk and AppDisks are depreciated. Citrix AppLayering")
        Me.Excl_pvd.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.reconfig_noreboot)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.reconfig_silent)
        Me.TabPage5.Controls.Add(Me.vdaport)
        Me.TabPage5.Controls.Add(Me.portnumber)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(740, 293)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = " Reconfigure VDA "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'reconfig_noreboot
        '
        Me.reconfig_noreboot.AutoSize = True
        Me.reconfig_noreboot.Location = New System.Drawing.Point(18, 105)
        Me.reconfig_noreboot.Name = "reconfig_noreboot"
        Me.reconfig_noreboot.Size = New System.Drawing.Size(105, 17)
        Me.reconfig_noreboot.TabIndex = 30
        Me.reconfig_noreboot.Text = "Suppress reboot"
        Me.ToolTip1.SetToolTip(Me.reconfig_noreboot, "Prevents a restart after installation. The VDA cannot be used until after a resta" & _
        "rt.")
        Me.reconfig_noreboot.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(500, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "In addition to the Firewall and Controllers tabs, specify the additional options " & _
            "below for reconfiguration"
        '
        'reconfig_silent
        '
        Me.reconfig_silent.AutoSize = True
        Me.reconfig_silent.Location = New System.Drawing.Point(18, 77)
        Me.reconfig_silent.Name = "reconfig_silent"
        Me.reconfig_silent.Size = New System.Drawing.Size(81, 17)
        Me.reconfig_silent.TabIndex = 28
        Me.reconfig_silent.Text = "Silent mode"
        Me.ToolTip1.SetToolTip(Me.reconfig_silent, resources.GetString("reconfig_silent.ToolTip"))
        Me.reconfig_silent.UseVisualStyleBackColor = True
        '
        'vdaport
        '
        Me.vdaport.Enabled = False
        Me.vdaport.Location = New System.Drawing.Point(154, 46)
        Me.vdaport.Name = "vdaport"
        Me.vdaport.Size = New System.Drawing.Size(30, 21)
        Me.vdaport.TabIndex = 27
        Me.vdaport.Text = "80"
        '
        'portnumber
        '
        Me.portnumber.AutoSize = True
        Me.portnumber.Location = New System.Drawing.Point(18, 48)
        Me.portnumber.Name = "portnumber"
        Me.portnumber.Size = New System.Drawing.Size(130, 17)
        Me.portnumber.TabIndex = 26
        Me.portnumber.Text = "VDA Registration port"
        Me.ToolTip1.SetToolTip(Me.portnumber, "Port number to enable for communications between the VDA and the Controller. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The previously confi" & _
        "gured port is disabled, unless it is port 80.")
        Me.portnumber.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.remove_noreboot)
        Me.TabPage6.Controls.Add(Me.remove_sendexperiencemetrics)
        Me.TabPage6.Controls.Add(Me.removevda)
        Me.TabPage6.Controls.Add(Me.remove_silent)
        Me.TabPage6.Controls.Add(Me.removeCR)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(740, 293)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = " Uninstall VDA "
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'remove_noreboot
        '
        Me.remove_noreboot.AutoSize = True
        Me.remove_noreboot.Location = New System.Drawing.Point(193, 75)
        Me.remove_noreboot.Name = "remove_noreboot"
        Me.remove_noreboot.Size = New System.Drawing.Size(99, 17)
        Me.remove_noreboot.TabIndex = 10
        Me.remove_noreboot.Text = "Supress reboot"
        Me.ToolTip1.SetToolTip(Me.remove_noreboot, "Prevents a restart after installation. The VDA cannot be used until after a resta" & _
        "rt.")
        Me.remove_noreboot.UseVisualStyleBackColor = True
        '
        'remove_sendexperiencemetrics
        '
        Me.remove_sendexperiencemetrics.AutoSize = True
        Me.remove_sendexperiencemetrics.Location = New System.Drawing.Point(26, 122)
        Me.remove_sendexperiencemetrics.Name = "remove_sendexperiencemetrics"
        Me.remove_sendexperiencemetrics.Size = New System.Drawing.Size(143, 17)
        Me.remove_sendexperiencemetrics.TabIndex = 11
        Me.remove_sendexperiencemetrics.Text = "Send Experience Metrics"
        Me.ToolTip1.SetToolTip(Me.remove_sendexperiencemetrics, resources.GetString("remove_sendexperiencemetrics.ToolTip"))
        Me.remove_sendexperiencemetrics.UseVisualStyleBackColor = True
        '
        'removevda
        '
        Me.removevda.AutoSize = True
        Me.removevda.Checked = True
        Me.removevda.CheckState = System.Windows.Forms.CheckState.Checked
        Me.removevda.Location = New System.Drawing.Point(26, 26)
        Me.removevda.Name = "removevda"
        Me.removevda.Size = New System.Drawing.Size(89, 17)
        Me.removevda.TabIndex = 7
        Me.removevda.Text = "Uninstall VDA"
        Me.ToolTip1.SetToolTip(Me.removevda, "This option will remove the VDA")
        Me.removevda.UseVisualStyleBackColor = True
        '
        'remove_silent
        '
        Me.remove_silent.AutoSize = True
        Me.remove_silent.Location = New System.Drawing.Point(26, 75)
        Me.remove_silent.Name = "remove_silent"
        Me.remove_silent.Size = New System.Drawing.Size(81, 17)
        Me.remove_silent.TabIndex = 9
        Me.remove_silent.Text = "Silent mode"
        Me.ToolTip1.SetToolTip(Me.remove_silent, resources.GetString("remove_silent.ToolTip"))
        Me.remove_silent.UseVisualStyleBackColor = True
        '
        'removeCR
        '
        Me.removeCR.AutoSize = True
        Me.removeCR.Checked = True
        Me.removeCR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.removeCR.Location = New System.Drawing.Point(193, 26)
        Me.removeCR.Name = "removeCR"
        Me.removeCR.Size = New System.Drawing.Size(139, 17)
        Me.removeCR.TabIndex = 8
        Me.removeCR.Text = "Uninstall Citrix Receiver"
        Me.ToolTip1.SetToolTip(Me.removeCR, "This option will remove the Citrix Receiver")
        Me.removeCR.UseVisualStyleBackColor = True
        '
        'Reset
        '
        Me.Reset.BackColor = System.Drawing.Color.White
        Me.Reset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Reset.Location = New System.Drawing.Point(618, 16)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(129, 28)
        Me.Reset.TabIndex = 5
        Me.Reset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.Reset, "Click here to reset all options to default.")
        Me.Reset.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(472, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 28)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Save as batch file"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click here to generate the command line based on the current selected options." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The generated" & _
        " output will be copied to the clipboard and save to the prompted location.")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(34, 22)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Install"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(117, 22)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(83, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Reconfigure"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(222, 22)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Uninstall"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Textoutput
        '
        Me.Textoutput.Enabled = False
        Me.Textoutput.Location = New System.Drawing.Point(16, 376)
        Me.Textoutput.Multiline = True
        Me.Textoutput.Name = "Textoutput"
        Me.Textoutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Textoutput.Size = New System.Drawing.Size(740, 99)
        Me.Textoutput.TabIndex = 12
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(773, 481)
        Me.Controls.Add(Me.Textoutput)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Reset)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CmdLine)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Citrix VDA CommandLine Helper"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdLine As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StandaloneVDAInstaller As System.Windows.Forms.CheckBox
    Friend WithEvents VDAWKSCore As System.Windows.Forms.RadioButton
    Friend WithEvents VDAWKS As System.Windows.Forms.RadioButton
    Friend WithEvents VDAServer As System.Windows.Forms.RadioButton
    Friend WithEvents Reset As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents baseimage As System.Windows.Forms.CheckBox
    Friend WithEvents SilentMode As System.Windows.Forms.CheckBox
    Friend WithEvents CRInstall As System.Windows.Forms.CheckBox
    Friend WithEvents DDCRemove As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DDCAdd As System.Windows.Forms.Button
    Friend WithEvents DDC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RT_Audio As System.Windows.Forms.CheckBox
    Friend WithEvents HDX3DPro As System.Windows.Forms.CheckBox
    Friend WithEvents CEIP As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents FW_HDXUDP As System.Windows.Forms.CheckBox
    Friend WithEvents FW_HDX As System.Windows.Forms.CheckBox
    Friend WithEvents FW_Framehawk As System.Windows.Forms.CheckBox
    Friend WithEvents RemoteAssistance As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Excl_Telem As System.Windows.Forms.CheckBox
    Friend WithEvents Excl_AppV As System.Windows.Forms.CheckBox
    Friend WithEvents Excl_MIS As System.Windows.Forms.CheckBox
    Friend WithEvents Excl_UPM As System.Windows.Forms.CheckBox
    Friend WithEvents Excl_UPMWMI As System.Windows.Forms.CheckBox
    Friend WithEvents Excl_UPS As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Excl_pvd As System.Windows.Forms.CheckBox
    Friend WithEvents Installlocation As System.Windows.Forms.TextBox
    Friend WithEvents InstallDir As System.Windows.Forms.CheckBox
    Friend WithEvents HDXFlashv1 As System.Windows.Forms.CheckBox
    Friend WithEvents Logpathlocation As System.Windows.Forms.TextBox
    Friend WithEvents LogPath As System.Windows.Forms.CheckBox
    Friend WithEvents Masterimage As System.Windows.Forms.CheckBox
    Friend WithEvents WDDM As System.Windows.Forms.CheckBox
    Friend WithEvents WinMediaAck As System.Windows.Forms.CheckBox
    Friend WithEvents CtxOptimize As System.Windows.Forms.CheckBox
    Friend WithEvents noreboot As System.Windows.Forms.CheckBox
    Friend WithEvents NoDesktopExperience As System.Windows.Forms.CheckBox
    Friend WithEvents remotepc As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents vdaport As System.Windows.Forms.TextBox
    Friend WithEvents portnumber As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents reconfig_silent As System.Windows.Forms.CheckBox
    Friend WithEvents siteguid As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents removevda As System.Windows.Forms.CheckBox
    Friend WithEvents removeCR As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Textoutput As System.Windows.Forms.TextBox
    Friend WithEvents reconfig_noreboot As System.Windows.Forms.CheckBox
    Friend WithEvents sendexperiencemetrics As System.Windows.Forms.CheckBox
    Friend WithEvents remove_sendexperiencemetrics As System.Windows.Forms.CheckBox
    Friend WithEvents servervdi As System.Windows.Forms.CheckBox
    Friend WithEvents temppath As System.Windows.Forms.CheckBox
    Friend WithEvents tempfilelocation As System.Windows.Forms.TextBox
    Friend WithEvents virtualmachine As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents remove_noreboot As System.Windows.Forms.CheckBox
    Friend WithEvents remove_silent As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PDFPrinter As System.Windows.Forms.CheckBox
    Friend WithEvents Noresume As System.Windows.Forms.CheckBox
    Friend WithEvents CitrixSupportabilityTools As System.Windows.Forms.CheckBox
    Friend WithEvents Smarttoolsagent As System.Windows.Forms.CheckBox

End Class
