' Copies the construction and completed-structure load factors entered on the form into the model
' workbook when cmdSyncL1 is clicked. Each factor is checked for a negative value through
' SyncL1Error, but it is written to its named-range cell either way, so validation only decides
' the status label and the tab switch at the end. Each target sheet is unprotected before its
' writes and protected again afterwards. Span-dependent dead and superimposed loads are pulled
' from the xlFrame workbook, and the max/min choices and the wingwall flag are recorded on the WS
' sheet. The code depends on xlBook, xlFrame, MyRow and the sheet variables, none of which are
' declared in this method.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub cmdSyncL1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncL1.Click
        Dim strError As String
        Dim strCause As String = vbNullString
        ' Starts False and changes only when a check fails; it then holds the value returned by
        ' the last SyncL1Error call.
        Dim hasSyncError As Boolean = False

        ' strCause is set before each field, so an error jumps to L0 with the name of the field
        ' being processed at that moment.
        On Error GoTo L0

        ' A protected sheet rejects writes to its locked cells, so CONSTR is unprotected here and
        ' protected again once its block of writes is done.
        ws = xlBook.Worksheets("CONSTR")
        ws.Unprotect(Password:="<worksheet-password>")
        wf = xlFrame.Worksheets("CONSTR")

        strCause = "Load Factor During Construction - Dead - Is INVALID"
        ' Val reads only the leading number, so "-0.5" fails this check, while "1.25", a blank box
        ' or non-numeric text (Val gives 0) all pass.
        If Val(tb1L1.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("MaxMoment").Offset(2, 2).Value = tb1L1.Text

        strCause = "Load Factor During Construction - Live - Is INVALID"
        If Val(tb1L2.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("UseLLF").Value = tb1L2.Text

        strCause = "Load Factor During Construction - Girders - Is INVALID"
        If Val(tb1L3.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("MaxMoment").Offset(0, 2).Value = tb1L3.Text

        strCause = "Load Factor During Construction - Deck - Is INVALID"
        If Val(tb1L4.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("MaxMoment").Offset(1, 2).Value = tb1L4.Text

        ' MyRow picks the row within ConstrSuper3 and ConstrSuper1, and columns 2 and 3 of that
        ' row go into MaxMoment rows 2 and 3, columns 0 and 1.
        ws.Range("MaxMoment").Offset(2, 0).Value = wf.Range("ConstrSuper3").Offset(MyRow, 2).Value
        ws.Range("MaxMoment").Offset(2, 1).Value = wf.Range("ConstrSuper3").Offset(MyRow, 3).Value

        ws.Range("MaxMoment").Offset(3, 0).Value = wf.Range("ConstrSuper1").Offset(MyRow, 2).Value
        ws.Range("MaxMoment").Offset(3, 1).Value = wf.Range("ConstrSuper1").Offset(MyRow, 3).Value

        ws.Protect(Password:="<worksheet-password>")

        ws = xlBook.Worksheets("DEAD-SIDL")
        ws.Unprotect(Password:="<worksheet-password>")
        wf = xlFrame.Worksheets("DEAD")
        wf2 = xlFrame.Worksheets("SIDL")
        ws2 = xlFrame.Worksheets("SIDL2")
        ws1 = xlBook.Worksheets("WS1")
        ww = xlBook.Worksheets("WS")

        ' ws1 and ww are unprotected together with DEAD-SIDL, and every later exit path that
        ' reprotects ws reprotects them too.
        ws1.Unprotect(Password:="<worksheet-password>")
        ww.Unprotect(Password:="<worksheet-password>")

        ' Label texts fill LperMeter column 0, rows 2 to 6, while the span branch below fills
        ' column 1, rows 0 to 6.
        ws.Range("LperMeter").Offset(2, 0).Value = lb1LD3.Text
        ws.Range("LperMeter").Offset(3, 0).Value = lb1LU1.Text
        ws.Range("LperMeter").Offset(4, 0).Value = lb1LU2.Text
        ws.Range("LperMeter").Offset(5, 0).Value = lb1LU3.Text
        ws.Range("LperMeter").Offset(6, 0).Value = lb1LU4.Text
        ' Any span other than 1, 2 or 3, including blank (Val gives 0), shows a message and leaves
        ' before any completed-structure factor is written, and the status label and tab are left
        ' unchanged; the sheets are protected again.
        If Val(coSpan.Text) = 1 Then
            ws.Range("LperMeter").Offset(0, 1).Value = wf.Range("_UDL11").Value
            ws.Range("LperMeter").Offset(1, 1).Value = wf.Range("_UDL21").Value
            ws.Range("LperMeter").Offset(2, 1).Value = wf.Range("_UDL31").Value
            ws.Range("LperMeter").Offset(3, 1).Value = wf2.Range("USIDL11").Value
            ws.Range("LperMeter").Offset(4, 1).Value = wf2.Range("USIDL21").Value
            ws.Range("LperMeter").Offset(5, 1).Value = wf2.Range("USIDL31").Value
            ws.Range("LperMeter").Offset(6, 1).Value = wf2.Range("USIDL41").Value
        ElseIf Val(coSpan.Text) = 2 Then
            ' The digit at the end of each range name is the span, so span 2 reads _UDL12, _UDL22
            ' and _UDL32 from DEAD and USIDL12 to USIDL42 from SIDL.
            ws.Range("LperMeter").Offset(0, 1).Value = wf.Range("_UDL12").Value
            ws.Range("LperMeter").Offset(1, 1).Value = wf.Range("_UDL22").Value
            ws.Range("LperMeter").Offset(2, 1).Value = wf.Range("_UDL32").Value
            ws.Range("LperMeter").Offset(3, 1).Value = wf2.Range("USIDL12").Value
            ws.Range("LperMeter").Offset(4, 1).Value = wf2.Range("USIDL22").Value
            ws.Range("LperMeter").Offset(5, 1).Value = wf2.Range("USIDL32").Value
            ws.Range("LperMeter").Offset(6, 1).Value = wf2.Range("USIDL42").Value
        ElseIf Val(coSpan.Text) = 3 Then
            ws.Range("LperMeter").Offset(0, 1).Value = wf.Range("_UDL13").Value
            ws.Range("LperMeter").Offset(1, 1).Value = wf.Range("_UDL23").Value
            ws.Range("LperMeter").Offset(2, 1).Value = wf.Range("_UDL33").Value
            ws.Range("LperMeter").Offset(3, 1).Value = wf2.Range("USIDL13").Value
            ws.Range("LperMeter").Offset(4, 1).Value = wf2.Range("USIDL23").Value
            ws.Range("LperMeter").Offset(5, 1).Value = wf2.Range("USIDL33").Value
            ws.Range("LperMeter").Offset(6, 1).Value = wf2.Range("USIDL43").Value
        Else
            MsgBox("Invalid Span Entered", MsgBoxStyle.Exclamation, "BRIDGsteel")
            ws.Protect(Password:="<worksheet-password>")
            ws1.Protect(Password:="<worksheet-password>")
            ww.Protect(Password:="<worksheet-password>")
            Exit Sub
        End If


        ' Max factors go to DSmom column offset 3, rows 0 to 2 here and rows 5 to 9 below; min
        ' factors go to column offset 2, rows 17 to 19 and 22 to 26.
        strCause = "Completed Stucture Dead Load Case 1 Max Factor Is INVALID"
        If Val(tb1LD1a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(0, 3).Value = tb1LD1a.Text
        strCause = "Completed Stucture Dead Load Case 2 Max Factor Is INVALID"
        If Val(tb1LD2a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(1, 3).Value = tb1LD2a.Text
        strCause = "Completed Stucture Dead Load Case 3 Max Factor Is INVALID"
        If Val(tb1LD3a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(2, 3).Value = tb1LD3a.Text

        strCause = "Completed Stucture Dead Load Case 1 Min Factor Is INVALID"
        If Val(tb1LD1b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(17, 2).Value = tb1LD1b.Text
        strCause = "Completed Stucture Dead Load Case 2 Min Factor Is INVALID"
        If Val(tb1LD2b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(18, 2).Value = tb1LD2b.Text
        strCause = "Completed Stucture Dead Load Case 3 Min Factor Is INVALID"
        If Val(tb1LD3b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(19, 2).Value = tb1LD3b.Text

        ' The two UsingMaxMin cells act as a pair of flags: "0","1" when the b option is chosen,
        ' otherwise "1","0". The a option is forced checked so the form agrees with what was
        ' written.
        If ob1LDb.Checked = True Then
            ww.Range("UsingMaxMin").Value = "0"
            ww.Range("UsingMaxMin").Offset(0, 1).Value = "1"
        Else
            ob1LDa.Checked = True
            ww.Range("UsingMaxMin").Value = "1"
            ww.Range("UsingMaxMin").Offset(0, 1).Value = "0"
        End If

        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 1 Max Factor Is INVALID"
        If Val(tb1LU1a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(5, 3).Value = tb1LU1a.Text
        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 2 Max Factor Is INVALID"
        If Val(tb1LU2a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(6, 3).Value = tb1LU2a.Text
        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 3 Max Factor Is INVALID"
        If Val(tb1LU3a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(7, 3).Value = tb1LU3a.Text
        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 4 Max Factor Is INVALID"
        If Val(tb1LU4a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(8, 3).Value = tb1LU4a.Text
        strCause = "Wingwall Forces Max Factor Is INVALID"
        If Val(tb1LU5a.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(9, 3).Value = tb1LU5a.Text
        ' IncludeWing is written as the number 1 or 0, not as the strings used for the UsingMaxMin
        ' flags.
        If cbWingwall.Checked = True Then
            ww.Range("IncludeWing").Value = 1
        Else
            ww.Range("IncludeWing").Value = 0
        End If

        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 1 Min Factor Is INVALID"
        If Val(tb1LU1b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(22, 2).Value = tb1LU1b.Text
        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 2 Min Factor Is INVALID"
        If Val(tb1LU2b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(23, 2).Value = tb1LU2b.Text
        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 3 Min Factor Is INVALID"
        If Val(tb1LU3b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(24, 2).Value = tb1LU3b.Text
        strCause = "Completed Stucture Uniform Superimposed Dead Load Case 4 Min Factor Is INVALID"
        If Val(tb1LU4b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(25, 2).Value = tb1LU4b.Text
        strCause = "Wingwall Forces Min Factor Is INVALID"
        If Val(tb1LU5b.Text) < 0 Then hasSyncError = SyncL1Error(strCause)
        ws.Range("DSmom").Offset(26, 2).Value = tb1LU5b.Text

        ' Row 1 of UsingMaxMin holds the superimposed-dead choice and follows the same pattern as
        ' row 0 for dead load.
        If ob1LUb.Checked = True Then
            ww.Range("UsingMaxMin").Offset(1, 0).Value = "0"
            ww.Range("UsingMaxMin").Offset(1, 1).Value = "1"
        Else
            ob1LUa.Checked = True
            ww.Range("UsingMaxMin").Offset(1, 0).Value = "1"
            ww.Range("UsingMaxMin").Offset(1, 1).Value = "0"
        End If

        ws.Protect(Password:="<worksheet-password>")
        ws1.Protect(Password:="<worksheet-password>")
        ww.Protect(Password:="<worksheet-password>")

        ' After any failed check, the status shows SyncError and the button stays enabled.
        ' Otherwise the button is disabled and the status cleared.
        If hasSyncError = True Then
            lbL1Status.Text = SyncError
        Else
            cmdSyncL1.Enabled = False
            lbL1Status.Text = ""

            ' Stage 1 goes to tab 10, stages 2 and 4 both go to tab 13, and stage 3 goes to tab
            ' 11. If no stage option is checked, the current tab is kept.
            If obStage1.Checked = True Then
                SSTab1.SelectTab(10)
            ElseIf obStage2.Checked = True Then
                SSTab1.SelectTab(13)
            ElseIf obStage3.Checked = True Then
                SSTab1.SelectTab(11)
            ElseIf obStage4.Checked = True Then
                SSTab1.SelectTab(13)
            End If
        End If

        SSTab1.Focus()
        Exit Sub
L0:
        ' Error 13 shows the field named by the latest strCause and returns. The first case shows
        ' its message and then leaves the Select, reaching End Sub.
        Select Case Err.Number
            Case -2147417848
                MsgBox("Model Speadsheet Not Found")
            Case 13 'Data type Error
                MsgBox(strCause, MsgBoxStyle.Exclamation, "BRIDGsteel")
                Exit Sub
            Case Else
                ' End stops the whole application right after the message, not just this handler.
                strError = "Error Number (cmdSyncL1) " & Err.Number & " " & Err.Description & vbCr & "SyreRo will now End"
                MsgBox(strError, MsgBoxStyle.Exclamation, "SyreRo")
                End
        End Select
    End Sub

End Class
