<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts Form1 as the program does, under Xvfb, with the wmic stand-in from stubs/ on
''' PATH, ticks and types as a user would, presses the buttons and reads what the window shows.
''' </summary>
Public Class Form1Tests
    Private Const NoVmBios As String = "Phoenix Technologies LTD"

    Shared Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(dir.FullName, "stubs"))
            dir = dir.Parent
        Loop
        Environment.SetEnvironmentVariable("PATH", Path.Combine(dir.FullName, "stubs") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>Shows a new Form1 on a machine whose BIOS vendor is the one given.</summary>
    Private Shared Function Start(Optional biosVendor As String = NoVmBios) As Form1
        Dim dmi As String = Path.Combine(Path.GetTempPath(), "CtxVDACmdLine-dmi")
        Directory.CreateDirectory(dmi)
        File.WriteAllText(Path.Combine(dmi, "bios_vendor"), biosVendor)
        Environment.SetEnvironmentVariable("WMIC_DMI", dmi)
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub J1_StartChecksVirtualMachineOnlyForAVirtualBios()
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
End Class
