Imports System.IO
Imports ClosedXML.Excel
Imports ExampleModels.Models

''' <summary>
''' Drives the File tab through the Load and path buttons a user presses, and checks what each load
''' leaves on the form, in the settings or in the messages it raises. Each test carries on past
''' Child.Run only when that call returns False. The two path tests run in two phases: phase 1 picks
''' files from a subfolder and presses a path button, and phase 2 checks that the subfolder is still
''' shown without a folder prompt. Each expected message is given to Ui.Reply before the step that
''' raises it.
''' </summary>
Public Class FileTabTests
    <Fact>
    Public Sub LoadBRIDGframeModelFillsProjectSpansAndTitles()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        Assert.Equal("Example Creek Bridge", Ui.Main.tbProject0.Text)
        Assert.Equal("2026-12-01", Ui.Main.tbProject5.Text)
        ' Span 3 is not a concrete deck on pretensioned girders.
        Assert.Equal({"1", "2"}, Ui.Main.coSpan.Items.Cast(Of String)())
        Assert.Equal("Girders", Ui.Main.lb1LD1.Text)
        Assert.Equal("Utilities", Ui.Main.lb1LU4.Text)
        Assert.Equal("Utilities", Ui.Main.lb2L5.Text)
        Assert.Equal(BRIDGframeFile, Ui.Main.lbFilename.Text)
        ' The folder answered at LoadBRIDGframe's first-run prompt is kept in the application
        ' settings.
        Assert.Equal(Child.Work, SyreRo.My.Settings.BRIDGframePath)
    End Sub

    <Fact>
    Public Sub SecondLoadEndsTheProgramOnOk()
        If Child.Run(Me, ending:="Press OK to End SyreRo") Then Return
        LoadBRIDGframe()
        Ui.Reply("Press OK to End SyreRo")
        ' A second press of Load, with a model already loaded, is the step that raises the
        ' message. The same text is passed as ending to Child.Run.
        Ui.Click(Ui.Main.cmdLoad)
    End Sub

    <Fact>
    Public Sub ModelWithoutPretensionedSpanEndsTheProgram()
        If Child.Run(Me, ending:="At least 1 Span must be Concrete Deck on Pretensioned Girders") Then Return
        Using book As New XLWorkbook(InWork(BRIDGframeFile))
            ' Writing 1 into D3:D5 of the working copy's WS sheet before the load is what makes
            ' the load raise the message below.
            book.Worksheet("WS").Range("D3:D5").Value = 1
            book.Save()
        End Using
        Ui.Reply("At least 1 Span must be Concrete Deck on Pretensioned Girders")
        LoadBRIDGframe()
    End Sub

    <Fact>
    Public Sub WorkbookThatIsNotABRIDGframeModelReportsItsError()
        If Child.Run(Me) Then Return
        Using book As New XLWorkbook()
            book.AddWorksheet("Sheet1")
            book.SaveAs(InWork("Other.xlsm"))
        End Using
        Ui.Reply("File Loaded is NOT a BRIDGframe File")
        LoadBRIDGframe("Other.xlsm")
        ' The refused file leaves the form enabled, so another file can be picked.
        Assert.True(Ui.Main.Enabled)
    End Sub

    ' The shown folder, here the one the model was opened from, is kept as the default and asks
    ' for no folder after a restart; the SyreRo folder, never set, still does.
    <Fact>
    Public Sub BRIDGframeDefaultPathIsKeptAfterRestart()
        If Child.Run(Me, runs:=2) Then Return
        Dim frames = InWork("frames")
        If Child.Phase = 1 Then
            Directory.CreateDirectory(frames)
            File.Copy(InWork(BRIDGframeFile), Path.Combine(frames, BRIDGframeFile))
            ' The file sits in a subfolder of Child.Work, the folder answered at the first-run
            ' prompt. Phase 2 can therefore only find the subfolder in lbPath if cmdPath kept it.
            LoadBRIDGframe(Path.Combine("frames", BRIDGframeFile))
            Ui.Reply("Press OK to Change Default BRIDGframe Path to:")
            Ui.Click(Ui.Main.cmdPath)
        Else
            Assert.Equal(frames, Ui.Main.lbPath.Text.Trim())
            ' firstRun False sets up no folder choice, since the kept default should need none.
            LoadBRIDGframe(Path.Combine("frames", BRIDGframeFile), firstRun:=False)
            Assert.Equal("Example Creek Bridge", Ui.Main.tbProject0.Text)
            LoadSyreRo()
        End If
    End Sub

    <Fact>
    Public Sub SyreRoDefaultPathIsKeptAfterRestart()
        If Child.Run(Me, runs:=2) Then Return
        Dim designs = InWork("designs")
        If Child.Phase = 1 Then
            Directory.CreateDirectory(designs)
            File.Copy(InWork(SyreRoFile(CurrentVersion)), Path.Combine(designs, SyreRoFile(CurrentVersion)))
            LoadBRIDGframe()
            LoadSyreRo(Path.Combine("designs", SyreRoFile(CurrentVersion)))
            Ui.Reply("Press OK to Change Default SyreRo Path to:")
            Ui.Click(Ui.Main.cmdPretensionPath)
        Else
            LoadBRIDGframe(firstRun:=False)
            ' The file dialog is cancelled. Only the path label matters here, checked after the
            ' Load button has run.
            Ui.Reply("Open SyreRo Excel Model", DialogResult.Cancel)
            Ui.Click(Ui.Main.cmdLoadPretension)
            Assert.Equal(designs, Ui.Main.lbPretensionPath.Text)
        End If
    End Sub
End Class
