Imports System.IO
Imports ClosedXML.Excel
Imports ExampleModels.Models

Public Class FieldTests
    ' Whether a control shows once its tab is open.
    Private Shared Function Shown(control As Control) As Boolean
        Ui.Main.SSTab1.SelectedTab = Ui.PageOf(control)
        Return control.Visible
    End Function

    <Fact>
    Public Sub DesignFieldsShowWhatTheirCountsNeed()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        LoadSyreRo()
        With Ui.Main
            ' No straight strands in layer 1 hides and clears its distance, its debonding and the
            ' next layer, and so every layer after it.
            .tb1D4a.Text = "0"
            Assert.Equal("", .tb1D7a.Text & .tb2D1.Text & .tb1D5a.Text & .tb1D8a.Text)
            Assert.False(Shown(.tb1D6a))
            ' Two draped strands need no spacing.
            .tb1D4b.Text = "2"
            Assert.True(Shown(.tb1D7b))
            Assert.False(Shown(.tb1D10b))
            ' Design 2: the debonding length goes with the debonded strands, the hold-down force
            ' with a hold-down distance.
            Assert.False(Shown(.tb2D11))
            Assert.True(Shown(.tb2D9))
            .tb2D6.Text = "0"
            Assert.False(Shown(.tb2D9))
            Assert.Equal("", .tb2D9.Text)
            .ob5D2.Checked = True
            Assert.Equal("", .tb5D1.Text & .tb5D2.Text)
            .tb3D3.Text = "0.002"
            Ui.Click(.cmd3Ddef)
            Assert.Equal("0.0035", .tb3D3.Text)
        End With
    End Sub

    <Fact>
    Public Sub TextBoxesSelectTheirWholeTextOnEntry()
        If Child.Run(Me) Then Return
        LoadBRIDGframe()
        With Ui.Main
            .SSTab1.SelectedTab = .FileTab
            .tbProject1.Focus()
            .tbProject0.Focus()
            Assert.Equal(.tbProject0.Text, .tbProject0.SelectedText)
            ' A click just after entering, which would place the caret, keeps it all selected.
            .tbProject0.Select(3, 0)
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.tbProject0, {EventArgs.Empty})
            Assert.Equal(.tbProject0.Text, .tbProject0.SelectedText)
        End With
    End Sub

    <Fact>
    Public Sub ClosingWritesTheChangedModelBackAndEnds()
        If Child.Run(Me, ending:="closing the window") Then
            Using book As New XLWorkbook(Path.Combine(Child.Folder, SyreRoFile(CurrentVersion)))
                Assert.Equal("Renamed Creek Bridge", book.Worksheet("INFO").Cell("B3").GetString())
            End Using
            Return
        End If
        LoadBRIDGframe()
        LoadSyreRo()
        Ui.Main.tbProject0.Text = "Renamed Creek Bridge"
        Synchronize(Ui.Main.cmdSyncI)
        Console.WriteLine("closing the window")
        Ui.Main.Close()
    End Sub
End Class
