' Copies the numeric entries from a grid of tb3L text boxes into named cells on the LIVE worksheet
' of the open workbook, unprotecting the sheet first and reprotecting it afterwards. Each box is
' checked with IsNumeric just before its value is written, and the result of SyncL3Error on a
' failed check decides whether the sync counts as a success. Boxes are grouped so that one named
' range receives the first value and the cells directly below it receive the rest through Offset.
' On success the sync button is disabled, the status label is cleared and a tab picked by the
' checked stage option is shown; otherwise the status label shows SyncError. Any runtime error
' jumps to a single handler that reports it and then exits, ends the program or relocks the sheet,
' depending on the error number.
Option Strict Off
Option Explicit On

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

    Private Sub cmdSyncL3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncL3.Click
        Dim ErrDesc As String = ""
        Dim ErrFlag As Boolean
' From here on every runtime error jumps to ProcedureError, so the message text is set before any
' check: a type-mismatch error (13) then shows it.
On Error GoTo ProcedureError
		ErrDesc = "Non-numeric value entered"


        ' ws is reassigned on each click, so the Protect call near the end always acts on the LIVE
        ' sheet.
        ws = xlBook.Worksheets("LIVE")

        ' Unlock the worksheet.
        ws.Unprotect(Password:="<WORKSHEET_PASSWORD>")

        '   Update main inputs

        If Not IsNumeric(tb3L11.Text) Then
            ' ErrFlag is only assigned when a check fails, so it holds whatever the last failing
            ' SyncL3Error call returned and stays at its default False when every box passes.
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' The write runs whether or not the check above failed, so a non-numeric entry still
        ' reaches the cell as text.
        ws.Range("MaxMtruck").Value = tb3L11.Text

        If Not IsNumeric(tb3L12.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' Offset(1, 0) moves one row down in the same column, so tb3L11 to tb3L14 fill MaxMtruck
        ' and the three cells below it.
        ws.Range("MaxMtruck").Offset(1, 0).Value = tb3L12.Text

        If Not IsNumeric(tb3L13.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck").Offset(2, 0).Value = tb3L13.Text

        If Not IsNumeric(tb3L14.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck").Offset(3, 0).Value = tb3L14.Text


        If Not IsNumeric(tb3L21.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck2").Value = tb3L21.Text

        If Not IsNumeric(tb3L22.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck2").Offset(1, 0).Value = tb3L22.Text

        If Not IsNumeric(tb3L23.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck2").Offset(2, 0).Value = tb3L23.Text

        If Not IsNumeric(tb3L24.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck2").Offset(3, 0).Value = tb3L24.Text

        If Not IsNumeric(tb3L31.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' The BPos group takes only three boxes (tb3L31 to tb3L33), filling the named cell and the
        ' two rows below it.
        ws.Range("BPos").Value = tb3L31.Text

        If Not IsNumeric(tb3L32.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BPos").Offset(1, 0).Value = tb3L32.Text

        If Not IsNumeric(tb3L33.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BPos").Offset(2, 0).Value = tb3L33.Text
        'MINUS MOMENT
        If Not IsNumeric(tb3L41.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' PedPM, like the other four-box groups, spans the named cell plus Offset rows 1 to 3.
        ws.Range("PedPM").Value = tb3L41.Text

        If Not IsNumeric(tb3L42.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedPM").Offset(1, 0).Value = tb3L42.Text

        If Not IsNumeric(tb3L43.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedPM").Offset(2, 0).Value = tb3L43.Text

        If Not IsNumeric(tb3L44.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedPM").Offset(3, 0).Value = tb3L44.Text
        'MOMENT
        If Not IsNumeric(tb3L51.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegM").Value = tb3L51.Text

        If Not IsNumeric(tb3L52.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegM").Offset(1, 0).Value = tb3L52.Text

        If Not IsNumeric(tb3L53.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegM").Offset(2, 0).Value = tb3L53.Text

        If Not IsNumeric(tb3L54.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegM").Offset(3, 0).Value = tb3L54.Text

        If Not IsNumeric(tb3L61.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck3").Value = tb3L61.Text

        If Not IsNumeric(tb3L62.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck3").Offset(1, 0).Value = tb3L62.Text

        If Not IsNumeric(tb3L63.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck3").Offset(2, 0).Value = tb3L63.Text

        If Not IsNumeric(tb3L64.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("MaxMtruck3").Offset(3, 0).Value = tb3L64.Text

        If Not IsNumeric(tb3L71.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BNeg").Value = tb3L71.Text

        If Not IsNumeric(tb3L72.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BNeg").Offset(1, 0).Value = tb3L72.Text

        If Not IsNumeric(tb3L73.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BNeg").Offset(2, 0).Value = tb3L73.Text
        'MINUS MOMENT
        If Not IsNumeric(tb3L81.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNM").Value = tb3L81.Text

        If Not IsNumeric(tb3L82.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNM").Offset(1, 0).Value = tb3L82.Text

        If Not IsNumeric(tb3L83.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNM").Offset(2, 0).Value = tb3L83.Text

        If Not IsNumeric(tb3L84.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNM").Offset(3, 0).Value = tb3L84.Text
        'SHEAR
        If Not IsNumeric(tb3L91.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' The nine-series boxes are split in two: tb3L91 to tb3L93 go to ShearULS and its two rows
        ' below, and tb3L94 to tb3L96 start again at LLnegS.
        ws.Range("ShearULS").Value = tb3L91.Text

        If Not IsNumeric(tb3L92.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("ShearULS").Offset(1, 0).Value = tb3L92.Text

        If Not IsNumeric(tb3L93.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("ShearULS").Offset(2, 0).Value = tb3L93.Text

        If Not IsNumeric(tb3L94.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegS").Value = tb3L94.Text

        If Not IsNumeric(tb3L95.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegS").Offset(1, 0).Value = tb3L95.Text

        If Not IsNumeric(tb3L96.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegS").Offset(2, 0).Value = tb3L96.Text

        If Not IsNumeric(tb3L101.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' The same three-and-three split applies to the tb3L10x boxes, between ShearFLS and
        ' LLnegS2.
        ws.Range("ShearFLS").Value = tb3L101.Text

        If Not IsNumeric(tb3L102.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("ShearFLS").Offset(1, 0).Value = tb3L102.Text

        If Not IsNumeric(tb3L103.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("ShearFLS").Offset(2, 0).Value = tb3L103.Text

        If Not IsNumeric(tb3L104.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegS2").Value = tb3L104.Text

        If Not IsNumeric(tb3L105.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegS2").Offset(1, 0).Value = tb3L105.Text

        If Not IsNumeric(tb3L106.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("LLnegS2").Offset(2, 0).Value = tb3L106.Text

        If Not IsNumeric(tb3L111.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' BrakPS takes tb3L111 to tb3L113 and BrakNS takes tb3L114 to tb3L116, each as a three-row
        ' block.
        ws.Range("BrakPS").Value = tb3L111.Text

        If Not IsNumeric(tb3L112.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BrakPS").Offset(1, 0).Value = tb3L112.Text

        If Not IsNumeric(tb3L113.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BrakPS").Offset(2, 0).Value = tb3L113.Text

        If Not IsNumeric(tb3L114.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BrakNS").Value = tb3L114.Text

        If Not IsNumeric(tb3L115.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BrakNS").Offset(1, 0).Value = tb3L115.Text

        If Not IsNumeric(tb3L116.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("BrakNS").Offset(2, 0).Value = tb3L116.Text

        If Not IsNumeric(tb3L121.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ' PedPS and PedNS take the tb3L12x boxes as two three-row blocks, the last writes of the
        ' sync.
        ws.Range("PedPS").Value = tb3L121.Text

        If Not IsNumeric(tb3L122.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedPS").Offset(1, 0).Value = tb3L122.Text

        If Not IsNumeric(tb3L123.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedPS").Offset(2, 0).Value = tb3L123.Text

        If Not IsNumeric(tb3L124.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNS").Value = tb3L124.Text

        If Not IsNumeric(tb3L125.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNS").Offset(1, 0).Value = tb3L125.Text

        If Not IsNumeric(tb3L126.Text) Then
            ErrFlag = SyncL3Error(ErrDesc)
        End If

        ws.Range("PedNS").Offset(2, 0).Value = tb3L126.Text

        ' The outcome depends only on the flag; the cells have already been written in either
        ' case.
        If ErrFlag Then
            lbL3Status.Text = SyncError
        Else
            ' After a clean sync the button is left disabled.
            cmdSyncL3.Enabled = False
            lbL3Status.Text = ""

            ' Stage 1 shows tab index 10, stage 3 shows index 11, and stages 2 and 4 both show
            ' index 13; if no stage option is checked, the current tab is kept.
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

        ' Relock the worksheet.
        ws.Protect(Password:="<WORKSHEET_PASSWORD>")
        ' ww is reprotected alongside ws with the same password on the normal path.
        ww.Protect(Password:="<WORKSHEET_PASSWORD>")

        ' Focus goes back to the tab control whether the sync passed or failed.
        SSTab1.Focus()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Leaving here keeps the normal path out of the error handler below.
        Exit Sub

ProcedureError:

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' The form is shown again before any message box so the message has a visible owner
        ' window.
        Me.Show()

        Select Case Err.Number

            ' For this error number the code reports that the model spreadsheet was not found.
            Case Is = -2147417848
                MsgBox("Model Speadsheet NOT Found")

                ' Returning here skips the relock at the end, so the sheets are not reprotected on
                ' this path.
                Exit Sub

            Case Is = 13
                ' Only a type mismatch reaches the relock below; the message is the text set at
                ' the top of the procedure.
                MsgBox(ErrDesc, MsgBoxStyle.Exclamation, "SyreRo")
            Case Else
                ' Any other error builds a message from the error number and description.
                Dim s1 As String = "Error Number (cmdSyncL1) " & Err.Number & " " & Err.Description
                s1 = s1 & vbCr & "SyreRo will now End"
                ' After the message, End stops the whole application at once, so the relock below
                ' is never reached for these errors.
                MsgBox(s1, MsgBoxStyle.Exclamation, "SyreRo")


                End

        End Select

        ' Relock the worksheet.
        ws.Protect(Password:="<WORKSHEET_PASSWORD>")
        ' Both sheets are reprotected here only when the handler was entered for error 13.
        ww.Protect(Password:="<WORKSHEET_PASSWORD>")

    End Sub

End Class
