Imports ClosedXML.Excel
Imports ExampleModels.Models

Public Class SyreRoModelTests
    <Fact>
    Public Sub SyreRoModelIsRefusedBeforeBRIDGframeModel()
        If Child.Run(Me) Then Return
        ' The answer must be registered before the click. PerformClick blocks while the message
        ' box runs its modal loop, and the timer looks up Answers during that loop. A box with no
        ' matching answer is cancelled and recorded as unexpected.
        Ui.Reply("BRIDGframe Model Must Be Loaded")
        Ui.Click(Ui.Main.cmdLoadPretension)
        ' The refusal leaves the filename label at its initial text.
        Assert.Equal("Not Loaded", Ui.Main.lbPretensionFilename.Text)
    End Sub

    <Fact>
    Public Sub LoadSyreRoModelFillsEveryTab()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            Assert.Equal(SyreRoFile(CurrentVersion), .lbPretensionFilename.Text)
            ' The items are compared in order, so the sequence has to match as well as the
            ' contents.
            Assert.Equal({"I-1400", "I-1600", "I-1900"}, .comboNG.Items.Cast(Of String)())
            ' Input: demo mode fixes the design location.
            Assert.Equal("0.5", .tbDesignLocation.Text)
            Assert.Equal("30.5", .tbGeo1.Text)
            Assert.Equal("BC", .comboCodeExc.Text)
            Assert.True(.obStage1.Checked)
            ' Properties: with no temporary prestressing the two strengths are shown swapped back.
            Assert.Equal("0.95", .tbProp1.Text)
            Assert.Equal("35", .tbProp12.Text)
            Assert.Equal("0", .tbProp13.Text)
            Assert.Equal("I-1400", .comboNG.Text)
            Assert.Equal("140", .tbSM4.Text)
            Assert.Equal("16000000", .tbSE7.Text)
            ' Loads and Design.
            Assert.Equal("1.2", .tb1L1.Text)
            Assert.Equal("1.7", .tb2L12.Text)
            Assert.Equal("0.0", .tb2L61.Text)
            ' The combo text is compared exactly, including its run of spaces.
            Assert.Equal("Dia: 12.7      Area: 98.7", .cb1D1.Text)
            Assert.Equal("70", .tb1D3a.Text)
            Assert.Equal("2", .tb2D1.Text)
            Assert.Equal("0.0035", .tb3D3.Text)
            Assert.Equal("400", .tb4D4.Text)
            Assert.Equal("600", .tb6D1.Text)
            ' PretensionStatus is a form property rather than a control, so it is compared
            ' directly.
            Assert.Equal("Loaded", .PretensionStatus)
        End With
    End Sub

    <Fact>
    Public Sub LicensedLoadKeepsTheModelsDesignLocation()
        If Child.Run(Me) Then Return
        ' Setting the licence before either load takes the licensed path. There the design
        ' location keeps the model's value with five decimals, against the demo's fixed "0.5".
        SyreRo.Valid = "Y"
        LoadBRIDGframe()
        LoadSyreRo()
        Assert.Equal("0.50000", Ui.Main.tbDesignLocation.Text)
        Assert.True(Ui.Main.tbDesignLocation.Enabled)
    End Sub

    <Fact>
    Public Sub WorkbookWithoutVersionLabelIsNotASyreRoModel()
        If Child.Run(Me) Then Return
        ' A copy of the current model gets only its INFO!A9 label changed to a bare "Version:", so
        ' the version check fails on an otherwise valid workbook.
        Using book As New XLWorkbook(InWork(SyreRoFile(CurrentVersion)))
            book.Worksheet("INFO").Cell("A9").Value = "Version:"
            ' Saving under another name leaves the real model in the work folder untouched for
            ' later tests.
            book.SaveAs(InWork("Other.xlsx"))
        End Using
        LoadBRIDGframe()
        Ui.Reply("File Loaded is Not a SyreRo Model")
        LoadSyreRo("Other.xlsx", loads:=False)
        ' An empty geometry box shows the rejected workbook filled nothing in.
        Assert.Equal("", Ui.Main.tbGeo1.Text)
        ' Nor is a workbook without the INFO sheet.
        Using book As New XLWorkbook()
            book.AddWorksheet("Sheet1")
            book.SaveAs(InWork("Plain.xlsx"))
        End Using
        Ui.Reply("File Loaded is Not a SyreRo Model")
        LoadSyreRo("Plain.xlsx", firstRun:=False, loads:=False)
    End Sub

    <Fact>
    Public Sub ModelOfAnotherVersionIsObsolete()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        ' Cancelling the obsolete-version box leaves the form unfilled, which the next line
        ' checks.
        Ui.Reply("Model is Obsolete - Version " & CurrentVersion & " Required", DialogResult.Cancel)
        LoadSyreRo(SyreRoFile(OlderVersion), loads:=False)
        Assert.Equal("", Ui.Main.tbGeo1.Text)
    End Sub

    <Fact>
    Public Sub SecondSyreRoLoadAsksBeforeReplacingTheDesign()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        ' Cancel keeps the open design. The test passes only if this caution appears, because
        ' Ui.Finish fails on a registered answer whose window never came.
        Ui.Reply("CAUTION, Currently Open Pretension Design Will Be Replaced", DialogResult.Cancel)
        Ui.Click(Ui.Main.cmdLoadPretension)
    End Sub
End Class
