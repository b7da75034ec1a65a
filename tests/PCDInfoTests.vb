Imports GetPCDInfo.GetPCDInfo
Imports HostStandIn

''' <summary>
''' PCDInfo against the stand-ins of the host program (stubs/HostStandIn) and of the Windows DLLs
''' (stubs/native), each test in a FreshDomain.
''' </summary>
Public Class PCDInfoTests

    <Fact>
    Public Sub GetThePCDVersionString()
        FreshDomain.Run(
            Sub(folder)
                ' Install writes a PCDLRN.exe with each file version into its own folder under
                ' folder, registers it in the fresh registry, and returns the paths in the order
                ' given.
                Dim exes As List(Of String) = Program.Install(folder, "0.0.0.0", "2009.1.0.5", "2010.4.0.0", "2011.2.0.123", "2012.4.0.0")
                Dim info As New PCDInfo
                Assert.Equal({"", "2009_Build5", "2010MR1", "2011MR2_Build123", "2012"}, exes.Select(Function(exe) info.GetThePCDVersionString(exe)))
            End Sub)
    End Sub

    <Fact>
    Public Sub GetTheRegistryString()
        FreshDomain.Run(
            Sub(folder)
                Dim exes As List(Of String) = Program.Install(folder, "2009.1.0.0", "2010.8.0.0", "2010.9.0.0", "2011.4.0.0", "2012.0.0.0")
                Dim info As New PCDInfo
                ' Here a space precedes MR. 2009.1 and 2010.8 give empty strings, while 2010.9
                ' gives 2010 MR3.
                Assert.Equal({"", "", "2010 MR3", "2011 MR1", "2012"}, exes.Select(Function(exe) info.GetTheRegistryString(exe)))
            End Sub)
    End Sub

    <Fact>
    Public Sub GetTheFolderName()
        FreshDomain.Run(
            Sub(folder)
                Dim exes As List(Of String) = Program.Install(folder, "2009.1.0.0", "2010.3.0.0", "2010.8.0.0", "2012.4.0.0")
                Dim info As New PCDInfo
                ' For 2009.1 and 2010.3 the result is the executable's folder, with the user name
                ' appended for the customize folder. 2010.8 and 2012.4 give a path under the base
                ' folder, joined with literal backslashes and ending in a registry-style name.
                Assert.Equal(Path.GetDirectoryName(exes(0)) & "\" & Environment.UserName, info.GetTheFolderName("/data", exes(0), PCDInfo.EnumFolder.CUSTOMIZEFOLDER))
                Assert.Equal(Path.GetDirectoryName(exes(0)), info.GetTheFolderName("/data", exes(0), PCDInfo.EnumFolder.DEBUGFILEFOLDER))
                Assert.Equal(Path.GetDirectoryName(exes(1)), info.GetTheFolderName("/data", exes(1), PCDInfo.EnumFolder.DEBUGFILEFOLDER))
                Assert.Equal("/data\WAI\PC-DMIS\2010 MR2", info.GetTheFolderName("/data", exes(2), PCDInfo.EnumFolder.CUSTOMIZEFOLDER))
                Assert.Equal("/data\WAI\PC-DMIS\2012 MR1", info.GetTheFolderName("/data", exes(3), PCDInfo.EnumFolder.DEBUGFILEFOLDER))
            End Sub)
    End Sub

    <Fact>
    Public Sub GetTheFolderNameWithTheCustomizeFiles()
        FreshDomain.Run(
            Sub(folder)
                Dim exes As List(Of String) = Program.Install(folder, "2009.1.0.0", "2010.8.0.0", "2011.2.0.0", "2011.4.0.0", "2013.7.0.0")
                Dim info As New PCDInfo
                ' 2009.1 again falls back to the executable's folder plus the user name. 2011.2
                ' maps to plain 2011, 2011.4 to 2011 MR1 and 2013.7 to 2013 MR2.
                Assert.Equal({Path.GetDirectoryName(exes(0)) & "\" & Environment.UserName, "/app\WAI\PC-DMIS\2010 MR2", "/app\WAI\PC-DMIS\2011", "/app\WAI\PC-DMIS\2011 MR1", "/app\WAI\PC-DMIS\2013 MR2"},
                             exes.Select(Function(exe) info.GetTheFolderNameWithTheCustomizeFiles("/app", exe)))
            End Sub)
    End Sub

    <Fact>
    Public Sub AllInstalledValidPCDVersions()
        FreshDomain.Run(
            Sub(folder)
                Dim exes As List(Of String) = Program.Install(folder, "2013.1.0.0", "2009.1.0.10", "2012.7.0.40")
                ' The deleted executable leaves an uninstall entry whose DisplayIcon points at no
                ' file, and the test expects that entry to be dropped.
                File.Delete(exes(0))
                Dim other As String = Path.Combine(folder, "other.exe")
                File.WriteAllText(other, "")
                ' An entry for another program points at an existing file, but the test expects it
                ' to be excluded.
                Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(Program.UninstallNode() & "\Other Program")
                    key.SetValue("DisplayIcon", other)
                End Using
                ' An entry with a host-style name and no DisplayIcon value must be skipped without
                ' an error.
                Registry.LocalMachine.CreateSubKey(Program.UninstallNode() & "\PC-DMIS 2000").Close()
                Dim info As New PCDInfo
                ' Results are sorted before comparing because enumeration order is not asserted.
                ' The folders are named by version, so 2009 sorts before 2012, matching
                ' exes.Skip(1).
                Assert.Equal(exes.Skip(1), info.AllInstalledValidPCDVersions().OrderBy(Function(exe) exe))

                Using form As New Form, status As New StatusStrip
                    Dim bar As New ProgressBar
                    Dim label As New ToolStripStatusLabel("ready")
                    status.Items.Add(label)
                    form.Controls.AddRange({bar, status})
                    ' The form is shown so the bar and label are live controls. Afterwards the bar
                    ' is expected hidden and the label cleared from ready to an empty string.
                    form.Show()
                    Assert.Equal(exes.Skip(1), info.AllInstalledValidPCDVersions(bar, label).OrderBy(Function(exe) exe))
                    Assert.False(bar.Visible)
                    Assert.Equal("", label.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AllInstalledValidPCDVersionsWithTKSupport()
        FreshDomain.Run(
            Sub(folder)
                Dim exes As List(Of String) = Program.Install(folder, "2009.1.0.0", "2010.2.0.0", "2010.3.0.0", "2011.0.0.0")
                Dim info As New PCDInfo
                ' Of four versions, 2009.1 and 2010.2 are expected to lack toolkit support, while
                ' 2010.3 and 2011.0 are expected to have it.
                Assert.Equal(exes.Skip(2), info.AllInstalledValidPCDVersionsWithTKSupport(info.AllInstalledValidPCDVersions()).OrderBy(Function(exe) exe))
            End Sub)
    End Sub

    <Fact>
    Public Sub RegistryNode()
        FreshDomain.Run(
            Sub(folder)
                ' With nothing installed, RegistryNode is empty. Afterwards it follows the last
                ' version installed, 2011.4, giving 2011 MR1.
                Assert.Equal("", New PCDInfo().RegistryNode)
                Program.Install(folder, "2010.9.0.0", "2011.4.0.0")
                Assert.Equal("2011 MR1", New PCDInfo().RegistryNode)
            End Sub)
    End Sub

    <Fact>
    Public Sub GetSpecialFolderLocation()
        FreshDomain.Run(
            Sub(folder)
                Using form As New Form
                    form.Show()
                    Dim info As New PCDInfo
                    ' 26 is checked against the platform's ApplicationData path. An unknown number
                    ' gives an empty string rather than an exception.
                    Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), info.GetSpecialFolderLocation(form, 26))
                    Assert.Equal("", info.GetSpecialFolderLocation(form, 12345))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GetApplication()
        FreshDomain.Run(
            Sub(folder)
                Dim application As PCDLRN.Application = Nothing
                ' With no host window running, GetApplication returns False and leaves the
                ' reference Nothing.
                Assert.False(PCDInfo.GetApplication(application))
                Assert.Null(application)

                ' The first output line is read only after the host's X window with its class hint
                ' is mapped, so GetApplication is tried only once that window exists.
                Using host As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(Program).Assembly.Location & """ run") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Try
                        Assert.Equal("The host's window is up.", host.StandardOutput.ReadLine())
                        Assert.True(PCDInfo.GetApplication(application))
                        Assert.IsAssignableFrom(Of PCDLRN.Application)(application)
                    Finally
                        ' The host sleeps forever, so it must be killed and awaited, or it would
                        ' outlive the test.
                        host.Kill()
                        host.WaitForExit()
                    End Try
                End Using
            End Sub)
    End Sub

End Class
