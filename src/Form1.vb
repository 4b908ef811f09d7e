''' <summary>
''' Builds a command line for a VDA setup program from the form's controls, copies it to the
''' clipboard, and can save it as a batch file. Three mode radio buttons choose install, reconfigure
''' or remove. Their CheckedChanged handlers enable and disable tab pages so that only the chosen
''' mode's options can be edited, and CmdLine_Click reads the checked mode to build the string. The
''' other CheckedChanged handlers keep option dependencies by enabling, disabling and unchecking
''' other controls, so setting one box in code can start a chain through several handlers.
''' Controller text boxes are added and removed at run time on TabPage2, counted by DDCNb and named
''' by number, and Form1_Load probes the BIOS once to preset the virtual machine options that
''' Reset_Click later restores.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Count of controller boxes on TabPage2, DDC1 included. DDCAdd_Click raises it to at most 6,
    ''' and the newest box is the one named DDC followed by this value, which is how removal finds
    ''' it.
    ''' </summary>
    Private DDCNb As Integer = 1
    ''' <summary>This is set at load when the BIOS names a virtual machine, and Reset_Click reads it.</summary>
    Private VirtualBios As Boolean = False

    Private Sub StandaloneVDAInstaller_CheckedChanged(sender As Object, e As EventArgs) Handles StandaloneVDAInstaller.CheckedChanged
        ' Standalone mode unlocks the three installer-type boxes and clears server VDI. If the
        ' server type is already checked, its locks are applied again here, because
        ' VDAServer_CheckedChanged disables remote PC only when standalone is checked and will not
        ' fire again by itself.
        If StandaloneVDAInstaller.Checked = True Then
            VDAServer.Enabled = True
            VDAWKS.Enabled = True
            VDAWKSCore.Enabled = True
            servervdi.Enabled = False
            servervdi.Checked = False


            If VDAServer.Checked = True Then
                remotepc.Enabled = False
                remotepc.Checked = False
                WDDM.Enabled = False
                WDDM.Checked = False
                baseimage.Checked = False
                baseimage.Enabled = False
                Excl_pvd.Enabled = False
            End If

        Else
            ' The installer-type boxes are locked but keep their check state, and the options they
            ' may have locked are unlocked. Reset_Click calls this branch directly to undo
            ' VDAServer's locks.
            VDAServer.Enabled = False
            VDAWKS.Enabled = False
            VDAWKSCore.Enabled = False
            servervdi.Enabled = True
            remotepc.Enabled = True
            WDDM.Enabled = True
            baseimage.Enabled = True
            Excl_pvd.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Base image and remote PC follow the workstation type only in standalone mode. The last check
    ''' unlocks base image again whenever the combined installer is in use, whatever this box's
    ''' state.
    ''' </summary>
    Private Sub VDAWKS_CheckedChanged(sender As Object, e As EventArgs) Handles VDAWKS.CheckedChanged
        If VDAWKS.Checked = True Then
            baseimage.Enabled = True
            remotepc.Enabled = True
            WDDM.Enabled = True
        Else
            baseimage.Enabled = False
            remotepc.Enabled = False
        End If
        If StandaloneVDAInstaller.Checked = False Then
            baseimage.Enabled = True
        End If
    End Sub

    Private Sub VDAWKSCore_CheckedChanged(sender As Object, e As EventArgs) Handles VDAWKSCore.CheckedChanged
        ' The core workstation type clears and locks the receiver box, master image, remote PC,
        ' base image and server VDI, and disables the exclusion tab. With CRInstall unchecked,
        ' CmdLine_Click emits /components VDA.
        If VDAWKSCore.Checked = True Then
            CRInstall.Enabled = False
            CRInstall.Checked = False
            TabPage4.Enabled = False
            Masterimage.Enabled = False
            remotepc.Enabled = False
            remotepc.Checked = False
            Masterimage.Checked = False
            baseimage.Enabled = False
            baseimage.Checked = False
            servervdi.Checked = False
            servervdi.Enabled = False
        Else
            ' Unchecking unlocks those options and checks the receiver box again, but the other
            ' boxes stay unchecked.
            CRInstall.Enabled = True
            CRInstall.Checked = True
            TabPage4.Enabled = True
            Masterimage.Enabled = True
            remotepc.Enabled = True
            baseimage.Enabled = True
        End If
    End Sub

    Private Sub DDCAdd_Click(sender As Object, e As EventArgs) Handles DDCAdd.Click
        ' Allows six controller boxes at most. Each new box gets the next number, a placeholder
        ' text that CmdLine_Click skips, and a fixed slot 36 pixels below the previous one; for
        ' example, the fourth box goes to y 154.
        If DDCNb < 6 Then

            ' Create new TextBox for DDC entry
            Dim tbDDCEntry As New TextBox
            DDCNb = DDCNb + 1
            Me.DDCRemove.Enabled = True
            tbDDCEntry.Name = "DDC" + DDCNb.ToString
            tbDDCEntry.Text = "controler.fqdn"
            ' Tab order follows the box number, so box 3 gets TabIndex 4.
            tbDDCEntry.TabIndex = DDCNb + 1
            Select Case DDCNb
                Case 2
                    tbDDCEntry.Location = New System.Drawing.Point(109, 82)
                Case 3
                    tbDDCEntry.Location = New System.Drawing.Point(109, 118)
                Case 4
                    tbDDCEntry.Location = New System.Drawing.Point(109, 154)
                Case 5
                    tbDDCEntry.Location = New System.Drawing.Point(109, 190)
                Case 6
                    tbDDCEntry.Location = New System.Drawing.Point(109, 226)
            End Select
            tbDDCEntry.Width = 238
            tbDDCEntry.Height = 21
            ' Placing the box on TabPage2 is what lets DDCRemove_Click, Reset_Click and
            ' CmdLine_Click find it later.
            TabPage2.Controls.Add(tbDDCEntry)
        Else
            MsgBox("The maximum number allowed in the tool is 6", MsgBoxStyle.Information)

        End If
    End Sub

    Private Sub RT_Audio_CheckedChanged(sender As Object, e As EventArgs) Handles RT_Audio.CheckedChanged
        ' Real-time audio forces the HDX firewall box on. Unchecking audio leaves that box as it
        ' is.
        If RT_Audio.Checked = True Then
            FW_HDX.Checked = True
        End If
    End Sub

    Private Sub InstallDir_CheckedChanged(sender As Object, e As EventArgs) Handles InstallDir.CheckedChanged

        ' Checked means a custom path: the box is cleared and unlocked for typing. Unchecked puts
        ' the shown default back and locks it, and CmdLine_Click adds /installdir only when this
        ' is checked.
        If InstallDir.Checked = True Then
            Installlocation.Text = ""
            Installlocation.Enabled = True
        Else
            Installlocation.Text = "C:\Program Files\Citrix"
            Installlocation.Enabled = False
        End If
    End Sub

    Private Sub LogPath_CheckedChanged(sender As Object, e As EventArgs) Handles LogPath.CheckedChanged
        ' Same pattern as the install directory: the log path box is editable only while LogPath
        ' is checked.
        If LogPath.Checked = True Then
            Logpathlocation.Text = ""
            Logpathlocation.Enabled = True
        Else
            Logpathlocation.Text = "%TEMP%\Citrix\XenDesktop Installer"
            Logpathlocation.Enabled = False
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes fix the window at 789 by 520.
        Me.MaximumSize = New Size(789, 520)
        Me.MinimumSize = Me.MaximumSize
        TabPage5.Enabled = False
        TabPage6.Enabled = False
        WDDM.Enabled = True
        Excl_pvd.Enabled = True
        ' Runs wmic once and matches its lowercased output against three substrings. Any match
        ' counts as a virtual machine: it presets the virtualmachine and optimize boxes and
        ' records VirtualBios for Reset_Click.
        Dim biosstring As String = GetProcessText("wmic.exe", "bios get serialnumber, version")

        If biosstring.ToLower.Contains("vmware") = True Or biosstring.ToLower.Contains("xen") = True Or biosstring.ToLower.Contains("microsoft") = True Then
            CtxOptimize.Enabled = True
            CtxOptimize.Checked = True
            virtualmachine.Checked = True
            VirtualBios = True
        Else
            ' On other hardware the optimize box is locked off. Checking virtualmachine later
            ' unlocks it through virtualmachine_CheckedChanged.
            CtxOptimize.Enabled = False
            CtxOptimize.Checked = False
            virtualmachine.Checked = False
        End If


        ' The form starts in combined-installer mode, the same state that the unchecked branch of
        ' StandaloneVDAInstaller_CheckedChanged sets.
        VDAServer.Enabled = False
        VDAWKS.Enabled = False
        VDAWKSCore.Enabled = False
        servervdi.Enabled = True
        remotepc.Enabled = True
        WDDM.Enabled = True
        baseimage.Enabled = True
        Excl_pvd.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts a program without a window and returns everything it writes to standard output, so
    ''' the caller blocks until the program closes that output. Standard error is not redirected,
    ''' and the exit code is not read.
    ''' </summary>
    Public Shared Function GetProcessText(ByVal process As String, ByVal param As String, Optional ByVal workingDir As String = "") As String
        Using p As New Process
            p.StartInfo.FileName = process
            ' An empty workingDir leaves the process's working directory at its default.
            If workingDir <> "" Then p.StartInfo.WorkingDirectory = workingDir
            p.StartInfo.Arguments = param
            p.StartInfo.UseShellExecute = False
            p.StartInfo.CreateNoWindow = True
            p.StartInfo.RedirectStandardOutput = True
            p.Start()
            ' Output is read to the end before waiting, so the child cannot stall on a full pipe
            ' that nobody is draining.
            Dim s As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            Return s
        End Using
    End Function

    ''' <summary>
    ''' Reconfigure mode enables TabPage5 and switches to it, disables the install and exclusion
    ''' tabs, and clears any earlier output. Leaving this mode unchecks the reconfigure options so
    ''' they are not carried into a later command.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            TabPage5.Enabled = True
            TabPage4.Enabled = False
            TabPage1.Enabled = False
            TabControl1.SelectedTab = TabPage5
            FW_Framehawk.Enabled = False
            FW_HDXUDP.Enabled = False
            Textoutput.Text = ""
            Textoutput.Enabled = False
        Else
            TabPage4.Enabled = True
            TabPage1.Enabled = True
            TabPage5.Enabled = False
            FW_Framehawk.Enabled = True
            FW_HDXUDP.Enabled = True
            portnumber.Checked = False
            reconfig_noreboot.Checked = False
            reconfig_silent.Checked = False
        End If
    End Sub

    Private Sub DDCRemove_Click(sender As Object, e As EventArgs) Handles DDCRemove.Click
        ' Only the highest-numbered box can be removed, and it is found by the naming rule kept by
        ' DDCAdd_Click.
        Dim ddcid As Control() = TabPage2.Controls.Find("DDC" + DDCNb.ToString, True)
        ' The prompt shows the box's current text. Answering No changes nothing.
        If MsgBox("Delete entry :" + vbCrLf + ddcid(0).Text, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            TabPage2.Controls.Remove(ddcid(0))
            DDCNb = DDCNb - 1
            ' DDC1 is not created by DDCAdd_Click, so the button is disabled once it is the only
            ' box left.
            If DDCNb = 1 Then
                Me.DDCRemove.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Remove mode disables every other tab, including the controller tab, and switches to
    ''' TabPage6. Leaving it unlocks those tabs and unchecks every removal option.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            TabPage5.Enabled = False
            TabPage2.Enabled = False
            TabPage3.Enabled = False
            TabPage4.Enabled = False
            TabPage1.Enabled = False
            TabPage6.Enabled = True
            TabControl1.SelectedTab = TabPage6
            Textoutput.Text = ""
            Textoutput.Enabled = False
        Else
            TabPage4.Enabled = True
            TabPage1.Enabled = True
            TabPage3.Enabled = True
            TabPage2.Enabled = True
            TabPage5.Enabled = False
            TabPage6.Enabled = False
            removevda.Checked = False
            removeCR.Checked = False
            remove_noreboot.Checked = False
            remove_sendexperiencemetrics.Checked = False
            remove_silent.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Remote PC clears the listed exclusion boxes, so they no longer reach /exclude, and locks the
    ''' exclusion tab.
    ''' </summary>
    Private Sub remotepc_CheckedChanged(sender As Object, e As EventArgs) Handles remotepc.CheckedChanged
        If remotepc.Checked = True Then
            Excl_AppV.Checked = False
            Excl_pvd.Checked = False
            Excl_UPM.Checked = False
            Excl_UPMWMI.Checked = False
            Excl_MIS.Checked = False
            Excl_UPS.Checked = False
            Excl_Telem.Checked = False
            PDFPrinter.Checked = False
            CitrixSupportabilityTools.Checked = False
            Smarttoolsagent.Checked = False
            TabPage4.Enabled = False

        Else

            TabPage4.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Disabling experience metrics and sending them contradict each other, so checking CEIP clears
    ''' and locks the send box.
    ''' </summary>
    Private Sub CEIP_CheckedChanged(sender As Object, e As EventArgs) Handles CEIP.CheckedChanged
        If CEIP.Checked = True Then
            sendexperiencemetrics.Enabled = False
            sendexperiencemetrics.Checked = False
        Else
            sendexperiencemetrics.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the install directory, for the temporary files folder.
    ''' </summary>
    Private Sub temppath_CheckedChanged(sender As Object, e As EventArgs) Handles temppath.CheckedChanged
        If temppath.Checked = True Then
            tempfilelocation.Text = ""
            tempfilelocation.Enabled = True
        Else
            tempfilelocation.Text = "c:\Windows\Temp"
            tempfilelocation.Enabled = False
        End If
    End Sub

    Private Sub virtualmachine_CheckedChanged(sender As Object, e As EventArgs) Handles virtualmachine.CheckedChanged
        ' Base image, master image and optimization are offered only for a virtual machine.
        ' Unchecking clears and locks all three; checking unlocks them and turns optimization on.
        If virtualmachine.Checked = True Then
            baseimage.Enabled = True
            Masterimage.Enabled = True
            CtxOptimize.Enabled = True
            CtxOptimize.Checked = True
        Else
            baseimage.Enabled = False
            baseimage.Checked = False
            Masterimage.Enabled = False
            Masterimage.Checked = False
            CtxOptimize.Enabled = False
            CtxOptimize.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the command for whichever mode button is checked, with a space after each switch,
    ''' then shows it, copies it to the clipboard and enables saving. Each mode branch starts the
    ''' string over.
    ''' </summary>
    Private Sub CmdLine_Click(sender As Object, e As EventArgs) Handles CmdLine.Click
        Dim vdacmdline As String = ""
        Dim tmpControlers As String = ""
        If RadioButton1.Checked = True Then
            tmpControlers = ""
            vdacmdline = ""
            If StandaloneVDAInstaller.Checked = True Then
                ' If more than one type box is checked, the last matching line sets the program
                ' name.
                If VDAServer.Checked = True Then vdacmdline = "VDAServerSetup.exe "
                If VDAWKS.Checked = True Then vdacmdline = "VDAWorkstationSetup.exe "
                If VDAWKSCore.Checked = True Then vdacmdline = "VDAWorkstationCoreSetup.exe "
            Else
                vdacmdline = "XenDesktopVDASetup.exe "
            End If


            ' Controllers are listed only when DDC1 holds a real name and no site GUID is set.
            ' Each TextBox on TabPage2 that is neither empty nor the placeholder joins one quoted
            ' value; for example, a.fqdn and b.fqdn give /controllers "a.fqdn b.fqdn".
            If DDC1.Text.ToLower <> "controler.fqdn" And (siteguid.Text = "") Then
                For Each tb As Control In TabPage2.Controls
                    If tb.GetType Is GetType(TextBox) Then
                        If tb.Text.ToLower <> "controler.fqdn" And tb.Text <> "" Then tmpControlers = tmpControlers + tb.Text + " "
                    End If
                Next
                If tmpControlers <> "" Then vdacmdline += "/controllers """ + tmpControlers.Trim() + """ "
            End If

            ' siteguid_TextChanged and DDC1_TextChanged make the site GUID and the controller
            ' names exclude each other.
            If siteguid.Text <> "" Then vdacmdline += "/site_guid " + siteguid.Text + " "

            If baseimage.Checked = True Then vdacmdline += "/baseimage "
            If WDDM.Checked = True Then vdacmdline += "/nocitrixwddm "
            If remotepc.Checked = True Then vdacmdline += "/remotepc "
            If servervdi.Checked = True Then vdacmdline += "/servervdi "
            If noreboot.Checked = True Then vdacmdline += "/noreboot "
            If SilentMode.Checked = True Then vdacmdline += "/quiet "
            If RemoteAssistance.Checked = True Then vdacmdline += "/enable_remote_assistance "
            If CEIP.Checked = True Then vdacmdline += "/disableexperiencemetrics "
            If sendexperiencemetrics.Checked = True Then vdacmdline += "/sendexperiencemetrics "
            ' The receiver component has no switch of its own. Leaving CRInstall unchecked is
            ' written as /components VDA.
            If CRInstall.Checked = False Then vdacmdline += "/components VDA "
            If Masterimage.Checked = True Then vdacmdline += "/masterimage "
            If virtualmachine.Checked = True Then vdacmdline += "/virtualmachine "
            If CtxOptimize.Checked = True Then vdacmdline += "/optimize "
            If HDX3DPro.Checked = True Then vdacmdline += "/enable_hdx_3d_pro "
            If Noresume.Checked = True Then vdacmdline += "/noresume "
            If InstallDir.Checked = True Then vdacmdline += "/installdir """ + Installlocation.Text + """ "
            If LogPath.Checked = True Then vdacmdline += "/logpath """ + Logpathlocation.Text + """ "
            If temppath.Checked = True Then vdacmdline += "/tempdir """ + tempfilelocation.Text + """ "
            If HDXFlashv1.Checked = True Then vdacmdline += "/hdxflashv2only "
            If RT_Audio.Checked = True Then vdacmdline += "/enable_real_time_transport "
            If WinMediaAck.Checked = True Then vdacmdline += "/no_mediafoundation_ack "
            If NoDesktopExperience.Checked = True Then vdacmdline += "/nodesktopexperience "
            If FW_Framehawk.Checked = True Then vdacmdline += "/enable_framehawk_port "
            If FW_HDX.Checked = True Then vdacmdline += "/enable_hdx_ports "
            If FW_HDXUDP.Checked = True Then vdacmdline += "/enable_hdx_udp_ports "
            Dim tmpcomponet As String = ""
            ' Each checked CheckBox placed directly on TabPage4 adds its caption in quotes,
            ' followed by a comma. cb is an Object, so cb.Checked is resolved at run time.
            For Each cb As Object In TabPage4.Controls
                If cb.GetType Is GetType(CheckBox) AndAlso cb.Checked Then
                    tmpcomponet = tmpcomponet & Chr(34) & cb.Text & Chr(34) & ","
                End If
            Next
            If tmpcomponet <> "" Then
                ' Each item ends with a comma, so this drops the last one. Two boxes give:
                ' /exclude "Citrix Telemetry Service","Personal vDisk"
                If tmpcomponet.LastIndexOf(",") = tmpcomponet.Length - 1 Then tmpcomponet = tmpcomponet.Remove(tmpcomponet.LastIndexOf(","))
                vdacmdline += "/exclude " + tmpcomponet.Trim() + " "
            End If
        End If

        If RadioButton2.Checked = True Then
            tmpControlers = ""
            vdacmdline = ""
            ' Reconfigure uses the combined installer. Controllers are added whenever DDC1 is not
            ' the placeholder, with no site GUID test, and FW_HDX is read from the install
            ' options.
            vdacmdline = "XenDesktopVDASetup.exe /reconfigure "
            If reconfig_noreboot.Checked = True Then vdacmdline += "/noreboot "
            If FW_HDX.Checked = True Then vdacmdline += "/enable_hdx_ports "
            If reconfig_silent.Checked = True Then vdacmdline += "/quiet "
            ' The port text goes in as typed. Unchecking portnumber resets it to 80.
            If portnumber.Checked = True Then vdacmdline += "/portnumber " + vdaport.Text + " "
            If DDC1.Text.ToLower <> "controler.fqdn" Then
                For Each tb As Control In TabPage2.Controls
                    If tb.GetType Is GetType(TextBox) Then
                        If tb.Text.ToLower <> "controler.fqdn" And tb.Text <> "" Then tmpControlers = tmpControlers + tb.Text + " "
                    End If
                Next
                If tmpControlers <> "" Then vdacmdline += "/controllers """ + tmpControlers.Trim() + """ "
            End If

        End If

        If RadioButton3.Checked = True Then
            tmpControlers = ""
            vdacmdline = ""
            vdacmdline = "XenDesktopVDASetup.exe "
            ' Both removals together become /removeall. One alone becomes /remove with that
            ' component, and neither adds no removal switch.
            If removeCR.Checked = True And removevda.Checked = True Then
                vdacmdline += "/removeall "
            Else
                If removeCR.Checked = True Then vdacmdline += "/remove /components PLUGINS "
                If removevda.Checked = True Then vdacmdline += "/remove /components VDA "
            End If
            If remove_sendexperiencemetrics.Checked = True Then vdacmdline += "/sendexperiencemetrics "
            If remove_noreboot.Checked = True Then vdacmdline += "/noreboot "
            If remove_silent.Checked = True Then vdacmdline += "/quiet "
        End If
        Textoutput.Text = vdacmdline
        Textoutput.Enabled = True
        ' The same text stays in Textoutput, which is what Button1_Click writes to the file.
        Clipboard.SetText(vdacmdline)
        Button1.Enabled = True

    End Sub

    Private Sub siteguid_TextChanged(sender As Object, e As EventArgs) Handles siteguid.TextChanged
        ' Any site GUID resets DDC1 to the placeholder and locks controller entry. The placeholder
        ' then makes DDC1_TextChanged re-enable siteguid, so the two handlers do not lock each
        ' other out.
        If siteguid.Text <> "" Then
            DDC1.Text = "controler.fqdn"
            DDC1.Enabled = False
            DDCAdd.Enabled = False
        Else
            DDC1.Enabled = True
            DDCAdd.Enabled = True
        End If
    End Sub

    Private Sub DDC1_TextChanged(sender As Object, e As EventArgs) Handles DDC1.TextChanged
        ' A real controller name clears and locks the site GUID. If the GUID held text, clearing
        ' it fires siteguid_TextChanged, which unlocks DDC1 and DDCAdd.
        If DDC1.Text.ToLower <> "controler.fqdn" Then
            siteguid.Enabled = False
            siteguid.Text = ""
        Else
            siteguid.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Restores the start-up defaults. The order of steps matters, because most assignments below
    ''' fire handlers that change other controls.
    ''' </summary>
    Private Sub Reset_Click(sender As Object, e As EventArgs) Handles Reset.Click
        Textoutput.Text = ""
        Textoutput.Enabled = False
        ' Removes added boxes from the highest number down and keeps DDC1; for example, with DDCNb
        ' at 4 it removes DDC4, DDC3 and DDC2.
        Dim i As Integer = DDCNb
        While i > 1
            Dim ddcid As Control() = TabPage2.Controls.Find("DDC" + DDCNb.ToString, True)
            TabPage2.Controls.Remove(ddcid(0))
            DDCNb = DDCNb - 1
            i = i - 1
            Me.DDCRemove.Enabled = False
        End While

        siteguid.Text = ""
        DDC1.Text = "controler.fqdn"

        ' Uncheck every checkbox of the form
        For Each c As CheckBox In FindAllControlsIterative(Me)
            ' Each uncheck that changes a box fires its handler, so locks and unlocks happen along
            ' the way, in the order FindAllControlsIterative returns the boxes.
            c.Checked = False
        Next
        ' Checking Install fires the handlers of the other two mode buttons, which re-enable the
        ' install tabs and clear their options, so it comes before the defaults are set.
        RadioButton1.Checked = True
        'Set default values
        removeCR.Checked = True
        removevda.Checked = True
        ' The virtual machine default comes from the BIOS probe at load; wmic is not run again.
        If VirtualBios = True Then virtualmachine.Checked = True
        ' Optimization is checked only if unlocked, which checking virtualmachine has just
        ' arranged.
        If CtxOptimize.Enabled = True Then CtxOptimize.Checked = True
        CRInstall.Checked = True
        RemoteAssistance.Checked = True
        ' Checking VDAServer locks the workstation options and unchecks Personal vDisk. The
        ' standalone box is unchecked by now, so its unchecked branch is run again to undo that,
        ' as at start, and Personal vDisk is checked after it.
        VDAServer.Checked = True
        StandaloneVDAInstaller_CheckedChanged(StandaloneVDAInstaller, EventArgs.Empty)
        Excl_pvd.Checked = True

        ' The path texts are set here because their handlers refill them only when a path box goes
        ' from checked to unchecked.
        Installlocation.Text = "C:\Program files\Citrix"
        Logpathlocation.Text = "%TEMP%\Citrix\XenDesktop Installer"
        tempfilelocation.Text = "C:\Windows\Temp"
        ' Saving stays disabled until CmdLine_Click builds a new command.
        Button1.Enabled = False
    End Sub

    ''' <summary>
    ''' Walks the control tree with an explicit stack instead of recursion and returns every
    ''' CheckBox at any depth below parent; parent itself is not tested. Only the exact CheckBox
    ''' type matches, so subclasses are skipped.
    ''' </summary>
    Public Function FindAllControlsIterative(ByRef parent As Control) As List(Of CheckBox)
        Dim returnList As New List(Of CheckBox)
        Dim ctrlStack As New Stack(Of Control)
        ctrlStack.Push(parent)
        While ctrlStack.Count > 0
            For Each ctrl As Control In ctrlStack.Pop.Controls
                If ctrl.HasChildren Then ctrlStack.Push(ctrl)
                If ctrl.GetType Is GetType(CheckBox) Then returnList.Add(ctrl)
            Next
        End While
        Return returnList
    End Function

    Private Sub portnumber_CheckedChanged(sender As Object, e As EventArgs) Handles portnumber.CheckedChanged
        ' The port box is editable only while portnumber is checked, and unchecking puts 80 back.
        If portnumber.Checked = True Then
            vdaport.Enabled = True

        Else
            vdaport.Enabled = False
            vdaport.Text = "80"
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Install mode only clears earlier output and shows TabPage1. Its tabs are unlocked by the
        ' unchecked branches of the other two mode handlers.
        If RadioButton1.Checked = True Then
            Textoutput.Text = ""
            Textoutput.Enabled = False
            TabControl1.SelectedTab = TabPage1
        End If

    End Sub

    Private Sub VDAServer_CheckedChanged(sender As Object, e As EventArgs) Handles VDAServer.CheckedChanged

        ' The server type clears and locks the Personal vDisk exclusion, base image, WDDM and
        ' server VDI, and clears remote PC, locking it only in standalone mode. Unchecking unlocks
        ' them but leaves Personal vDisk and remote PC unchecked.
        If VDAServer.Checked = True Then
            Excl_pvd.Enabled = False
            Excl_pvd.Checked = False
            remotepc.Checked = False
            baseimage.Checked = False
            baseimage.Enabled = False
            WDDM.Checked = False
            WDDM.Enabled = False
            servervdi.Enabled = False
            If StandaloneVDAInstaller.Checked = True Then remotepc.Enabled = False
        Else
            Excl_pvd.Enabled = True
            Excl_pvd.Checked = False
            remotepc.Checked = False
            remotepc.Enabled = True
            baseimage.Enabled = True
            WDDM.Enabled = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Writes a batch file with an echo-off line, a banner and the command text. CreateText
        ' replaces an existing file, which OverwritePrompt has already asked the user to confirm.
        Dim SaveFileDialog As New SaveFileDialog()
        SaveFileDialog.Filter = "Batch Files (*.cmd;*.bat)|*.cmd;*.bat"
        SaveFileDialog.DefaultExt = ".cmd"
        SaveFileDialog.FileName = "CitrixVDAInstall.cmd"
        SaveFileDialog.OverwritePrompt = True
        SaveFileDialog.AddExtension = True

        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim fileWriter As System.IO.StreamWriter
            fileWriter = System.IO.File.CreateText(SaveFileDialog.FileName)
            fileWriter.WriteLine("@echo off")
            fileWriter.WriteLine("echo *** Citrix VDA Installation ***")
            fileWriter.WriteLine(Textoutput.Text)
            fileWriter.Close()

        End If
    End Sub

End Class
