<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts Form1 as the program does, under Xvfb, with the wmic stand-in from stubs/ on
''' PATH, ticks and types as a user would, presses the buttons and reads what the window shows.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' BIOS vendor string that Start writes when no vendor is given. The tests use it as the
    ''' non-virtual case, where virtualmachine stays unticked and CtxOptimize stays disabled.
    ''' </summary>
    Private Const NoVmBios As String = "Phoenix Technologies LTD"
    ''' <summary>
    ''' The command Form1 builds before any control is touched. Every generated command ends with a
    ''' trailing space, so exact comparisons include it. Tests also expect this string again after
    ''' Reset.
    ''' </summary>
    Private Const Defaults As String = "XenDesktopVDASetup.exe /enable_remote_assistance /exclude ""Personal vDisk"" "

    ''' <summary>
    ''' Runs once, before the first Form1 is created. It climbs from the test output folder, one
    ''' parent per pass, until it reaches a folder that contains stubs. It then puts stubs first on
    ''' PATH so programs there are found before same-named ones on the system PATH.
    ''' </summary>
    Shared Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(dir.FullName, "stubs"))
            dir = dir.Parent
        Loop
        ' The change is process-wide and stays in effect for every test in the class, so it is
        ' done once here rather than in Start.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(dir.FullName, "stubs") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>Shows a new Form1 on a machine whose BIOS vendor is the one given.</summary>
    Private Shared Function Start(Optional biosVendor As String = NoVmBios) As Form1
        ' Every Start call shares this one temp folder and the process-wide WMIC_DMI variable, and
        ' each call overwrites bios_vendor. Two Starts at once could read each other's vendor,
        ' which is why the assembly attribute turns off parallel test runs.
        Dim dmi As String = Path.Combine(Path.GetTempPath(), "CtxVDACmdLine-dmi")
        ' CreateDirectory returns without error when the folder already exists, so later calls
        ' simply reuse it.
        Directory.CreateDirectory(dmi)
        File.WriteAllText(Path.Combine(dmi, "bios_vendor"), biosVendor)
        ' Both the file and the variable must be in place before New and Show, because tests
        ' assert the vendor's effect on virtualmachine right after Start returns.
        Environment.SetEnvironmentVariable("WMIC_DMI", dmi)
        Dim f As New Form1()
        ' Show, unlike ShowDialog, returns at once, so the test thread can drive the controls
        ' directly. The caller's Using block disposes the form.
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Each click rebuilds the whole command from the current control state rather than appending
    ''' to it. That is why tests can toggle options and compare full strings again.
    ''' </summary>
    Private Shared Function Generate(f As Form1) As String
        f.CmdLine.PerformClick()
        Return f.Textoutput.Text
    End Function

    ''' <summary>Clicks a button that opens a modal dialog, and lets answer act on it once shown.</summary>
    Private Shared Sub WithDialog(click As Button, answer As Action(Of Form))
        ' A modal dialog blocks PerformClick until it closes, so nothing after the click can
        ' answer it. Instead this WinForms timer ticks every 100 ms on the UI thread, and the
        ' dialog's own message loop keeps dispatching those ticks while the click is still
        ' waiting.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Before the dialog appears, no open form reports Modal and the
                                   ' tick just returns, so the search repeats 100 ms later.
                                   Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal)
                                   If d Is Nothing Then Return
                                   ' The timer is stopped before answer runs, so answer acts once
                                   ' even if it pumps messages while it closes the dialog.
                                   t.Stop()
                                   answer(d)
                               End Sub
            ' The timer must start before the click, because the click does not return until
            ' answer has closed the dialog.
            t.Start()
            click.PerformClick()
        End Using
    End Sub

    ''' <summary>Clicks a button that opens a message box, answers it and returns its message.</summary>
    Private Shared Function Answer(click As Button, reply As String) As String
        ' The message is captured inside the callback, which runs during the click. It must be
        ' read before the reply button closes the dialog.
        Dim message As String = Nothing
        WithDialog(click, Sub(d)
                              ' Mono's message box draws its text itself and keeps it in this field.
                              message = CStr(d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d))
                              ' Picks the button whose caption matches reply exactly, for example
                              ' Yes, No or OK; First throws if no caption matches.
                              d.Controls.OfType(Of Button)().First(Function(b) b.Text = reply).PerformClick()
                          End Sub)
        Return message
    End Function

    ''' <summary>
    ''' Two forms in turn. A virtual vendor string ticks virtualmachine and enables and ticks
    ''' CtxOptimize; the default vendor leaves all three off.
    ''' </summary>
    <Fact>
    Public Sub StartChecksVirtualMachineOnlyForAVirtualBios()
        Using f As Form1 = Start("VMware, Inc.")
            Assert.True(f.virtualmachine.Checked)
            Assert.True(f.CtxOptimize.Enabled)
            Assert.True(f.CtxOptimize.Checked)
        End Using
        Using f As Form1 = Start()
            Assert.False(f.virtualmachine.Checked)
            Assert.False(f.CtxOptimize.Enabled)
            Assert.False(f.CtxOptimize.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' Flags come out in Form1's fixed order, not the order they were ticked. For example,
    ''' /nocitrixwddm precedes /noreboot and /quiet even though WDDM was ticked after them.
    ''' </summary>
    <Fact>
    Public Sub InstallCommandTakesOneFlagPerTickedOption()
        Using f As Form1 = Start()
            Assert.Equal(Defaults, Generate(f))
            f.SilentMode.Checked = True
            f.noreboot.Checked = True
            f.InstallDir.Checked = True
            f.Installlocation.Text = "D:\VDA"
            f.WDDM.Checked = True
            f.HDX3DPro.Checked = True
            f.WinMediaAck.Checked = True
            f.FW_HDXUDP.Checked = True
            f.Excl_Telem.Checked = True
            ' The ticked telemetry exclusion joins the default exclusion as comma-separated quoted
            ' captions after a single /exclude.
            Dim expected As String = "XenDesktopVDASetup.exe /nocitrixwddm /noreboot /quiet /enable_remote_assistance /enable_hdx_3d_pro " &
                "/installdir ""D:\VDA"" /no_mediafoundation_ack /enable_hdx_udp_ports /exclude ""Citrix Telemetry Service"",""Personal vDisk"" "
            Assert.Equal(expected, Generate(f))
            ' The generate click also copies the command to the clipboard and enables Button1,
            ' which the save test relies on.
            Assert.Equal(expected, Clipboard.GetText())
            Assert.True(f.Button1.Enabled)
            f.sendexperiencemetrics.Checked = True
            f.CEIP.Checked = True
            ' Ticking both sendexperiencemetrics and CEIP inserts /disableexperiencemetrics right
            ' after /enable_remote_assistance and leaves every other flag unchanged.
            Assert.Equal(expected.Replace("/enable_remote_assistance ", "/enable_remote_assistance /disableexperiencemetrics "), Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub StandaloneCoreInstallerDropsReceiverAndLocksExclusions()
        Using f As Form1 = Start()
            f.StandaloneVDAInstaller.Checked = True
            f.VDAWKSCore.Checked = True
            Assert.False(f.CRInstall.Enabled)
            Assert.False(f.TabPage4.Enabled)
            Assert.Equal("VDAWorkstationCoreSetup.exe /enable_remote_assistance /components VDA ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub ControllersComeFromTheBoxesAndTheLastBoxCanBeRemoved()
        Using f As Form1 = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            f.DDC1.Text = "ddc1.lab.local"
            f.DDCAdd.PerformClick()
            ' Boxes added at run time have no field on Form1, so they are found by name in
            ' TabPage2.Controls.
            f.TabPage2.Controls("DDC2").Text = "ddc2.lab.local"
            ' Controller names are joined with single spaces inside one quoted /controllers value,
            ' placed before /enable_remote_assistance.
            Assert.Equal("XenDesktopVDASetup.exe /controllers ""ddc1.lab.local ddc2.lab.local"" /enable_remote_assistance /exclude ""Personal vDisk"" ", Generate(f))
            ' The confirmation quotes the last box's text. Answering Yes deletes that box, and
            ' with only DDC1 left DDCRemove is disabled.
            Assert.Equal("Delete entry :" & vbCrLf & "ddc2.lab.local", Answer(f.DDCRemove, "Yes"))
            Assert.False(f.TabPage2.Controls.ContainsKey("DDC2"))
            Assert.False(f.DDCRemove.Enabled)
            Assert.Equal("XenDesktopVDASetup.exe /controllers ""ddc1.lab.local"" /enable_remote_assistance /exclude ""Personal vDisk"" ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub ReconfigureCommand()
        Using f As Form1 = Start()
            f.RadioButton2.Checked = True
            f.reconfig_noreboot.Checked = True
            f.reconfig_silent.Checked = True
            f.portnumber.Checked = True
            f.vdaport.Text = "8080"
            f.FW_HDX.Checked = True
            f.DDC1.Text = "ddc1.lab.local"
            Assert.Equal("XenDesktopVDASetup.exe /reconfigure /noreboot /enable_hdx_ports /quiet /portnumber 8080 /controllers ""ddc1.lab.local"" ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub UninstallCommand()
        Using f As Form1 = Start()
            f.RadioButton3.Checked = True
            Assert.Equal("XenDesktopVDASetup.exe /removeall ", Generate(f))
            f.remove_sendexperiencemetrics.Checked = True
            f.remove_noreboot.Checked = True
            f.remove_silent.Checked = True
            Assert.Equal("XenDesktopVDASetup.exe /removeall /sendexperiencemetrics /noreboot /quiet ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheCommandToABatchFile()
        Dim batch As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cmd")
        Using f As Form1 = Start()
            f.RadioButton3.Checked = True
            Dim command As String = Generate(f)
            ' Button1 opens a save dialog. The callback finds the file-name combo by the default
            ' name Form1 proposes, replaces it with the temp path and presses Save.
            WithDialog(f.Button1, Sub(d)
                                      d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "CitrixVDAInstall.cmd").Text = batch
                                      d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                  End Sub)
            ' The batch file must hold exactly three lines: echo off, a banner, and the generated
            ' command unchanged.
            Assert.Equal({"@echo off", "echo *** Citrix VDA Installation ***", command}, File.ReadAllLines(batch))
        End Using
    End Sub

    <Fact>
    Public Sub ResetRestoresDefaultsAndDropsAddedBoxes()
        Using f As Form1 = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            f.DDC1.Text = "ddc1.lab.local"
            f.DDCAdd.PerformClick()
            f.DDCAdd.PerformClick()
            f.SilentMode.Checked = True
            f.CRInstall.Checked = False
            f.RemoteAssistance.Checked = False
            f.InstallDir.Checked = True
            f.Installlocation.Text = "D:\VDA"
            f.RadioButton3.Checked = True
            f.removeCR.Checked = False
            Generate(f)
            f.Reset.PerformClick()
            Assert.False(f.TabPage2.Controls.ContainsKey("DDC2"))
            Assert.False(f.TabPage2.Controls.ContainsKey("DDC3"))
            ' The placeholder is what Reset restores, and Generate treats it as if the box were
            ' empty.
            Assert.Equal("controler.fqdn", f.DDC1.Text)
            Assert.Equal("", f.Textoutput.Text)
            Assert.False(f.Button1.Enabled)
            Assert.True(f.RadioButton1.Checked)
            Assert.Equal("C:\Program files\Citrix", f.Installlocation.Text)
            Assert.Equal(Defaults, Generate(f))
            f.RadioButton3.Checked = True
            Assert.Equal("XenDesktopVDASetup.exe /removeall ", Generate(f))
        End Using
        ' After virtualmachine is unticked by hand, Reset ticks it again for a virtual BIOS. The
        ' reset command then carries /virtualmachine /optimize, so Reset reapplies the detected
        ' vendor.
        Using f As Form1 = Start("VMware, Inc.")
            f.virtualmachine.Checked = False
            f.Reset.PerformClick()
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance /virtualmachine /optimize /exclude ""Personal vDisk"" ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub ResetEmptiesTheSiteGuidAndUnlocksTheWorkstationOptions()
        Using f As Form1 = Start()
            f.siteguid.Text = "5f3e1c2a-77aa-4b1e"
            f.Reset.PerformClick()
            Assert.True(f.DDC1.Enabled)
            Assert.True(f.DDCAdd.Enabled)
            Assert.Equal(Defaults, Generate(f))
            f.StandaloneVDAInstaller.Checked = True
            f.VDAWKS.Checked = True
            f.Reset.PerformClick()
            ' Each control's name is passed as the failure message, so a failure shows which
            ' option stayed locked.
            Assert.All({f.baseimage, f.WDDM, f.remotepc, f.servervdi}, Sub(c) Assert.True(c.Enabled, c.Name))
            f.baseimage.Checked = True
            f.WDDM.Checked = True
            f.servervdi.Checked = True
            ' Once unlocked, these options come out before /enable_remote_assistance, in the order
            ' /baseimage, /nocitrixwddm, /servervdi.
            Assert.Equal("XenDesktopVDASetup.exe /baseimage /nocitrixwddm /servervdi /enable_remote_assistance /exclude ""Personal vDisk"" ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub StandaloneTypePicksTheExecutable()
        Using f As Form1 = Start()
            f.StandaloneVDAInstaller.Checked = True
            ' The server executable is the default standalone type and keeps the default
            ' exclusion; the workstation type drops /exclude.
            Assert.Equal("VDAServerSetup.exe /enable_remote_assistance /exclude ""Personal vDisk"" ", Generate(f))
            f.VDAWKS.Checked = True
            Assert.Equal("VDAWorkstationSetup.exe /enable_remote_assistance ", Generate(f))
            f.StandaloneVDAInstaller.Checked = False
            ' Unticking standalone restores the combined executable, but the exclusion dropped by
            ' the workstation choice does not come back on its own.
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub SiteGuidAndControllersExcludeEachOther()
        Using f As Form1 = Start()
            f.DDC1.Text = "ddc1.lab.local"
            ' Any DDC1 text other than the placeholder disables siteguid. Restoring the
            ' placeholder counts as empty and enables it again.
            Assert.False(f.siteguid.Enabled)
            f.DDC1.Text = "controler.fqdn"
            Assert.True(f.siteguid.Enabled)
            f.siteguid.Text = "1234-abcd"
            Assert.False(f.DDC1.Enabled)
            Assert.False(f.DDCAdd.Enabled)
            ' A non-empty site GUID locks the controller boxes and is emitted unquoted after
            ' /site_guid.
            Assert.Equal("XenDesktopVDASetup.exe /site_guid 1234-abcd /enable_remote_assistance /exclude ""Personal vDisk"" ", Generate(f))
            f.siteguid.Text = ""
            Assert.True(f.DDC1.Enabled)
            Assert.True(f.DDCAdd.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PlaceholderAndEmptyControllerBoxesAreLeftOut()
        Using f As Form1 = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            For i As Integer = 2 To 4
                f.DDCAdd.PerformClick()
            Next
            f.TabPage2.Controls("DDC2").Text = "ddc2.lab.local"
            ' DDC2 already holds a name, yet no /controllers appears while DDC1 still shows its
            ' placeholder. DDC1 alone decides whether the flag is emitted.
            Assert.Equal(Defaults, Generate(f))
            f.DDC1.Text = "ddc1.lab.local"
            f.TabPage2.Controls("DDC3").Text = ""
            ' DDC3, now empty, and DDC4, still the placeholder, are skipped; only the two real
            ' names remain.
            Assert.Equal("XenDesktopVDASetup.exe /controllers ""ddc1.lab.local ddc2.lab.local"" /enable_remote_assistance /exclude ""Personal vDisk"" ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub SeventhControllerBoxIsRefusedAndNoKeepsTheLastBox()
        Using f As Form1 = Start()
            f.TabControl1.SelectedTab = f.TabPage2
            ' Five clicks add DDC2 to DDC6, reaching the limit of six boxes.
            For i As Integer = 2 To 6
                f.DDCAdd.PerformClick()
            Next
            ' Pins where Form1 lays out the sixth box; a change to the spacing between boxes
            ' changes this point.
            Assert.Equal(New System.Drawing.Point(109, 226), f.TabPage2.Controls("DDC6").Location)
            Assert.Equal("The maximum number allowed in the tool is 6", Answer(f.DDCAdd, "OK"))
            Assert.False(f.TabPage2.Controls.ContainsKey("DDC7"))
            ' The remove prompt shows DDC6's placeholder, so added boxes start with the
            ' placeholder text. Answering No leaves the box in place.
            Assert.Equal("Delete entry :" & vbCrLf & "controler.fqdn", Answer(f.DDCRemove, "No"))
            Assert.True(f.TabPage2.Controls.ContainsKey("DDC6"))
        End Using
    End Sub

    <Fact>
    Public Sub ComponentsVdaOnlyWithoutReceiver()
        Using f As Form1 = Start()
            f.CRInstall.Checked = False
            ' Unticking CRInstall adds /components VDA, placed between /enable_remote_assistance
            ' and /exclude.
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance /components VDA /exclude ""Personal vDisk"" ", Generate(f))
            f.StandaloneVDAInstaller.Checked = True
            f.VDAWKSCore.Checked = True
            f.VDAWKS.Checked = True
            ' Moving from the core type to the workstation type ticks CRInstall again, so the
            ' command no longer carries /components.
            Assert.True(f.CRInstall.Checked)
            Assert.Equal("VDAWorkstationSetup.exe /enable_remote_assistance ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub ExcludeListTakesTheTickedCaptionsOnly()
        Using f As Form1 = Start()
            f.PDFPrinter.Checked = True
            f.Excl_pvd.Checked = False
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance /exclude ""Citrix PDF Printer Driver"" ", Generate(f))
            f.PDFPrinter.Checked = False
            ' With every exclusion unticked, /exclude is left out entirely rather than emitted
            ' empty.
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub PathOptionsAreEmittedOnlyWhileTicked()
        Using f As Form1 = Start()
            f.LogPath.Checked = True
            f.Logpathlocation.Text = "D:\Logs"
            f.temppath.Checked = True
            f.tempfilelocation.Text = "D:\Temp"
            ' Each path is quoted after its flag; log path comes before temp dir.
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance /logpath ""D:\Logs"" /tempdir ""D:\Temp"" /exclude ""Personal vDisk"" ", Generate(f))
            f.LogPath.Checked = False
            f.temppath.Checked = False
            ' Unticking LogPath resets its text to the default, while unticking temppath disables
            ' its box.
            Assert.Equal("%TEMP%\Citrix\XenDesktop Installer", f.Logpathlocation.Text)
            Assert.False(f.tempfilelocation.Enabled)
            Assert.Equal(Defaults, Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub RealTimeAudioForcesTheHdxPorts()
        Using f As Form1 = Start()
            f.RT_Audio.Checked = True
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance /enable_real_time_transport /enable_hdx_ports /exclude ""Personal vDisk"" ", Generate(f))
            f.RT_Audio.Checked = False
            ' /enable_hdx_ports outlives RT_Audio: the port option that RT_Audio turns on is not
            ' cleared when RT_Audio is unticked.
            Assert.Equal("XenDesktopVDASetup.exe /enable_remote_assistance /enable_hdx_ports /exclude ""Personal vDisk"" ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub RemotePcClearsEveryExclusionAndLocksTheTab()
        Using f As Form1 = Start()
            ' Every exclusion is ticked first, so the emitted command shows that remotepc clears
            ' them all rather than merely locking the tab.
            For Each cb As CheckBox In f.TabPage4.Controls.OfType(Of CheckBox)()
                cb.Checked = True
            Next
            f.remotepc.Checked = True
            Assert.False(f.TabPage4.Enabled)
            Assert.Equal("XenDesktopVDASetup.exe /remotepc /enable_remote_assistance ", Generate(f))
            f.remotepc.Checked = False
            Assert.True(f.TabPage4.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UninstallRemovesOneComponentUnlessBothAreTicked()
        Using f As Form1 = Start()
            f.RadioButton3.Checked = True
            f.removevda.Checked = False
            ' Keeping only the receiver ticked gives /remove /components PLUGINS. Keeping only VDA
            ' gives /remove /components VDA. With neither ticked, only the executable remains.
            Assert.Equal("XenDesktopVDASetup.exe /remove /components PLUGINS ", Generate(f))
            f.removevda.Checked = True
            f.removeCR.Checked = False
            Assert.Equal("XenDesktopVDASetup.exe /remove /components VDA ", Generate(f))
            f.removevda.Checked = False
            Assert.Equal("XenDesktopVDASetup.exe ", Generate(f))
        End Using
    End Sub

    <Fact>
    Public Sub LeavingReconfigureClearsItsOptionsAndPutsThePortBackTo80()
        Using f As Form1 = Start()
            f.RadioButton2.Checked = True
            f.portnumber.Checked = True
            f.vdaport.Text = "8080"
            f.reconfig_silent.Checked = True
            ' Switching to install mode and back clears reconfig_silent and portnumber, returns
            ' vdaport to 80 and disables it, leaving /reconfigure alone.
            f.RadioButton1.Checked = True
            f.RadioButton2.Checked = True
            Assert.Equal("80", f.vdaport.Text)
            Assert.False(f.vdaport.Enabled)
            Assert.Equal("XenDesktopVDASetup.exe /reconfigure ", Generate(f))
        End Using
    End Sub
End Class
