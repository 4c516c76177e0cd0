' The UI tests share one X display, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub StartShowsComputerIdAndRefusedLicence()
        If Child.Run(Me) Then Return
        Assert.Contains("Computer ID " & Environment.MachineName, Ui.Main.Label7.Text)
        Assert.Contains("License Status Demo", Ui.Main.Label7.Text)
        Assert.True(Ui.Main.cmdGetLicense.Enabled)
        Assert.Equal(ExampleModels.Models.CurrentVersion, SyreRo.ModelVersion)
    End Sub
End Class
