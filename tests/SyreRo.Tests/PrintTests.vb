Imports System.IO
Imports Microsoft.Office.Interop.Excel

''' <summary>
''' Checks the Print button and Select All. Each ticked sheet is printed with its print range, a
''' header built from the project data and a footer, and every box is unticked after a print. An
''' error on one sheet is reported and the batch goes on, while a hidden sheet stops it. Printed
''' captures standard output around one action and writes it back out, so the test log still shows
''' it.
''' </summary>
Public Class PrintTests
    ' The stand-in prints to standard output; the test reads it there.
    Private Shared Function Printed(print As Action) As String
        Dim output = Console.Out
        Dim text As New StringWriter()
        ' Standard output is swapped for a StringWriter and restored in Finally, so a failing
        ' click still puts the console back.
        Console.SetOut(text)
        Try
            print()
        Finally
            Console.SetOut(output)
        End Try
        Console.Write(text.ToString())
        Return text.ToString()
    End Function

    <Fact>
    Public Sub PrintPrintsEachTickedSheetWithTheProjectHeader()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            .cbInfo.Checked = True
            .cbStrMid.Checked = True
            Dim output = Printed(Sub() Ui.Click(.cmdPrint))
            ' Each sheet's print line carries its print range, A1:F15 on both sheets here.
            Assert.Contains("=== Print INFO $A$1:$F$15 ===", output)
            Assert.Contains("=== Print STR MID $A$1:$F$15 ===", output)
            ' The header holds three groups separated by a vertical bar, and the licence state
            ' comes last. This run is unlicensed.
            Assert.Contains("Example County / Example Engineering / A. Designer |  / Example Creek Bridge / EX-2026 | Sample Structures Inc. / 555-0100 / NOT Licensed", output)
            Assert.Contains("SyreRo Version:" & vbTab & ExampleModels.Models.CurrentVersion, output)
            Assert.Contains("JackingForce" & vbTab & "0.7", output)
            ' &F, &P and &N are Excel header codes for the file name, page number and page count,
            ' and &10 sets a 10-point font.
            Assert.Contains("&10&F | &10STR MID | &10Page &P of &N", output)
            ' A completed print unticks every box and resets the toggle's label.
            Assert.False(.cbInfo.Checked OrElse .cbStrMid.Checked)
            Assert.Equal("Select All", .cmdSelectAll.Text)
        End With
    End Sub

    <Fact>
    Public Sub SelectAllTicksTheEnabledBoxesAndToggles()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        Synchronize(Ui.Main.cmdSyncI)
        With Ui.Main
            Ui.Click(.cmdSelectAll)
            ' Select All ticks only enabled boxes, so the disabled transfer-stage box stays clear.
            Assert.True(.cbInfo.Checked AndAlso .cbDISPL.Checked)
            ' The transfer-stage sheets are hidden without temporary prestressing.
            Assert.False(.cbStrEnds2.Checked)
            Assert.Equal("Select None", .cmdSelectAll.Text)
            Ui.Click(.cmdSelectAll)
            Assert.False(.cbInfo.Checked OrElse .cbDISPL.Checked)
            Assert.Equal("Select All", .cmdSelectAll.Text)
        End With
    End Sub

    ' A sheet without a print size reports its error and the batch goes on; a sheet hidden in
    ' Excel stops the batch as a missing print range.
    <Fact>
    Public Sub PrintErrorsAreReported()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            ' A zero in INFO!P1 leaves INFO without a print size. It raises error 1004 and is
            ' skipped, while STR MID still prints.
            .xlBook.Worksheets("INFO").Range("P1").Value = 0
            .cbInfo.Checked = True
            .cbStrMid.Checked = True
            Ui.Reply("Error Number 1004")
            Dim output = Printed(Sub() Ui.Click(.cmdPrint))
            Assert.DoesNotContain("=== Print INFO", output)
            Assert.Contains("=== Print STR MID", output)
            .xlBook.Worksheets("VIBR").Visible = XlSheetVisibility.xlSheetHidden
            .cbVibr.Checked = True
            .cbShear2.Checked = True
            Ui.Reply("Print Range Not Set")
            output = Printed(Sub() Ui.Click(.cmdPrint))
            Assert.DoesNotContain("=== Print SHEAR2", output)
            ' The batch stopped at the hidden sheet before SHEAR2 and never finished, so SHEAR2's
            ' box is still ticked.
            Assert.True(.cbShear2.Checked)
        End With
    End Sub
End Class
