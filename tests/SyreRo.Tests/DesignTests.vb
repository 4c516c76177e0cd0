Public Class DesignTests
    ' Stage 1 designs the girder (Design 1, 2, 3 and 6), stage 2 its continuity (Design 5 and 6).
    ' Each iteration runs on the model's own results until they settle.
    <Fact>
    Public Sub DesignTabsIterateOnTheModelAndMoveOn()
        If Child.Run(Me) Then Return
        SyreRo.Valid = "Y"
        SynchronizeInputAndProperties()
        With Ui.Main
            Synchronize(.cmdSyncD1)
            Assert.Equal(11, .SSTab1.SelectedIndex)
            Synchronize(.cmdSyncD2)
            ' The model errs below 72 % jacking force, so the force rises from the 70 % minimum.
            Assert.Equal(0.72, CDbl(.xlBook.Worksheets("STR MID").Range("JackingForce").Value), 6)
            Assert.Equal(72.0, CDbl(.tb1D3a.Text), 6)
            Assert.Equal(100.0, CDbl(.xlBook.Worksheets("STR ENDS").Range("AssumeENDS").Value), 0)
            Assert.Equal(12, .SSTab1.SelectedIndex)
            ' The model's live-load deflection check holds the tab back.
            .xlBook.Worksheets("WS1").Range("ErrVIBR").Value = 1
            Ui.Reply("See Error On VIBR Worksheet, Revise Design")
            Synchronize(.cmdSyncD3)
            Assert.True(.cmdSyncD3.Enabled)
            .xlBook.Worksheets("WS1").Range("ErrVIBR").Value = 0
            Synchronize(.cmdSyncD3)
            Assert.InRange(CDbl(.xlBook.Worksheets("ULS P").Range("AssumeULS").Value), 1699.0, 1701.0)
            Assert.Equal(15, .SSTab1.SelectedIndex)
            ' Ignoring the model's error leaves an input error standing.
            Dim contact = .tb6D2.Text
            .tb6D2.Text = "x"
            .tb6D1.Text = "100"
            Ui.Reply("Contact Area Between Girder & Deck... Is INVALID")
            Ui.Reply("Minimum Area Of Shear Friction Reinforcing 500", DialogResult.Cancel)
            Ui.Reply("Error on SHEAR2 Worksheet", DialogResult.Cancel)
            Synchronize(.cmdSyncD6)
            Assert.True(.cmdSyncD6.Enabled)
            .tb6D2.Text = contact
            ' The smallest shear-friction area that the model accepts is offered.
            Ui.Reply("Minimum Area Of Shear Friction Reinforcing 500")
            Synchronize(.cmdSyncD6)
            Assert.Equal("500", .tb6D1.Text)
            Assert.Equal(1.0, .xlBook.Worksheets("WS1").Range("Stage1").Value)
            Assert.Equal(16, .SSTab1.SelectedIndex)
            .SSTab1.SelectedTab = .InputTab
            .obStage2.Checked = True
            Synchronize(.cmdSyncI)
            Assert.Equal(13, .SSTab1.SelectedIndex)
            ' Top bars need their depth; ignoring the model's error leaves that error standing.
            .tb4D5.Text = "0"
            .xlBook.Worksheets("WS1").Range("ErrorX").Value = 1
            Ui.Reply("Deck Top To Top Rebar Centres (Design 4) Must be > 0")
            Ui.Reply("Error On STRX P Worksheet (ErrorX)", DialogResult.Cancel)
            Synchronize(.cmdSyncD5)
            Assert.True(.cmdSyncD5.Enabled)
            .tb4D5.Text = "5"
            .xlBook.Worksheets("WS1").Range("ErrorX").Value = 0
            .tb4D1.Text = "350"
            .tb4D4.Text = "200"
            Ui.Reply("Press OK to Use Calculated Minimum (300)")
            Ui.Reply("Area of Developed Top Rebar in Effective Deck Width on Design 4 tab was changed (to min. req'd)")
            Synchronize(.cmdSyncD5)
            Assert.Equal("300", .tb4D1.Text)
            Assert.Equal("400", .tb4D4.Text)
            Assert.Equal(15, .SSTab1.SelectedIndex)
            Ui.Reply("Minimum Area Of Shear Friction Reinforcing 500")
            Synchronize(.cmdSyncD6)
            Assert.Equal(16, .SSTab1.SelectedIndex)
        End With
    End Sub

    ' Each Design tab needs the one before it; the strand rules and the model's debonding check
    ' report their messages and keep the tab unsynchronized.
    <Fact>
    Public Sub DesignRulesReportTheirMessages()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            Synchronize(.cmdSyncI)
            Synchronize(.cmdSyncP1)
            Synchronize(.cmdSyncP2)
            Ui.Reply("The Properties 3 Tab is Not Synchronized")
            Synchronize(.cmdSyncD1)
            Assert.Equal(4, .SSTab1.SelectedIndex)
            Synchronize(.cmdSyncP3)
            Ui.Reply("The Design 1 Tab is Not Synchronized")
            Synchronize(.cmdSyncD2)
            .tb1D4b.Text = "3"
            .tb1D7a.Text = "150"
            Ui.Reply("Number of Draped Strands in Group 1 Must Be an Even Number")
            Ui.Reply("Straight Strands of Layer 1 Exceeds Depth of Girder (140)")
            Synchronize(.cmdSyncD1)
            Assert.True(.cmdSyncD1.Enabled)
            .tb1D4b.Text = "4"
            .tb1D7a.Text = "6"
            .tb1D10b.Text = "5"
            Synchronize(.cmdSyncD1)
            ' Six debonded strands in a layer of ten are more than half of it.
            .tb2D1.Text = "6"
            Ui.Reply("Number of debonded strands on the bottom row exceeds allowable")
            Synchronize(.cmdSyncD2)
            Assert.Equal("fix noted Debonded Strands Error/s", .lb3_8.Text)
            Ui.Reply("The Design 2 Tab Is Not Synchronized")
            Synchronize(.cmdSyncD3)
        End With
    End Sub

    ' With temporary prestressing Design 3 converges the transfer-stage sheets, raising their
    ' jacking force until the model accepts it.
    <Fact>
    Public Sub TemporaryPrestressingConvergesTheTransferSheets()
        If Child.Run(Me) Then Return
        SyreRo.Valid = "Y"
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            Synchronize(.cmdSyncI)
            .tbProp13.Text = "40"
            Synchronize(.cmdSyncP1)
            Synchronize(.cmdSyncP2)
            Synchronize(.cmdSyncP3)
            Synchronize(.cmdSyncD1)
            Synchronize(.cmdSyncD2)
            ' A blank maximum lets the jacking force rise no further.
            Dim maximum = .tb3D4b.Text
            .tb3D4b.Text = ""
            Ui.Reply("See Error On Worksheet STR ENDS (2), Revise Design")
            Synchronize(.cmdSyncD3)
            Assert.True(.cmdSyncD3.Enabled)
            .tb3D4b.Text = maximum
            Synchronize(.cmdSyncD3)
            Assert.Equal(72.0, CDbl(.tb3D4a.Text), 6)
            Assert.Equal(100.0, CDbl(.xlBook.Worksheets("STR BONDED3 (2)").Range("STRBONDED_3").Value), 0)
            Assert.Equal(Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible, .xlBook.Worksheets("STR ENDS (2)").Visible)
            Assert.Equal(15, .SSTab1.SelectedIndex)
        End With
    End Sub
End Class

