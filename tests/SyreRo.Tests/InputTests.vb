Imports ClosedXML.Excel
Imports ExampleModels.Models

''' <summary>
''' Checks the Input tab's Synchronize button. It reads BRIDGframe forces at the chosen span and
''' design location into the SyreRo workbook and form. It applies the geometry, location, stage and
''' licence rules with their messages, and sets which Synchronize buttons and tab come next.
''' Expected forces are recomputed from the working BRIDGframe copy with BRIDGframeForce, not typed
''' in. Tests that use a location other than 0.5 set SyreRo.Valid to Y before loading.
''' </summary>
Public Class InputTests
    ' The BRIDGframe result at a location between two division points lies between theirs.
    Private Shared Function BRIDGframeForce(sheet As String, table As String, row As Integer, column As Integer, fraction As Double) As Double
        ' Opens the working BRIDGframe copy afresh, finds the table through its defined name, and
        ' reads from the first cell of its first range.
        Using book As New XLWorkbook(InWork(BRIDGframeFile))
            Dim first As IXLDefinedName = Nothing
            book.DefinedNames.TryGetValue(table, first)
            Dim origin = first.Ranges.First().FirstCell()
            ' The lower value lies row rows below and column columns right of that first cell, and
            ' the upper value one row further down. With 10 divisions in span 1, row 4 is the 0.4
            ' point and row 5 is the 0.5 point.
            Dim lower = origin.CellBelow(row).CellRight(column).GetDouble()
            Dim upper = origin.CellBelow(row + 1).CellRight(column).GetDouble()
            ' Linear interpolation. With lower 100, upper 120 and fraction 0.5, the result is 100
            ' + 20 * 0.5 = 110, and fraction 0 returns lower itself.
            Return lower + (upper - lower) * fraction
        End Using
    End Function

    <Fact>
    Public Sub SynchronizeInputBringsTheBRIDGframeForcesAtTheDesignLocation()
        If Child.Run(Me) Then Return
        ' Valid Y keeps the typed 0.45. Unlicensed, the location would be put back to 0.5, as
        ' DesignLocationRules shows.
        SyreRo.Valid = "Y"
        LoadBRIDGframe()
        LoadSyreRo()
        Ui.Main.tbDesignLocation.Text = "0.45"
        Ui.Click(Ui.Main.cmdSyncI)
        With Ui.Main
            ' Span 1 at 0.45 with 10 divisions: halfway between the rows for 0.4 and 0.5.
            Dim expected = BRIDGframeForce("CONSTR", "ConstrSuper3", 4, 2, 0.5)
            ' Compared to three decimal places, while the form shows the same value formatted to
            ' one decimal.
            Assert.Equal(expected, CDbl(.xlBook.Worksheets("CONSTR").Range("MaxMoment").Offset(2, 0).Value), 3)
            Assert.Equal(Format(expected, "####0.0"), .tb2L61.Text)
            Assert.Equal(Format(BRIDGframeForce("LIVE", "MaxLSuper", 4, 2, 0.5), "####0.0"), .tb3L11.Text)
            ' The location for loads is written as span, a plus sign and the location to three
            ' decimals: span 1 at 0.45 gives 1+0.450.
            Assert.Equal("1+0.450", .xlBook.Worksheets("INFO").Range("DLforLoads").Value)
            Assert.True(.CheckValid)
            Assert.Equal(0.425, .xlBook.Worksheets("WS1").Range("Factors").Value)
            ' The girder concrete of span 1, as of every span, comes from the BRIDGframe model.
            Assert.Equal(45.0, .xlBook.Worksheets("INFO").Range("Materials").Offset(8, 0).Value)
            ' Without temporary prestressing the transfer-stage sheets are hidden and cannot be printed.
            Assert.Equal(Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVeryHidden, .xlBook.Worksheets("STR ENDS (2)").Visible)
            Assert.False(.cbStrEnds2.Enabled)
            Assert.True(.cbStrMid.Enabled)
            Assert.False(.cmdSyncI.Enabled)
            ' A successful Synchronize disables its button and moves the tab strip to index 2, the
            ' tab after Input at index 1.
            Assert.Equal(2, .SSTab1.SelectedIndex)
        End With
    End Sub

    ' Each geometry rule reports its message; the Synchronize button stays enabled and the status
    ' shows the last message, until the geometry holds.
    <Fact>
    Public Sub GeometryRulesReportTheirMessages()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            ' The bearing-length bound is the total length minus the distance between bearings.
            ' With the total blank and 29.5 between bearings it is 0 - 29.5 = -29.5, and with 30.5
            ' below it is 30.5 - 29.5 = 1.
            .tbGeo1.Text = ""
            Ui.Reply("Total Girder Length is INVALID")
            Ui.Reply("Distance Between C/L of Bearings Must Be Less Than Total Girder Length")
            Ui.Reply("Bearing Length is INVALID (Must be <= -29.5)")
            Ui.Click(.cmdSyncI)
            Assert.Equal("Bearing Length is INVALID (Must be <= -29.5)", .lb3_1.Text)
            .tbGeo1.Text = "30.5"
            .tbGeo2.Text = "20"
            ' 20 is under 80% of 30.5, which is 24.4, so only this rule fails.
            Ui.Reply("Distance Between C/L of Bearings Must Be >= 80% of Total Girder Length")
            Ui.Click(.cmdSyncI)
            .tbGeo2.Text = "29.5"
            .tbGeo3.Text = "2"
            ' 2 exceeds the bound of 1, while the 0.5 typed below passes.
            Ui.Reply("Bearing Length is INVALID (Must be <= 1)")
            Ui.Click(.cmdSyncI)
            Assert.True(.cmdSyncI.Enabled)
            .tbGeo3.Text = "0.5"
            Ui.Click(.cmdSyncI)
            Assert.False(.cmdSyncI.Enabled)
            ' Only the passing Synchronize disables the button and writes the total length to
            ' INFO's _Geo1.
            Assert.Equal(30.5, .xlBook.Worksheets("INFO").Range("_Geo1").Value)
        End With
    End Sub

    ' Stage 1 designs between 0.40 and 0.60; an unlicensed design location is put back to 0.5.
    <Fact>
    Public Sub DesignLocationRules()
        If Child.Run(Me) Then Return
        SyreRo.Valid = "Y"
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            .tbDesignLocation.Text = "0.7"
            Ui.Reply("Design Location must be between 0.40 and 0.60")
            ' 0.7 is outside 0.40 to 0.60, so the location for loads stays at the loaded 1+0.500.
            Ui.Click(.cmdSyncI)
            Assert.True(.cmdSyncI.Enabled)
            Assert.Equal("1+0.500", .xlBook.Worksheets("INFO").Range("DLforLoads").Value)
            ' Changing Valid without reloading sends the next Synchronize down the demo branch.
            ' That branch overwrites the typed 0.7 with 0.5 and then succeeds.
            SyreRo.Valid = "N"
            Ui.Reply("Demo Mode, Design Restricted to 0.5")
            Ui.Click(.cmdSyncI)
            Assert.Equal("0.5", .tbDesignLocation.Text)
            Assert.False(.cmdSyncI.Enabled)
            ' The forces are those at 0.5 too, not at the 0.7 that was typed.
            Assert.Equal(0.5, CDbl(.xlBook.Worksheets("WS1").Range("Location").Value))
            ' Row 5 with fraction 0 is the 0.5 division point itself, so no interpolation takes
            ' place.
            Assert.Equal(Format(BRIDGframeForce("LIVE", "MaxLSuper", 5, 2, 0), "####0.0"), .tb3L11.Text)
            ' Stage 2 designs within the model's Stage 2 bounds; an Other Location must be a number.
            SyreRo.Valid = "Y"
            .xlBook.Worksheets("WS1").Range("Stage1").Value = "1"
            .SSTab1.SelectedTab = .InputTab
            .obStage2.Checked = True
            .tbDesignLocation.Text = "0.6"
            ' The bounds 0.000 to 0.500 come from the model's Stage 2 settings, and 0.6 lies
            ' outside them.
            Ui.Reply("Design Location must be between 0.000 and 0.500")
            ' Synchronize rather than a bare click: the successful click above disabled the
            ' button, and entering a box on the Input tab enables it again.
            Synchronize(.cmdSyncI)
            .tbDesignLocation.Text = "0.2"
            .obLocation2.Checked = True
            ' A value that is not a number gets the range message, and the failed Synchronize
            ' keeps the button enabled.
            .tbOtherLocation.Text = "x"
            Ui.Reply("Other Location must be between 0.0 and 1.0")
            Ui.Click(.cmdSyncI)
            Assert.True(.cmdSyncI.Enabled)
        End With
    End Sub

    ' After Synchronize Input a Synchronize elsewhere checks that the model's forces are still
    ' those of the design location and of the BRIDGframe analysis.
    <Fact>
    Public Sub LoadsCheckReportsAChangedLocationOrAnalysis()
        If Child.Run(Me) Then Return
        SyreRo.Valid = "Y"
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            ' This first Synchronize sets the location and analysis that later Synchronize presses
            ' on other tabs compare against.
            Ui.Click(.cmdSyncI)
            .tbDesignLocation.Text = "0.55"
            Ui.Reply("Design Location has changed Analysis Time Stamp OK")
            ' OK on the message sends the user back: BackTo1 is set and the tab strip shows Input
            ' at index 1.
            Ui.Click(.cmdSyncP1)
            Assert.True(.BackTo1)
            Assert.Equal(1, .SSTab1.SelectedIndex)
            .tbDesignLocation.Text = "0.5"
            ' A new value in AnalysisTimeStamp of the open BRIDGframe workbook makes the analysis
            ' differ from the one read at Synchronize Input.
            .xlFrame.Worksheets("DEFINE").Range("AnalysisTimeStamp").Value = 46400
            ' Cancel ignores the changed analysis: ValidIgnore is set, Properties 1 synchronizes
            ' and the tab strip moves to index 3.
            Ui.Reply("Design Location OK Analysis Time Stamp has changed", DialogResult.Cancel)
            Ui.Click(.cmdSyncP1)
            Assert.True(.ValidIgnore)
            Assert.Equal(3, .SSTab1.SelectedIndex)
        End With
    End Sub

    <Fact>
    Public Sub SpanChangeSetsTheIntegralSupports()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            .SSTab1.SelectedTab = .InputTab
            ' Span 1 has a non-integral abutment at its left end and an integral pier at its right.
            Assert.False(.tbGeo6L.Visible)
            Assert.True(.tbGeo6R.Visible)
            ' Index 1 is span 2, whose left end is the integral pier at span 1's right end.
            .coSpan.SelectedIndex = 1
            Assert.True(.tbGeo6L.Visible)
            Assert.False(.tbGeo6R.Visible)
            Dim ws1 = .xlBook.Worksheets("WS1")
            ' WS1 records the chosen span's ends: LeftInt 1 for the integral left support and
            ' RightInt 0 for the right one.
            Assert.Equal(1.0, ws1.Range("LeftInt").Value)
            Assert.Equal(0.0, ws1.Range("RightInt").Value)
            Assert.Null(ws1.Range("RightInt").Offset(1, 0).Value)
        End With
    End Sub

    <Fact>
    Public Sub StageChangeSetsTheLocationAndTheSynchronizeButtons()
        If Child.Run(Me) Then Return
        SyreRo.Valid = "Y"
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            .SSTab1.SelectedTab = .InputTab
            .obStage2.Checked = True
            ' Stage 2 shows the moment-connection box unticked, enables the second location
            ' option, and enables cmdSyncD5 in place of cmdSyncD1.
            Assert.True(.cbI1.Visible AndAlso .cbI1.Enabled AndAlso Not .cbI1.Checked)
            Assert.True(.obLocation2.Enabled)
            Assert.True(.cmdSyncD5.Enabled)
            Assert.False(.cmdSyncD1.Enabled)
            .obStage3.Checked = True
            ' Stage 3 fixes the location at 0.5 and locks its box.
            Assert.Equal("0.5", .tbDesignLocation.Text)
            Assert.False(.tbDesignLocation.Enabled)
            Assert.False(.cbI1.Visible)
            Assert.True(.cmdSyncD2.Enabled)
            Assert.False(.cmdSyncD5.Enabled)
            ' Stage 2 with moment connections at the girder end leaves out the geometry, which
            ' stage 1 needs again.
            .obStage2.Checked = True
            .cbI1.Checked = True
            ' 0 lies within the model's Stage 2 bounds of 0.000 to 0.500.
            .tbDesignLocation.Text = "0"
            Synchronize(.cmdSyncI)
            .SSTab1.SelectedTab = .InputTab
            Assert.False(.gbGeometry.Visible)
            .obStage1.Checked = True
            .tbDesignLocation.Text = "0.5"
            ' Done by hand, so that the box entered to re-enable the button is the design location
            ' box.
            Ui.OpenTab(.InputTab)
            .tbDesignLocation.Focus()
            Ui.Click(.cmdSyncI)
            .SSTab1.SelectedTab = .InputTab
            Assert.True(.gbGeometry.Visible)
        End With
    End Sub

    <Fact>
    Public Sub CalculateBFromTheGirderSpacing()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        ' Both widths are derived from the loaded model's girder spacing and deck width and shown
        ' to three decimals.
        Ui.Click(Ui.Main.cmdCalculateB)
        ' (2.4 - 100 / 100) / 2, and (12.5 - 4 * 2.4 - 100 / 100) / 2 for the 1250 wide deck.
        Assert.Equal("0.700", Ui.Main.tbSM8.Text)
        Assert.Equal("0.950", Ui.Main.tbSM9.Text)
    End Sub

    <Fact>
    Public Sub StandardSectionFillsTheSizesAndCopiesThemToTheEnd()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            ' Index 1 fills the midspan sizes from the standard section list. cmdCopy then copies
            ' them to the end boxes one number along, tbSM6 to tbSE7 and tbSM7 to tbSE8, and
            ' leaves tbSE9 blank.
            .comboNG.SelectedIndex = 1
            Assert.Equal("160", .tbSM4.Text)
            Assert.Equal("20500000", .tbSM6.Text)
            Assert.Equal("-82", .tbSM7.Text)
            Ui.Click(.cmdCopy)
            Assert.Equal("20500000", .tbSE7.Text)
            Assert.Equal("-82", .tbSE8.Text)
            Assert.Equal("", .tbSE9.Text)
        End With
    End Sub

    ' Leaving the tab strip enables the Synchronize buttons of the tab it shows.
    <Fact>
    Public Sub LeavingTheTabStripEnablesItsTabsSynchronize()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            Ui.Click(.cmdSyncI)
            Assert.False(.cmdSyncI.Enabled)
            Ui.OpenTab(.InputTab)
            .tbGeo1.Focus()
            ' Entering a box on the Input tab enables only Input's button. Loads 1 stays disabled
            ' until a box on its own tab is entered.
            Assert.True(.cmdSyncI.Enabled)
            Assert.False(.cmdSyncL1.Enabled)
            Ui.OpenTab(.Loads1Tab)
            .tb1L1.Focus()
            Assert.True(.cmdSyncL1.Enabled)
        End With
    End Sub
End Class

