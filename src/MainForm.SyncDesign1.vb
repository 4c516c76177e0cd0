' Checks the first design tab's strand inputs and copies them into named ranges on the "STR MID"
' worksheet of the open workbook. The handler first confirms that Properties 3 is synchronized and
' that the load checks pass. It then unprotects the sheets and writes each field while validating
' it. Cross-field rules follow, and the result decides whether the tab is marked synchronized.
' TempError always holds the message for the step in progress, so a type-mismatch error raised by
' a worksheet read or write is reported with the field that caused it. The form-level ws, ww and
' xlBook references are reassigned here and shared with other handlers.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub cmdSyncD1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncD1.Click
        Dim i As Single
        Dim CheckError As Boolean
        Dim TempError As String
        On Error GoTo Err_Hand
        ' A still-enabled Sync button on Properties 3 means that tab has not been synchronized, so
        ' this tab refuses to run until it has.
        If cmdSyncP3.Enabled = True Then
            MsgBox("The Properties 3 Tab is Not Synchronized", MsgBoxStyle.Exclamation, "SyreRo")
            SSTab1.SelectedIndex = 4
            Exit Sub
        End If
        ' BackTo1 is read only after LoadsValidCheck runs, so that call must come first; when it
        ' is set, the user is sent back to tab 1 and nothing is written.
        If ValidIgnore = False Then
            LoadsValidCheck()
            If BackTo1 = True Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If

        ' GET THE WORKSHEET REFERENCES-----------------------------
        ws = xlBook.Worksheets("SECT1")
        TempError = "Depth of Girder is INVALID"
        ' The girder depth sits five rows below the "Girder" cell on SECT1. If that cell is not
        ' numeric, assigning it to a Single raises error 13, and the handler shows TempError's
        ' depth message.
        i = ws.Range("Girder").Offset(5, 0).Value
        ws = xlBook.Worksheets("STR MID")
        ww = xlBook.Worksheets("WS1")
        ' Both sheets are unprotected before any write and reprotected at the end, on the normal
        ' path and after a reported type-mismatch error.
        ww.Unprotect("<WORKSHEET_PASSWORD>")
        ws.Unprotect("<WORKSHEET_PASSWORD>")


        ' LAYER A -----------------------------------------------
        ws.Range("Strand").Value = cb1D1.Text
        If InStr(cb1D1.Text, "12") Then
            ws.Range("Strand").Value = "12.7"
            ws.Range("Strand").Offset(1, 0).Value = "98.7"
        ElseIf InStr(cb1D1.Text, "13") Then
            ws.Range("Strand").Value = "13.0"
            ws.Range("Strand").Offset(1, 0).Value = "107.7"
        ElseIf InStr(cb1D1.Text, "15") Then
            ws.Range("Strand").Value = "15.24"
            ws.Range("Strand").Offset(1, 0).Value = "140.0"
        End If

        TempError = "Effective % of Strand Area is INVALID"
        ' A field fails when it is non-numeric or negative; empty is allowed. The value is still
        ' written even when it fails, because Val turns "abc" or "" into 0, stored as "0".
        If Not (IsNumeric(tb1D2.Text) Or tb1D2.Text = "") Or Val(tb1D2.Text) < 0 Then
            ' CheckError takes whatever the latest SyncD1Error call returns; each later call
            ' overwrites it rather than adding to it.
            CheckError = SyncD1Error(TempError)
        End If
        ' The "####0" format rounds to a whole number, so 85.6 is stored as "86".
        ws.Range("Strand").Offset(2, 0).Value = Format(Val(tb1D2.Text), "####0")

        TempError = "Number of Straight Strands in Layer 1 is INVALID"
        If Not (IsNumeric(tb1D4a.Text) Or tb1D4a.Text = "") Or Val(tb1D4a.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("NmbrStrands").Value = Format(Val(tb1D4a.Text), "####0")
        TempError = "Number of Straight Strands in Layer 2 is INVALID"
        If Not (IsNumeric(tb1D5a.Text) Or tb1D5a.Text = "") Or Val(tb1D5a.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("NmbrStrands").Offset(1, 0).Value = Format(Val(tb1D5a.Text), "####0")
        TempError = "Number of Straight Strands in Layer 3 is INVALID"
        If Not (IsNumeric(tb1D6a.Text) Or tb1D6a.Text = "") Or Val(tb1D6a.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("NmbrStrands").Offset(2, 0).Value = Format(Val(tb1D6a.Text), "####0")


        ' LAYER B -----------------------------------------------
        TempError = "Number of Draped Strands in Group 1 is INVALID"
        If Not (IsNumeric(tb1D4b.Text) Or tb1D4b.Text = "") Or Val(tb1D4b.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("NmbrStrands").Offset(3, 0).Value = Format(Val(tb1D4b.Text), "####0")

        TempError = "Number of Draped Strands in Group 2 is INVALID"
        If Not (IsNumeric(tb1D5b.Text) Or tb1D5b.Text = "") Or Val(tb1D5b.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("NmbrStrands").Offset(4, 0).Value = Format(Val(tb1D5b.Text), "####0")

        TempError = "Number of Draped Strands in Group 3 is INVALID"
        If Not (IsNumeric(tb1D6b.Text) Or tb1D6b.Text = "") Or Val(tb1D6b.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("NmbrStrands").Offset(5, 0).Value = Format(Val(tb1D6b.Text), "####0")

        ' LAYER C -----------------------------------------------
        TempError = "Distance... of Straight Strands in Layer 1 is INVALID"
        ' Distance fields are checked only when their text box is visible, and a visible one must
        ' be greater than zero. Hidden boxes still write Val of their text, which is 0 when empty.
        If tb1D7a.Visible And Val(tb1D7a.Text) <= 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ' Distances are stored with two decimals, so 52.456 becomes "52.46".
        ws.Range("DistStrands").Value = Format(Val(tb1D7a.Text), "####0.00")
        TempError = "Distance... of Straight Strands in Layer 2 is INVALID"
        If tb1D8a.Visible And Val(tb1D8a.Text) <= 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("DistStrands").Offset(1, 0).Value = Format(Val(tb1D8a.Text), "####0.00")
        TempError = "Distance... of Straight Strands in Layer 3 is INVALID"
        If tb1D9a.Visible And Val(tb1D9a.Text) <= 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("DistStrands").Offset(2, 0).Value = Format(Val(tb1D9a.Text), "####0.00")


        ' LAYER D -----------------------------------------------
        TempError = "Distance... of Draped Strands in Group 1 is INVALID"
        If tb1D7b.Visible And Val(tb1D7b.Text) <= 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("DistStrands").Offset(3, 0).Value = Format(Val(tb1D7b.Text), "####0.00")
        TempError = "Distance... of Draped Strands in Group 2 is INVALID"
        If tb1D8b.Visible And Val(tb1D8b.Text) <= 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("DistStrands").Offset(4, 0).Value = Format(Val(tb1D8b.Text), "####0.00")
        TempError = "Distance... of Draped Strands in Group 3 is INVALID"
        If tb1D9b.Visible And Val(tb1D9b.Text) <= 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("DistStrands").Offset(5, 0).Value = Format(Val(tb1D9b.Text), "####0.00")

        ' LAYER E -----------------------------------------------
        TempError = "RH is INVALID"
        If Not (IsNumeric(tb1D10a.Text) Or tb1D10a.Text = "") Or Val(tb1D10a.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ' RH is stored with one decimal, so 70.25 becomes "70.3".
        ws.Range("RH").Value = Format(Val(tb1D10a.Text), "####0.0")

        TempError = "Spacing of Strands in Group 1 is INVALID"
        If Not (IsNumeric(tb1D10b.Text) Or tb1D10b.Text = "") Or Val(tb1D10b.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("SpStrands").Value = Format(Val(tb1D10b.Text), "####0.00")
        TempError = "Spacing of Strands in Group 2 is INVALID"
        If Not (IsNumeric(tb1D11b.Text) Or tb1D11b.Text = "") Or Val(tb1D11b.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("SpStrands").Offset(1, 0).Value = Format(Val(tb1D11b.Text), "####0.00")
        TempError = "Spacing of Strands in Group 3 is INVALID"
        If Not (IsNumeric(tb1D12b.Text) Or tb1D12b.Text = "") Or Val(tb1D12b.Text) < 0 Then
            CheckError = SyncD1Error(TempError)
        End If
        ws.Range("SpStrands").Offset(2, 0).Value = Format(Val(tb1D12b.Text), "####0.00")


        ' OTHER EDITS ------------------------------------------
        If Val(tb1D4b.Text) Mod 2 = 1 Then
            TempError = "Number of Draped Strands in Group 1 Must Be an Even Number"
            CheckError = SyncD1Error(TempError)
        End If
        If Val(tb1D5b.Text) Mod 2 = 1 Then
            TempError = "Number of Draped Strands in Group 2 Must Be an Even Number"
            CheckError = SyncD1Error(TempError)
        End If
        If Val(tb1D6b.Text) Mod 2 = 1 Then
            TempError = "Number of Draped Strands in Group 3 Must Be an Even Number"
            CheckError = SyncD1Error(TempError)
        End If
        Dim Dist1b As Single = Val(tb1D7b.Text)
        Dim Dist2b As Single = Val(tb1D8b.Text)
        ' The first draped strand of each group may not sit higher than that of the next visible
        ' group. For example, group 1 at 120 and group 2 at 100 is rejected.
        If tb1D8b.Visible And Dist1b > Dist2b Then
            TempError = "Distance... of First Draped Strand in Group 1 Must Be <= Group 2 (" & tb1D8b.Text & ")"
            CheckError = SyncD1Error(TempError)
        End If
        Dim Dist3b As Single = Val(tb1D9b.Text)
        If tb1D9b.Visible And Dist2b > Dist3b Then
            TempError = "Distance... of First Draped Strand in Group 2 Must Be <= Group 3 (" & tb1D9b.Text & ")"
            CheckError = SyncD1Error(TempError)
        End If

        Dim Dist1a As Single = Val(tb1D7a.Text)
        Dim Dist2a As Single = Val(tb1D8a.Text)
        Dim Dist3a As Single = Val(tb1D9a.Text)
        ' A straight layer's distance may equal the girder depth but not exceed it. With a depth
        ' of 900, a distance of 900 passes and 901 fails.
        If tb1D7a.Visible Then
            If Dist1a > i Then
                TempError = "Straight Strands of Layer 1 Exceeds Depth of Girder (" & i & ")"
                CheckError = SyncD1Error(TempError)
            End If
        End If
        If tb1D8a.Visible Then
            If Dist2a > i Then
                TempError = "Straight Strands of Layer 2 Exceeds Depth of Girder (" & i & ")"
                CheckError = SyncD1Error(TempError)
            End If
        End If

        If tb1D9a.Visible Then
            If Dist3a > i Then
                TempError = "Straight Strands of Layer 3 Exceeds Depth of Girder (" & i & ")"
                CheckError = SyncD1Error(TempError)
            End If
        End If

        Dim Nmbr1b As Single = Val(tb1D4b.Text)
        Dim Nmbr2b As Single = Val(tb1D5b.Text)
        Dim Nmbr3b As Single = Val(tb1D6b.Text)
        Dim Sp1b As Single = Val(tb1D10b.Text)
        Dim Sp2b As Single = Val(tb1D11b.Text)
        Dim Sp3b As Single = Val(tb1D12b.Text)
        If tb1D7b.Visible Then
            ' The topmost draped strand is taken as the first distance plus half the strand count
            ' times the spacing. For example, 100 + 6/2 * 50 = 250, which fails against a depth of
            ' 250 because the test uses >=.
            If Dist1b + Nmbr1b / 2 * Sp1b >= i Then
                TempError = "Draped Strands of Group 1 Exceeds Depth of Girder (" & i & ")"
                CheckError = SyncD1Error(TempError)
            End If
        End If
        If tb1D8b.Visible Then
            If Dist2b + Nmbr2b / 2 * Sp2b >= i Then
                TempError = "Draped Strands of Group 2 Exceeds Depth of Girder (" & i & ")"
                CheckError = SyncD1Error(TempError)
            End If
        End If
        If tb1D9b.Visible Then
            If Dist3b + Nmbr3b / 2 * Sp3b >= i Then
                TempError = "Draped Strands of Group 3 Exceeds Depth of Girder (" & i & ")"
                CheckError = SyncD1Error(TempError)
            End If
        End If

        ' On failure, the label shows the collected SyncError text. On success, disabling the Sync
        ' button marks this tab as synchronized, the same signal tested for Properties 3 above,
        ' and the view moves to tab 11.
        If CheckError = True Then
            lb3_7.Text = SyncError
        Else
            cmdSyncD1.Enabled = False
            SSTab1.SelectTab(11)
            SetVis()
        End If


        ws.Protect("<WORKSHEET_PASSWORD>")
        ww.Protect("<WORKSHEET_PASSWORD>")
        Cursor.Current = Cursors.Default
        Exit Sub
Err_Hand:

        Cursor.Current = Cursors.Default
        Me.Show()
        ' -2147417848 is treated as a missing model spreadsheet, and the handler returns at once
        ' without reprotecting the sheets.
        Select Case Err.Number
            Case -2147417848
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub
            ' Error 13 is a type mismatch from a bad read or write. Its message is the TempError
            ' set just before the failing step, and execution then drops through to reprotect the
            ' sheets.
            Case 13
                MsgBox(TempError, MsgBoxStyle.Exclamation, "SyreRo")
            ' Any other error shows its number and description and then ends the whole
            ' application.
            Case Else
                Dim ff As String = "Error Number (cmdSyncD1) " & Err.Number & " " & Err.Description
                ff = ff & vbCr & "SyreRo will now End"
                MsgBox(ff, MsgBoxStyle.Exclamation, "SyreRo")
                End
        End Select

        ws.Protect("<WORKSHEET_PASSWORD>")
        ww.Protect("<WORKSHEET_PASSWORD>")

    End Sub

End Class
