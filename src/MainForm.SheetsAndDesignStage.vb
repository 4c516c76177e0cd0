' Handles the form's buttons, lists and text boxes for web links, extracting the example archive,
' filling section sizes, showing or hiding worksheets in the open Excel workbook, toggling design
' inputs, and setting up the form for the chosen design stage. Sheet visibility starts in SetVis.
' It reads sheet names and flags from a table on worksheet WS and passes each pair to
' ShowHideSheet. ShowHideSheet sets the sheet's visibility and enables or disables the matching
' check box in gbPrint. These methods share the workbook object xlBook and worksheet fields that
' each one reassigns before use. ChangeDesignStage writes the chosen stage number into the
' workbook, then copies some workbook values back into text boxes.
Imports Ionic.Zip
Imports Microsoft.Office.Interop

Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the page in the default browser.
    ''' </summary>
    Private Sub cmdTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTutorial.Click

        ' Passing a URL to Process.Start lets the shell open it with the default browser instead
        ' of starting a program.
        System.Diagnostics.Process.Start("http://www.vendor.example/SyreRo.htm")

    End Sub


    Private Sub cmdGetLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetLicense.Click


        ' Uses the same shell hand-off as the tutorial button, here for the support page.
        System.Diagnostics.Process.Start("http://www.vendor.example/support2.php")

    End Sub

    ''' <summary>
    ''' The archive name is built from FilePath and ModelVersion, and it is extracted into FilePath
    ''' itself. For ModelVersion "3", the name ends in "Example v3.zip" inside that folder.
    ''' </summary>
    Private Sub cmdUnzip_Click(sender As Object, e As EventArgs) Handles cmdUnzip.Click
        Dim msg As String
        Dim UnzipFile As String = FilePath & "\SyreRo Example v" & ModelVersion & ".zip"
        Dim UnzipDirectory As String = FilePath

        Try
            ' Using closes the archive even when ExtractAll throws, so the zip file is not left
            ' open.
            Using zipIn As ZipFile = ZipFile.Read(UnzipFile)
                ' OverwriteSilently replaces files left by an earlier extraction without
                ' prompting, so the button can be run more than once.
                zipIn.ExtractAll(UnzipDirectory, ExtractExistingFileAction.OverwriteSilently)
            End Using
            ' The button is hidden only after a successful extraction; after a failure it stays
            ' visible so the user can try again.
            Me.cmdUnzip.Visible = False
        Catch ex As Exception
            ' Every exception leads to this one message, whether the archive is missing,
            ' unreadable or cannot be written. Exit Sub then skips the completion instructions
            ' below.
            MsgBox("Problem Extracting " & UnzipFile, MsgBoxStyle.Exclamation, title:="SyreRo")
            Exit Sub
        End Try

        ' The instructions name the workbook with the same ModelVersion as the archive, so the two
        ' names must stay in step.
        msg = "Unzip Complete"
        msg = msg & vbCr & "Click the Load Button"
        msg = msg & vbCr & "Select <<SyreRo Example v" & ModelVersion & ".xlsx>>"
        MsgBox(msg, MsgBoxStyle.Information, title:="SyreRo")

    End Sub

    ''' <summary>
    ''' Copies one row of StdSections into nine text boxes, using the list index as the row. The
    ''' list items must therefore be in the same order as the table rows. Columns 4 and 5 go to
    ''' tbSM12 and tbSM13, and columns 6 to 9 go to tbSM4 to tbSM7.
    ''' </summary>
    Private Sub comboNG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNG.SelectedIndexChanged
        Dim i As Int16

        i = comboNG.SelectedIndex
        ' SelectedIndex is -1 when the selection is cleared, and this guard keeps that value out
        ' of the table lookup.
        If i >= 0 Then
            Me.tbSM1.Text = StdSections(i, 1)
            Me.tbSM2.Text = StdSections(i, 2)
            Me.tbSM3.Text = StdSections(i, 3)
            Me.tbSM12.Text = StdSections(i, 4)
            Me.tbSM13.Text = StdSections(i, 5)

            Me.tbSM4.Text = StdSections(i, 6)
            Me.tbSM5.Text = StdSections(i, 7)
            Me.tbSM6.Text = StdSections(i, 8)
            Me.tbSM7.Text = StdSections(i, 9)
        End If

    End Sub

    ''' <summary>
    ''' Copies values from the tbSM boxes into the tbSE boxes. The pairs do not follow matching
    ''' numbers, as the trailing comments show.
    ''' </summary>
    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click
        Me.tbSE2.Text = Me.tbSM2.Text    ' top width 
        Me.tbSE5.Text = Me.tbSM3.Text    ' bottom width
        Me.tbSE6.Text = Me.tbSM5.Text    ' web spacing
        Me.tbSE7.Text = Me.tbSM6.Text    ' tf 1
        Me.tbSE8.Text = Me.tbSM7.Text    ' tf 2

        Me.tbSE1.Text = Me.tbSM1.Text    ' ht
        Me.tbSE3.Text = Me.tbSM12.Text   ' wt 1
        Me.tbSE4.Text = Me.tbSM13.Text    ' wt 2
        ' tbSE9 has no tbSM source, so it is blanked rather than left holding an older value.
        Me.tbSE9.Text = ""

    End Sub

    ''' <summary>
    ''' xlSheetVeryHidden hides the sheet so it cannot be unhidden from Excel's own Unhide menu,
    ''' only by code. The check box in gbPrint whose text equals the sheet name is then disabled and
    ''' unticked, so a hidden sheet cannot stay selected there.
    ''' </summary>
    Private Sub HideSheet(Sheet As String)

        ' A bad sheet name or a failed cast lands on the message below. If the cast fails, the
        ' sheet has already been hidden.
        On Error GoTo L0
        wsh = xlBook.Worksheets(Sheet)
        wsh.Visible = Excel.XlSheetVisibility.xlSheetVeryHidden
        ' Disable relevant check box
        For Each cdl As Control In Me.gbPrint.Controls
            If cdl.Text = Sheet Then
                cdl.Enabled = False
                ' DirectCast requires that a control in gbPrint whose text matches a sheet name is
                ' a CheckBox; any other type raises an error and jumps to L0.
                DirectCast(cdl, CheckBox).Checked = False
            End If
        Next
        Exit Sub

L0:     Dim msg As String
        msg = "Error Number (HideSheet) " & Err.Number & " " & Err.Description
        MsgBox(msg, MsgBoxStyle.Exclamation, title:="SyreRo")

    End Sub

    ''' <summary>
    ''' Reverses HideSheet, but it only enables the matching check box and leaves it unticked for
    ''' the user to choose.
    ''' </summary>
    Private Sub ShowSheet(Sheet As String)

        On Error GoTo L0
        wsh = xlBook.Worksheets(Sheet)
        wsh.Visible = Excel.XlSheetVisibility.xlSheetVisible

        ' Enable relevant check box
        For Each cdl As Control In Me.gbPrint.Controls
            If cdl.Text = Sheet Then
                cdl.Enabled = True
            End If
        Next
        Exit Sub

L0:     Dim msg As String
        msg = "Error Number (ShowSheet) " & Err.Number & " " & Err.Description
        MsgBox(msg, MsgBoxStyle.Exclamation, title:="SyreRo")


    End Sub
    ''' <summary>
    ''' Combines ShowSheet and HideSheet behind a flag. SH = 1 shows the sheet; any other value,
    ''' such as 0 or 2, hides it and unticks its check box.
    ''' </summary>
    Private Sub ShowHideSheet(Sheet As String, SH As Int16)

        ' Its error message also gives the sheet name, so when SetVis drives it, the failing sheet
        ' can be found.
        On Error GoTo L0
        wsh = xlBook.Worksheets(Sheet)
        If SH = 1 Then
            wsh.Visible = Excel.XlSheetVisibility.xlSheetVisible

            ' Enable relevant check box
            For Each cdl As Control In Me.gbPrint.Controls
                If cdl.Text = Sheet Then
                    cdl.Enabled = True
                End If
            Next
        Else
            wsh.Visible = Excel.XlSheetVisibility.xlSheetVeryHidden

            ' Disable relevant check box
            For Each cdl As Control In Me.gbPrint.Controls
                If cdl.Text = Sheet Then
                    cdl.Enabled = False
                    DirectCast(cdl, CheckBox).Checked = False
                End If
            Next
        End If
        Exit Sub

L0:     Dim msg As String
        msg = "Error Number (ShowHideSheet) " & Err.Number & " " & Err.Description
        msg = msg & vbCr & "Sheet: " & Sheet
        MsgBox(msg, MsgBoxStyle.Exclamation, title:="SyreRo")


    End Sub

    ''' <summary>
    ''' Reads a visibility table anchored at the named range "Visibility" on sheet WS. The table has
    ''' four blocks, each with a row of sheet names and, below it, a row of flags. The first block
    ''' spans column offsets 2 to 10 (9 sheets), and the other three span offsets 0 to 9 (10 sheets
    ''' each), so there are 39 calls in all.
    ''' </summary>
    Private Sub SetVis()
        Dim Sheet As String
        Dim SH As Int16

        Dim i As Int16
        On Error GoTo L0
        ws = xlBook.Worksheets("WS")
        i = 2
        Do
            ' Offset(-1, i) reads the row above the anchor, so the anchor's own row holds the
            ' flags of the first block. For example, i = 2 pairs the name at Offset(-1, 2) with
            ' the flag at Offset(0, 2), in the same column.
            Sheet = ws.Range("Visibility").Offset(-1, i).Value
            ' An empty cell converts to 0, which hides the sheet. A non-numeric cell raises an
            ' error, jumps to L0 and skips every sheet that follows.
            SH = ws.Range("Visibility").Offset(0, i).Value
            ' ShowHideSheet has its own error handler, so an unknown sheet name is reported there
            ' and SetVis goes on with the next column.
            ShowHideSheet(Sheet, SH)
            i = i + 1
        Loop While i <= 10

        ' The later blocks start at column offset 0, one column further left than the first block,
        ' and run for ten columns.
        i = 0
        Do
            Sheet = ws.Range("Visibility").Offset(3, i).Value
            SH = ws.Range("Visibility").Offset(4, i).Value
            ShowHideSheet(Sheet, SH)
            i = i + 1
        Loop While i <= 9

        i = 0
        Do
            Sheet = ws.Range("Visibility").Offset(7, i).Value
            SH = ws.Range("Visibility").Offset(8, i).Value
            ShowHideSheet(Sheet, SH)
            i = i + 1
        Loop While i <= 9

        i = 0
        Do
            Sheet = ws.Range("Visibility").Offset(11, i).Value
            SH = ws.Range("Visibility").Offset(12, i).Value
            ShowHideSheet(Sheet, SH)
            i = i + 1
        Loop While i <= 9


        Exit Sub

L0:     Dim msg As String
        msg = "Error Number (SetVis) " & Err.Number & " " & Err.Description
        ' i is the column offset only, so the same value can point into any of the four blocks;
        ' the sheet name shows which one.
        msg = msg & vbCr & Sheet & " i=" & CStr(i)

        MsgBox(msg, MsgBoxStyle.Exclamation, title:="SyreRo")

    End Sub
    ''' <summary>
    ''' Forms two chains of boxes, one for the "a" boxes and one for the "b" boxes. A nonzero value
    ''' shows that box's dependent fields and the next box in its chain; zero hides and clears them.
    ''' Clearing the next box's text raises this handler again for that box, so one zero clears the
    ''' rest of the chain in turn.
    ''' </summary>
    Private Sub Design1_TextChanged(sender As Object, e As EventArgs) Handles _
        tb1D4a.TextChanged, tb1D5a.TextChanged, tb1D6a.TextChanged,
        tb1D4b.TextChanged, tb1D5b.TextChanged, tb1D6b.TextChanged

        ' Choosing by control name lets one handler serve all six boxes.
        Select Case DirectCast(sender, TextBox).Name
            Case tb1D4a.Name
                ' Val reads only a leading number: "3 rows" gives 3, while "" or "abc" gives 0 and
                ' hides the fields. A negative value is not zero, so it shows them.
                If Val(tb1D4a.Text) = 0 Then
                    tb1D7a.Visible = False
                    tb1D7a.Text = ""
                    tb2D1.Visible = False
                    tb2D1.Text = ""
                    tb2D11.Visible = False
                    tb2D11.Text = ""
                    tb1D5a.Visible = False
                    tb1D5a.Text = ""
                Else
                    tb1D7a.Visible = True
                    tb2D1.Visible = True
                    tb2D11.Visible = True
                    tb1D5a.Visible = True
                End If
            Case tb1D5a.Name
                If Val(tb1D5a.Text) = 0 Then
                    tb1D8a.Visible = False
                    tb1D8a.Text = ""
                    tb2D2.Visible = False
                    tb2D2.Text = ""
                    tb2D12.Visible = False
                    tb2D12.Text = ""
                    tb1D6a.Visible = False
                    tb1D6a.Text = ""
                Else
                    tb1D8a.Visible = True
                    tb2D2.Visible = True
                    tb2D12.Visible = True
                    tb1D6a.Visible = True
                End If
            ' This box is last in the "a" chain, so no further box is hidden here.
            Case tb1D6a.Name
                If Val(tb1D6a.Text) = 0 Then
                    tb1D9a.Visible = False
                    tb1D9a.Text = ""
                    tb2DL3.Visible = False
                    tb2DL3.Text = ""
                    tb2DL13.Visible = False
                    tb2DL13.Text = ""
                Else
                    tb1D9a.Visible = True
                    tb2DL3.Visible = True
                    tb2DL13.Visible = True
                End If

            Case tb1D4b.Name
                If Val(tb1D4b.Text) = 0 Then
                    tb1D7b.Visible = False
                    tb1D7b.Text = ""
                    tb1D10b.Visible = False
                    tb1D10b.Text = ""
                    tb2D3b.Visible = False
                    tb2D3b.Text = ""
                    tb2D3a.Visible = False
                    tb2D3a.Text = ""
                    tb2D6.Visible = False
                    tb2D6.Text = ""
                    tb1D5b.Visible = False
                    tb1D5b.Text = ""
                Else
                    tb1D7b.Visible = True
                    tb1D10b.Visible = True
                    tb2D3b.Visible = True
                    tb2D3a.Visible = True
                    tb2D6.Visible = True
                    tb1D5b.Visible = True
                End If
                ' This second test overrides the first for two fields, which are shown only above
                ' 2. With 2, the first block shows tb1D10b and tb2D3b, then this block hides and
                ' clears them; with 3, both stay visible.
                If Val(tb1D4b.Text) > 2 Then
                    tb1D10b.Visible = True
                    tb2D3b.Visible = True
                Else
                    tb1D10b.Visible = False
                    tb1D10b.Text = ""
                    tb2D3b.Visible = False
                    tb2D3b.Text = ""
                End If

            Case tb1D5b.Name
                If Val(tb1D5b.Text) = 0 Then
                    tb1D8b.Visible = False
                    tb1D8b.Text = ""
                    tb1D11b.Visible = False
                    tb1D11b.Text = ""
                    tb2D4b.Visible = False
                    tb2D4b.Text = ""
                    tb2D4a.Visible = False
                    tb2D4a.Text = ""
                    tb2D4b.Visible = False
                    tb2D4b.Text = ""
                    tb2D7.Visible = False
                    tb2D7.Text = ""
                    tb1D6b.Visible = False
                    tb1D6b.Text = ""
                Else
                    tb1D8b.Visible = True
                    tb1D11b.Visible = True
                    tb2D4b.Visible = True
                    tb2D4a.Visible = True
                    tb2D4b.Visible = True
                    tb2D7.Visible = True
                    tb1D6b.Visible = True
                End If
                If Val(tb1D5b.Text) > 2 Then
                    tb1D11b.Visible = True
                    tb2D4b.Visible = True
                Else
                    tb1D11b.Visible = False
                    tb1D11b.Text = ""
                    tb2D4b.Visible = False
                    tb2D4b.Text = ""
                End If

            ' This box is last in the "b" chain. Its second test below treats tb1D12b and tb2D5b
            ' the same way as the boxes above.
            Case tb1D6b.Name
                If Val(tb1D6b.Text) = 0 Then
                    tb1D9b.Visible = False
                    tb1D9b.Text = ""
                    tb1D12b.Visible = False
                    tb1D12b.Text = ""
                    tb2D5b.Visible = False
                    tb2D5b.Text = ""
                    tb2D5a.Visible = False
                    tb2D5a.Text = ""
                    tb2D5b.Visible = False
                    tb2D5b.Text = ""
                    tb2D8.Visible = False
                    tb2D8.Text = ""
                Else
                    tb1D9b.Visible = True
                    tb1D12b.Visible = True
                    tb2D5b.Visible = True
                    tb2D5a.Visible = True
                    tb2D5b.Visible = True
                    tb2D8.Visible = True
                End If
                If Val(tb1D6b.Text) > 2 Then
                    tb1D12b.Visible = True
                    tb2D5b.Visible = True
                Else
                    tb1D12b.Visible = False
                    tb1D12b.Text = ""
                    tb2D5b.Visible = False
                    tb2D5b.Text = ""
                End If
        End Select
    End Sub
    ''' <summary>
    ''' A change to any of the six boxes re-checks all four rules, whatever the sender. Here a field
    ''' is shown only when its source is greater than 0, so "-1" hides it, unlike the zero test in
    ''' Design1_TextChanged.
    ''' </summary>
    Private Sub Design2_TextChanged(sender As Object, e As EventArgs) Handles _
        tb2D1.TextChanged, tb2D2.TextChanged, tb2DL3.TextChanged, tb2D6.TextChanged, tb2D7.TextChanged, tb2D8.TextChanged

        If Val(tb2D1.Text) > 0 Then
            tb2D11.Visible = True
        Else
            tb2D11.Visible = False
            tb2D11.Text = ""
        End If
        If Val(tb2D2.Text) > 0 Then
            tb2D12.Visible = True
        Else
            tb2D12.Visible = False
            tb2D12.Text = ""
        End If
        If Val(tb2DL3.Text) > 0 Then
            tb2DL13.Visible = True
        Else
            tb2DL13.Visible = False
            tb2DL13.Text = ""
        End If
        ' tb2D9 is hidden only when all three sources are zero. For example, "0", "" and "1.5"
        ' leave it shown.
        If Val(tb2D6.Text) = 0 And Val(tb2D7.Text) = 0 And Val(tb2D8.Text) = 0 Then
            tb2D9.Visible = False
            tb2D9.Text = ""
        Else
            tb2D9.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Writes the checked stage (1 to 4) as text to the cell named DesignFor on WS1, then sets
    ''' which groups and fields the form shows. Stages 1 and 2 copy Bint and Bext from WS1 and DeckH
    ''' from SECT1 into tbSM8, tbSM9 and tbSM11; stages 3 and 4 hide those boxes. If no stage is
    ''' checked, only gbGeometry is changed, and DesignFor keeps its value.
    ''' </summary>
    Private Sub ChangeDesignStage()
        Dim msg As String
        On Error GoTo L0

        ww = xlBook.Worksheets("WS1")
        ' The write to DesignFor needs the sheet unprotected; otherwise it fails and goes to L0,
        ' which ends the application.
        ww.Unprotect("SHEET_PASSWORD_PLACEHOLDER") ' Release the worksheet protection for WS1.
        wi = xlBook.Worksheets("INFO")
        ws = xlBook.Worksheets("SECT1")
        ' Only stage 2 with cbI1 ticked hides the geometry group.
        gbGeometry.Visible = True
        If obStage1.Checked Then
            ' starting design
            ' Change design stage to enable correct UC sheets etc.
            ww.Range("DesignFor").Value = "1"
            ' Stages 1, 3 and 4 hide and untick cbI1. Stage 2 leaves its visibility as it is and
            ' reads its tick.
            cbI1.Visible = False
            cbI1.Checked = False
            gbGirderSpanEnds.Visible = False
            gbNegMomReg.Visible = False
            gbDevelopedStrands.Visible = False
            gbShear.Visible = False
            gbSInterface.Visible = True
            gbVibr.Visible = True
            gbGirderMid.Visible = True
            gbGirderEnd.Visible = True
            gbJacking.Visible = True
            gbHolddown.Visible = True
            gbULSMid.Visible = True
            ' The group is shown only in stage 1, and only while tbProp13 holds a positive number.
            If Val(tbProp13.Text) > 0 Then
                gbTempPre.Visible = True

            Else
                gbTempPre.Visible = False
            End If

            tbSM8.Visible = True
            ' The cell's Value is converted to text in its default format, not as the cell
            ' displays it.
            tbSM8.Text = ww.Range("Bint").Value
            tbSM9.Visible = True
            tbSM9.Text = ww.Range("Bext").Value
            tbSM11.Visible = True
            tbSM11.Text = ws.Range("DeckH").Value
            tb1D3a.Enabled = True
            tb3D4a.Enabled = True
            tb5D7.Visible = True
            cb5D3.Visible = True
            tb5D8.Visible = True
            cmdSyncD5.Visible = False
            cmdSyncD6.Visible = True

            ' A Strand value other than these three leaves cb1D1's text unchanged.
            If xlBook.Worksheets("STR MID").Range("Strand").Value = "12.7" Then
                Me.cb1D1.Text = "Dia: 12.7      Area: 98.7"
            ElseIf xlBook.Worksheets("STR MID").Range("Strand").Value = "13.0" Then
                Me.cb1D1.Text = "Dia:  13.0     Area: 107.7"
            ElseIf xlBook.Worksheets("STR MID").Range("Strand").Value = "15.24" Then
                Me.cb1D1.Text = "Dia. 15.24    Area: 140"
            End If
        ElseIf obStage2.Checked Then
            ' Full Design after strand pattern defined
            ww.Range("DesignFor").Value = "2"
            gbGirderSpanEnds.Visible = True
            gbDevelopedStrands.Visible = True
            gbVibr.Visible = False
            gbGirderMid.Visible = False
            gbGirderEnd.Visible = False
            gbJacking.Visible = False
            gbHolddown.Visible = False
            gbULSMid.Visible = False
            gbTempPre.Visible = False

            tbSM8.Visible = True
            tbSM8.Text = ww.Range("Bint").Value
            tbSM9.Visible = True
            tbSM9.Text = ww.Range("Bext").Value
            tbSM11.Visible = True
            tbSM11.Text = ws.Range("DeckH").Value
            tb1D3a.Enabled = True
            tb3D4a.Enabled = True

            ' A ticked cbI1 hides the geometry, negative-moment, shear and interface groups and
            ' cmdSyncD6; unticked, it shows them again.
            If cbI1.Checked Then
                ' bridge is half model
                gbGeometry.Visible = False
                gbNegMomReg.Visible = False
                gbShear.Visible = False
                gbSInterface.Visible = False
                cmdSyncD6.Visible = False
            Else
                gbGeometry.Visible = True
                gbNegMomReg.Visible = True
                gbShear.Visible = True
                gbSInterface.Visible = True
                cmdSyncD6.Visible = True
            End If

            tb5D7.Visible = True
            cb5D3.Visible = True
            tb5D8.Visible = True
            cmdSyncD5.Visible = True
            ' Stages 2 and 4 disable cmdSyncD2 and cmdSyncD3. Stages 1 and 3 do not set them, so
            ' they keep their earlier state.
            cmdSyncD2.Enabled = False
            cmdSyncD3.Enabled = False
        ElseIf obStage3.Checked Then
            ww.Range("DesignFor").Value = "3"
            cbI1.Visible = False
            cbI1.Checked = False
            gbGirderSpanEnds.Visible = False
            gbNegMomReg.Visible = False
            gbDevelopedStrands.Visible = False
            gbShear.Visible = False
            gbSInterface.Visible = False
            gbVibr.Visible = False
            gbGirderMid.Visible = False
            gbGirderEnd.Visible = False
            gbJacking.Visible = True
            gbHolddown.Visible = False
            gbULSMid.Visible = True
            gbTempPre.Visible = False

            tbSM8.Visible = False
            tbSM8.Text = ""
            tbSM9.Visible = False
            tbSM9.Text = ""
            tbSM11.Visible = False
            ' Stages 3 and 4 set tbSM11 to "0" rather than empty, unlike tbSM8 and tbSM9.
            tbSM11.Text = "0"
            tb1D3a.Enabled = False
            tb3D4a.Enabled = False
            tb5D7.Visible = True
            cb5D3.Visible = True
            tb5D8.Visible = True
            cmdSyncD5.Visible = False
            cmdSyncD6.Visible = False
        ElseIf obStage4.Checked Then
            ww.Range("DesignFor").Value = "4"
            cbI1.Visible = False
            cbI1.Checked = False
            gbGirderSpanEnds.Visible = True
            gbNegMomReg.Visible = False
            gbDevelopedStrands.Visible = False
            gbShear.Visible = True
            gbSInterface.Visible = False
            gbVibr.Visible = False
            gbGirderMid.Visible = False
            gbGirderEnd.Visible = False
            gbJacking.Visible = False
            gbHolddown.Visible = False
            gbULSMid.Visible = False
            gbTempPre.Visible = False

            tbSM8.Visible = False
            tbSM8.Text = ""
            tbSM9.Visible = False
            tbSM9.Text = ""
            tbSM11.Visible = False
            tbSM11.Text = "0"
            tb1D3a.Enabled = False
            tb3D4a.Enabled = False
            tb5D7.Visible = False
            cb5D3.Visible = False
            tb5D8.Visible = False
            cmdSyncD2.Enabled = False
            ' Stage 4 also blanks the labels next to the two disabled buttons.
            lb3_8.Text = ""
            cmdSyncD3.Enabled = False
            lb3_9.Text = ""
            cmdSyncD5.Visible = True
            cmdSyncD6.Visible = False
        End If
        Exit Sub
' After the message, End stops the whole application at once, so any error here, even a missing
' sheet, closes the program.
L0:     msg = "Error Number " & Err.Number & " " & Err.Description
        msg = msg & vbCr & "SyreRo will now end"
        MsgBox(msg, MsgBoxStyle.Exclamation, title:="SyreRo")

        End
    End Sub

    ''' <summary>
    ''' Puts back the fixed default text "0.0035" in tb3D3.
    ''' </summary>
    Private Sub cmd3Ddef_Click(sender As Object, e As EventArgs) Handles cmd3Ddef.Click
        tb3D3.Text = "0.0035"

    End Sub

End Class
