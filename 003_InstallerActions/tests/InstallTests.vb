' Both tests write the one expiry file, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class InstallTests

    Private Shared ReadOnly TrialFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Veldafen, Inc", "GradeAssist41.txt")

    ''' <summary>
    ''' Runs the installer action as an installer does, through Mono's installutil. It takes an
    ''' argument that starts with a slash for an option, so the assembly is named from its folder.
    ''' </summary>
    Private Shared Sub InstallUtil()
        Dim assembly = GetType(InstallerActionsAPA3).Assembly.Location
        Dim start As New ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe " & Path.GetFileName(assembly)) With {
            .UseShellExecute = False, .WorkingDirectory = Path.GetDirectoryName(assembly)}
        Using installer = Process.Start(start)
            installer.WaitForExit()
            Assert.Equal(0, installer.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub InstallWritesTheExpiryTwoWeeksAhead()
        If File.Exists(TrialFile) Then File.Delete(TrialFile)

        InstallUtil()

        Dim expiry As New Date(CLng(File.ReadAllLines(TrialFile)(0)))
        Assert.InRange(expiry, Date.Now.AddDays(14).AddMinutes(-5), Date.Now.AddDays(14))
    End Sub

    <Fact>
    Public Sub ASecondInstallLeavesTheFileAsItWas()
        If File.Exists(TrialFile) Then File.Delete(TrialFile)
        InstallUtil()
        Dim earlier = Date.Now.AddDays(-1).Ticks.ToString()
        File.WriteAllText(TrialFile, earlier & Environment.NewLine)

        InstallUtil()

        Assert.Equal(earlier, File.ReadAllLines(TrialFile)(0))
    End Sub

End Class
