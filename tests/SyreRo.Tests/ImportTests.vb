Imports ClosedXML.Excel
Imports ExampleModels.Models

''' <summary>
''' Checks the Import button, which reads an older SyreRo workbook into the SyreRo model already
''' loaded. The imported values land on the form and in xlBook, and the version cell is rewritten to
''' CurrentVersion. Import is refused when no model is loaded or when the file's version cell starts
''' with 0. Each import expects the demo-mode message and then the synchronize message, given to
''' Ui.Reply in that order.
''' </summary>
Public Class ImportTests
    Private Shared Sub ImportModel(file As String)
        Ui.ChooseFile("Open SyreRo Excel Model", InWork(file))
        Ui.Click(Ui.Main.cmdImport)
    End Sub

    <Fact>
    Public Sub ImportCopiesAnOlderModelByItsVersion()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        Ui.Reply("Demo Mode, Design Restricted to 1 Location")
        Ui.Reply("File Imported - All Tabs Must be Synchronized to Finalize")
        ImportModel(SyreRoFile(OlderVersion))
        With Ui.Main
            Assert.Equal("Old Creek Bridge", .xlBook.Worksheets("INFO").Range("Project").Value)
            ' The Project name is INFO!B3, so Offset(6, 0) is B9, the version cell that the steps
            ' below also edit.
            Assert.Equal(CurrentVersion, .xlBook.Worksheets("INFO").Range("Project").Offset(6, 0).Text)
            Assert.True(.obIntGirder.Checked)
            Assert.Equal("I-1600", .comboNG.Text)
            Assert.Equal("160", .tbSM4.Text)
            Assert.Equal("12", .tb1D4a.Text)
            Assert.True(.ob3D2.Checked)
            ' Before 3.0.42 the debonded strand counts sat one column to the right.
            Assert.Equal("4", .tb2D1.Text)
            Assert.True(.Enabled)
        End With
        ' Before 3.0.2 a model had no STR BONDED sheet, and before 3.0.0 its deck thickness was
        ' an input.
        Using book As New XLWorkbook(InWork(SyreRoFile(OlderVersion)))
            ' 2.9.1 is below both 3.0.2 and 3.0.0, so this copy takes both older branches at once.
            book.Worksheet("INFO").Cell("B9").Value = "2.9.1"
            book.Worksheet("STR BONDED").Delete()
            book.Range("DeckT").FirstCell().Value = 200
            book.SaveAs(InWork("Version 2.xlsx"))
        End Using
        Ui.Reply("Demo Mode, Design Restricted to 1 Location")
        Ui.Reply("File Imported - All Tabs Must be Synchronized to Finalize")
        ImportModel("Version 2.xlsx")
        ' The 200 typed into the old model's DeckT ends up in SECT1's DeckT of the current model.
        Assert.Equal(200.0, Ui.Main.xlBook.Worksheets("SECT1").Range("DeckT").Value)
    End Sub

    <Fact>
    Public Sub ImportIsRefusedWithNoSyreRoModelLoaded()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        Ui.Reply("A Current Version of Model Must be Loaded to Receive Import")
        Ui.Click(Ui.Main.cmdImport)
        Assert.True(Ui.Main.Visible)
    End Sub

    <Fact>
    Public Sub ModelOfVersionZeroIsTooOldToImport()
        If Child.Run(Me) Then Return
        Using book As New XLWorkbook(InWork(SyreRoFile(OlderVersion)))
            book.Worksheet("INFO").Cell("B9").Value = "0.9.1"
            book.SaveAs(InWork("Ancient.xlsx"))
        End Using
        LoadBRIDGframe()
        LoadSyreRo()
        Ui.Reply("Model is Too Old to Import")
        ImportModel("Ancient.xlsx")
        Assert.True(Ui.Main.Enabled)
        ' After the refusal the loaded model still holds its own project name.
        Assert.Equal("Example Creek Bridge", Ui.Main.xlBook.Worksheets("INFO").Range("Project").Value)
    End Sub
End Class
