''' <summary>
''' Checks the Properties 1 to 3 and Loads 1 to 5 tabs. Each Synchronize writes its boxes to named
''' cells of the SyreRo workbook and moves the tab strip on. The tabs must be synchronized in order
''' after Input. A bad entry reports its message, keeps the button enabled and leaves the last
''' message in the tab's status label. Synchronize from Flows is used so that each button is enabled
''' by entering its own tab first.
''' </summary>
Public Class PropertiesAndLoadsTests
    <Fact>
    Public Sub PropertiesTabsWriteTheirInputsAndMoveOn()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        Synchronize(Ui.Main.cmdSyncI)
        With Ui.Main
            .tbProp10.Text = "45"
            Synchronize(.cmdSyncP1)
            ' Properties 1, 2 and 3 move the strip to indexes 3, 4 and 5. Input is index 1 and
            ' Properties 1 is index 2.
            Assert.Equal(3, .SSTab1.SelectedIndex)
            .tbSM11.Text = "6"
            Synchronize(.cmdSyncP2)
            Assert.Equal(4, .SSTab1.SelectedIndex)
            .tbSE9.Text = "5"
            Synchronize(.cmdSyncP3)
            Assert.Equal(5, .SSTab1.SelectedIndex)
            Assert.False(.cmdSyncP1.Enabled OrElse .cmdSyncP2.Enabled OrElse .cmdSyncP3.Enabled)
            ' The strength typed in tbProp10 lands eight rows below INFO's Materials.
            Assert.Equal(45.0, .xlBook.Worksheets("INFO").Range("Materials").Offset(8, 0).Value)
            Assert.Equal(6.0, .xlBook.Worksheets("SECT1").Range("DeckH").Value)
            Assert.Equal(5.0, .xlBook.Worksheets("SECT2").Range("tbSE9").Value)
        End With
    End Sub

    ' Properties come after Input and in order; a bad entry reports its message and keeps the tab
    ' unsynchronized.
    <Fact>
    Public Sub PropertiesRulesReportTheirMessages()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            Ui.Reply("The Input is Not Synchronized")
            ' Before Input is synchronized, Properties 1 is refused and the tab strip goes back to
            ' Input at index 1.
            Synchronize(.cmdSyncP1)
            Assert.Equal(1, .SSTab1.SelectedIndex)
            Synchronize(.cmdSyncI)
            Ui.Reply("The Properties 1 Tab is Not Synchronized")
            Synchronize(.cmdSyncP2)
            .tbProp1.Text = "x"
            .tbProp10.Text = "60"
            Ui.Reply("Prestressing Resistance Factor is INVALID")
            ' Two bad entries give two messages in box order, and the status keeps the second. 60
            ' exceeds the 55 MPa limit, while the 50 typed below passes.
            Ui.Reply("Girder Concrete Strength is INVALID for BC (exceeds 55 MPa)")
            Synchronize(.cmdSyncP1)
            Assert.True(.cmdSyncP1.Enabled)
            Assert.Equal("Girder Concrete Strength is INVALID for BC (exceeds 55 MPa)", .lb3_2.Text)
            .tbProp1.Text = "0.95"
            .tbProp10.Text = "50"
            Synchronize(.cmdSyncP1)
            Ui.Reply("The Properties 2 Tab is Not Synchronized")
            Synchronize(.cmdSyncP3)
            .tbSM7.Text = "5"
            Ui.Reply("N.A. to Bottom of Girder is INVALID")
            ' 5 fails the N.A. check and -72 passes it.
            Synchronize(.cmdSyncP2)
            .tbSM7.Text = "-72"
            Synchronize(.cmdSyncP2)
            .tbSE7.Text = "100"
            Ui.Reply("End Region Girder Properties must be >= Midspan Region Girder Properties")
            ' 100 is below the midspan value kept from Properties 2. The status then shows the
            ' general failure text, not the rule's own message.
            Synchronize(.cmdSyncP3)
            Assert.Equal("Synchronization Failed - Correct Errors Reported", .lb3_4.Text)
            Assert.True(.cmdSyncP3.Enabled)
        End With
    End Sub

    <Fact>
    Public Sub LoadsTabsWriteTheirInputsAndMoveOn()
        If Child.Run(Me) Then Return
        SynchronizeInputAndProperties()
        With Ui.Main
            .tb1L1.Text = "1.25"
            Synchronize(.cmdSyncL1)
            ' Loads 1 moves the strip to index 10. The later Loads tabs are synchronized one after
            ' another with no index check.
            Assert.Equal(10, .SSTab1.SelectedIndex)
            .tb2L11.Text = "0.9"
            Synchronize(.cmdSyncL2)
            .tb3L11.Text = "1500"
            Synchronize(.cmdSyncL3)
            .tb4L11.Text = "12.5"
            Synchronize(.cmdSyncL4)
            .tb4L141.Text = "7"
            Synchronize(.cmdSyncL5)
            Assert.False(.cmdSyncL1.Enabled OrElse .cmdSyncL2.Enabled OrElse .cmdSyncL3.Enabled OrElse .cmdSyncL4.Enabled OrElse .cmdSyncL5.Enabled)
            ' Each typed value lands in its sheet's named cell. tb1L1 goes two rows below and two
            ' columns right of MaxMoment, and the others go straight into LiveLFactors, MaxMtruck,
            ' ThExp and DSettP.
            Assert.Equal(1.25, .xlBook.Worksheets("CONSTR").Range("MaxMoment").Offset(2, 2).Value)
            Assert.Equal(0.9, .xlBook.Worksheets("LIVE").Range("LiveLFactors").Value)
            Assert.Equal(1500.0, .xlBook.Worksheets("LIVE").Range("MaxMtruck").Value)
            Assert.Equal(12.5, .xlBook.Worksheets("K").Range("ThExp").Value)
            Assert.Equal(7.0, .xlBook.Worksheets("DSETT").Range("DSettP").Value)
        End With
    End Sub

    ' A negative factor or a force that is not a number reports its message and keeps the tab
    ' unsynchronized; the other entries are still written.
    <Fact>
    Public Sub LoadsRulesReportTheirMessages()
        If Child.Run(Me) Then Return
        SynchronizeInputAndProperties()
        With Ui.Main
            ' Ticking cbL2a raises its own message, which is expected after the factor message.
            ' IncludeCrp is still written as 1, while the status keeps the factor message.
            .tb2L11.Text = "-1"
            .cbL2a.Checked = True
            Ui.Reply("Live SLS Factor Is INVALID")
            Ui.Reply("All Temperature effects, Creep and Differential Shrinkage")
            Synchronize(.cmdSyncL2)
            Assert.True(.cmdSyncL2.Enabled)
            Assert.Equal("Live SLS Factor Is INVALID", .lbL2Status.Text)
            Assert.Equal(1.0, .xlBook.Worksheets("WS").Range("IncludeCrp").Value)
            .tb4L12.Text = "abc"
            Ui.Reply("Non-numeric value entered")
            Synchronize(.cmdSyncL4)
            Assert.True(.cmdSyncL4.Enabled)
            ' The text is written as typed, ten rows below ThExp, though the tab stays
            ' unsynchronized.
            Assert.Equal("abc", .xlBook.Worksheets("K").Range("ThExp").Offset(10, 0).Value)
        End With
    End Sub
End Class
