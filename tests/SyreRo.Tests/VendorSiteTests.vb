Imports System.IO
Imports ExampleModels.Models

Public Class VendorSiteTests
    ''' <summary>
    ''' The zip shares the current model's file name, and several expected message texts embed it.
    ''' </summary>
    Private Shared ReadOnly Zip As String = Path.ChangeExtension(SyreRoFile(CurrentVersion), ".zip")

    ' The first SyreRo load offers the example; it is downloaded into the BRIDGframe folder.
    Private Shared Sub DownloadExample()
        ' Answers are matched by text, not by order, so these can all be registered before the
        ' single click that triggers them.
        LoadBRIDGframe()
        Ui.ChooseFolder("Select / Create Folder to Save Excel Model Files", Child.Work)
        Ui.Reply("Click OK to Download Example Workbook (" & Zip & ")")
        Ui.Reply("Download Complete")
        Ui.Click(Ui.Main.cmdLoadPretension)
        ' The download runs while events are pumped. The Unzip button becoming visible marks it
        ' done, with a 60-second limit.
        Ui.Until(Function() Ui.Main.cmdUnzip.Visible, "the download")
    End Sub

    <Fact>
    Public Sub FirstSyreRoLoadDownloadsTheExample()
        If Child.Run(Me) Then Return
        DownloadExample()
        Assert.False(Ui.Main.ProgressBar1.Visible)
        ' The bar is hidden after completion but still holds its final value.
        Assert.Equal(100, Ui.Main.ProgressBar1.Value)
        Assert.True(File.Exists(InWork(Zip)))
        ' A later download that fails is not reported as complete.
        SyreRo.My.MySettings.Default("DownloadAddress") = "http://127.0.0.1:1/"
        Ui.Reply("Model is Obsolete - Version " & CurrentVersion & " Required")
        Ui.Reply("Click OK to Delete Existing Copy of " & Zip)
        Ui.Reply("File NOT Downloaded")
        ' Opening the older model brings the obsolete box, answered OK. The zip from the first
        ' download then triggers the delete prompt before the failed download.
        Ui.ChooseFile("Open SyreRo Excel Model", InWork(SyreRoFile(OlderVersion)))
        Ui.Click(Ui.Main.cmdLoadPretension)
        Ui.Until(Function() Not Ui.Main.ProgressBar1.Visible, "the failed download")
    End Sub

    <Fact>
    Public Sub EarlierDownloadIsReplaced()
        If Child.Run(Me) Then Return
        ' "old" writes 3 bytes. A length above 3 afterwards shows the real download replaced it.
        File.WriteAllText(InWork(Zip), "old")
        Ui.Reply("Click OK to Delete Existing Copy of " & Zip)
        DownloadExample()
        Assert.True(New FileInfo(InWork(Zip)).Length > 3)
    End Sub

    <Fact>
    Public Sub UnzipExtractsTheExampleModel()
        If Child.Run(Me) Then Return
        DownloadExample()
        ' Deleting the extracted model makes the later File.Exists check prove that Unzip
        ' recreated it.
        File.Delete(InWork(SyreRoFile(CurrentVersion)))
        Ui.Reply("Unzip Complete")
        Ui.Click(Ui.Main.cmdUnzip)
        Assert.True(File.Exists(InWork(SyreRoFile(CurrentVersion))))
        Assert.False(Ui.Main.cmdUnzip.Visible)
    End Sub

    <Fact>
    Public Sub UnzipWithoutTheZipReportsAProblem()
        If Child.Run(Me) Then Return
        DownloadExample()
        ' With the zip gone, extraction fails and the Unzip button stays visible.
        File.Delete(InWork(Zip))
        Ui.Reply("Problem Extracting")
        Ui.Click(Ui.Main.cmdUnzip)
        Assert.True(Ui.Main.cmdUnzip.Visible)
    End Sub

    <Fact>
    Public Sub UnreachableSiteLeavesNoModelVersionAndRefusesImport()
        If Child.Run(Me, siteUrl:="http://127.0.0.1:1/") Then Return
        ' With the site unreachable, no model version is read, unlike the start test, which
        ' expects CurrentVersion.
        Assert.Null(SyreRo.ModelVersion)
        Assert.Contains("License Status Demo", Ui.Main.Label7.Text)
        LoadBRIDGframe()
        LoadSyreRo()
        Ui.Reply("Connection with vendor-site.example NOT Made")
        Ui.Click(Ui.Main.cmdImport)
    End Sub
End Class
