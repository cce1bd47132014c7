''' <summary>
''' Checks which way the trial expiry file sets the ribbon's enabling. Each test starts a host and
''' asks the DoubleSpace control for EnableButton and NotEnableButton, which must always disagree. A
''' host deletes the file on start and, unless told otherwise, reinstalls the trial.
''' </summary>
Public Class TrialTests

    Private Shared Sub AssertEnabled(host As AddInHost, enabled As Boolean)
        Dim control As IRibbonControl = New Control("DoubleSpace")
        Assert.Equal(enabled, host.AddIn.EnableButton(control))
        Assert.Equal(Not enabled, host.AddIn.NotEnableButton(control))
    End Sub

    <Fact>
    Public Sub AfterInstallTheControlsAreEnabled()
        AssertEnabled(New AddInHost("text"), True)
    End Sub

    <Fact>
    Public Sub OnceTheExpiryDateHasPassedOnlyTheNoticeIsEnabled()
        Dim installed As New AddInHost("text")
        File.WriteAllText(AddInHost.TrialFile, Date.Now.AddMinutes(-1).Ticks.ToString())

        Dim host As New AddInHost("text", installTrial:=False)

        AssertEnabled(host, False)
    End Sub

    <Fact>
    Public Sub WithNoFileConnectWritesOneAndTheDateCheckDecides()
        Dim host As New AddInHost("text", installTrial:=False)

        ' With installTrial False, the host deletes the file and installs nothing, so this file
        ' was written while the host started up.
        Assert.True(File.Exists(AddInHost.TrialFile))
        ' ValidatebyDate's date, June 30, 2019, has passed.
        AssertEnabled(host, False)
    End Sub

End Class
