' Copies twelve values from the tab's text boxes into the DSETT and EQ worksheets of the open
' workbook. If any value is non-numeric, the status label shows the message. Otherwise the sync
' button is disabled and the next tab for the chosen stage is shown. Each sheet is unprotected,
' written and protected again in turn. The shared SyncError field carries the message from the
' validation helper to the label, and one handler deals with runtime errors.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns True, so callers use the result as a failure flag that stays set once any
    ''' check fails.
    ''' </summary>
    Public Function SyncL4Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "SyreRo")
        SyncL4Error = True
        SyncError = EM
    End Function
    Private Sub cmdSyncL5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncL5.Click

        ' Any runtime error, including a failed worksheet lookup or cell write, jumps to the
        ' handler below.
        On Error GoTo SyncError

        'Enter values on L5 tab into main spreadsheet
        Dim ErrCount As Boolean
        Dim EM As String = "Non-numeric value entered"
        ws = xlBook.Worksheets("DSETT")
        ws.Unprotect("YOUR_SHEET_PASSWORD")

        ' A failed check only sets the flag; the next line still writes the box's text to its
        ' cell.
        If Not IsNumeric(tb4L141.Text) Then ErrCount = SyncL4Error(EM)
        ' Each named range takes three values in one column: the named cell, then 8 and 16 rows
        ' below it, e.g. tb4L142 lands 8 rows under DSettP.
        ws.Range("DSettP").Value = tb4L141.Text
        If Not IsNumeric(tb4L142.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("DSettP").Offset(8, 0).Value = tb4L142.Text
        If Not IsNumeric(tb4L143.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("DSettP").Offset(16, 0).Value = tb4L143.Text
        If Not IsNumeric(tb4L151.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("DSettN").Value = tb4L151.Text
        If Not IsNumeric(tb4L152.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("DSettN").Offset(8, 0).Value = tb4L152.Text
        If Not IsNumeric(tb4L153.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("DSettN").Offset(16, 0).Value = tb4L153.Text
        ' UserInterfaceOnly protection blocks edits by the user but still lets this code write to
        ' the sheet.
        ws.Protect("YOUR_SHEET_PASSWORD", DrawingObjects:=True, Contents:=True, Scenarios:=True, _
        AllowFormattingCells:=True, AllowFormattingColumns:=True, AllowFormattingRows:=True, UserInterfaceOnly:=True)

        ws = xlBook.Worksheets("EQ")
        ws.Unprotect("YOUR_SHEET_PASSWORD")
        If Not IsNumeric(tb5L31.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("EQP").Value = tb5L31.Text
        If Not IsNumeric(tb5L32.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("EQP").Offset(8, 0).Value = tb5L32.Text
        If Not IsNumeric(tb5L33.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("EQP").Offset(16, 0).Value = tb5L33.Text
        If Not IsNumeric(tb5L41.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("EQN").Value = tb5L41.Text
        If Not IsNumeric(tb5L42.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("EQN").Offset(8, 0).Value = tb5L42.Text
        If Not IsNumeric(tb5L43.Text) Then ErrCount = SyncL4Error(EM)
        ws.Range("EQN").Offset(16, 0).Value = tb5L43.Text
        ws.Protect("YOUR_SHEET_PASSWORD", DrawingObjects:=True, Contents:=True, Scenarios:=True, _
        AllowFormattingCells:=True, AllowFormattingColumns:=True, AllowFormattingRows:=True, UserInterfaceOnly:=True)
        ' All checks pass the same EM, so the label shows that one message however many boxes
        ' failed.
        If ErrCount Then
            lbL5Status.Text = SyncError
        Else
            cmdSyncL5.Enabled = False
            lbL5Status.Text = ""
            ' Stages 2 and 4 both select tab 13; if no stage option is checked, the selected tab
            ' stays the same.
            If obStage1.Checked Then
                SSTab1.SelectTab(10)
            ElseIf obStage2.Checked Then
                SSTab1.SelectTab(13)
            ElseIf obStage3.Checked Then
                SSTab1.SelectTab(11)
            ElseIf obStage4.Checked Then
                SSTab1.SelectTab(13)
            End If
        End If
        ws.Protect("YOUR_SHEET_PASSWORD", DrawingObjects:=True, Contents:=True, Scenarios:=True, _
        AllowFormattingCells:=True, AllowFormattingColumns:=True, AllowFormattingRows:=True, UserInterfaceOnly:=True)
        SSTab1.Focus()
        Cursor.Current = Cursors.Default
        Exit Sub
SyncError:
        Cursor.Current = Cursors.Default
        Me.Show()
        Select Case Err.Number
            Case -2147417848   'Automation error-Previously closed by user.
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub
            ' Error 13 is a type mismatch; after this message, execution continues to the Protect
            ' call below.
            Case 13
                MsgBox(EM, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "SyreRo")
            Case Else
                ' For any other error, the message shows its number and description, then End
                ' stops the whole application.
                Dim msg As String = "Error Number (cmdSyncL5) " & Err.Number & " " & Err.Description
                msg += vbCr & "SyreRo will now End"
                MsgBox(msg, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "SyreRo")
                End
        End Select
        ws.Protect("YOUR_SHEET_PASSWORD", DrawingObjects:=True, Contents:=True, Scenarios:=True, _
        AllowFormattingCells:=True, AllowFormattingColumns:=True, AllowFormattingRows:=True, UserInterfaceOnly:=True)

    End Sub

    Public Function SyncL5Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "SyreRo")
        SyncL5Error = True
        SyncError = EM
    End Function

End Class
