' Copies load factors, inclusion flags and numeric load values from the form's text boxes and
' check boxes into named ranges on several worksheets of the workbook held in xlBook, using the
' shared ws and ww sheet variables. Each sheet is unprotected, written and protected again in
' turn. Each entry is checked before its write, with failures passed to SyncL2Error and recorded
' in errFlag. If no check fails, the sync button is disabled and a tab chosen by the selected
' stage is shown, while runtime errors go to one handler that reports them and may end the
' program.
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' xlBook must refer to a workbook that has every sheet and named range used here, or the error
	''' handler runs.
	''' </summary>
	Private Sub cmdSyncL2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncL2.Click
		Dim ErMsg As String
		' md holds the message for the step in progress, so a type mismatch (error 13) shows the
		' message of the check set most recently.
		Dim md As String = vbNullString
		' Set only when a check fails, and then to SyncL2Error's return value, so at the end it
		' holds the result of the most recent failing check.
		Dim errFlag As Boolean = False
		
		On Error GoTo syncErr
		
		ws = xlBook.Worksheets("LIVE")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		md = "Live SLS Factor Is INVALID"
		' Val reads a leading number and gives 0 for text with none, so "abc" passes and only
		' negatives such as "-0.5" fail; the cell below is written whether or not the check fails.
		If Val(tb2L11.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("LiveLFactors").Value = tb2L11.Text
		md = "Live ULS1 Factor Is INVALID"
		If Val(tb2L12.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		' Offsets count from the named range's top-left cell: (0, 4) is the same row four columns
		' right, and (1, 4) and (2, 4) are one and two rows below that.
		ws.Range("LiveLFactors").Offset(0, 4).Value = tb2L12.Text
		md = "Live ULS2 Factor Is INVALID"
		If Val(tb2L13.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("LiveLFactors").Offset(1, 4).Value = tb2L13.Text
		md = "Live ULS3 Factor Is INVALID"
		If Val(tb2L14.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("LiveLFactors").Offset(2, 4).Value = tb2L14.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ws = xlBook.Worksheets("K")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		md = "'K' SLS Factor is INVALID"
		If Val(tb2L21.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("KLFactors").Value = tb2L21.Text
		md = "'K' ULS2 Factor is INVALID"
		If Val(tb2L23.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("KLFactors").Offset(0, 4).Value = tb2L23.Text
		md = "'K' ULS3 Factor is INVALID"
		If Val(tb2L24.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("KLFactors").Offset(1, 4).Value = tb2L24.Text
		md = "'K' ULS4 Factor is INVALID"
		If Val(tb2L25.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("KLFactors").Offset(2, 4).Value = tb2L25.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ws = xlBook.Worksheets("WIND")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		md = "Wind ULS3 Factor is INVALID"
		If Val(tb2L34.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("WLFactors").Value = tb2L34.Text
		md = "Wind ULS4 Factor is INVALID"
		If Val(tb2L35.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		' (1, 0) places the second wind factor one row below WLFactors.
		ws.Range("WLFactors").Offset(1, 0).Value = tb2L35.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ws = xlBook.Worksheets("DSETT")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		md = "Settlement SLS Factor is INVALID"
		If Val(tb2L41.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("DSLFactor").Value = tb2L41.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ws = xlBook.Worksheets("EQ")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		md = "Earthquake SLS Factor is INVALID"
		If Val(tb2Leq.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("EQLFactor").Value = tb2Leq.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ws = xlBook.Worksheets("SOIL")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		md = "Soil Max ULS Factor is INVALID"
		If Val(tb2L52.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		ws.Range("SLFactors").Value = tb2L52.Text
		md = "Soil Min ULS Factor is INVALID"
		If Val(tb2L53.Text) * 1 < 0 Then errFlag = SyncL2Error(md)
		' The minimum factor goes three rows below SLFactors, in the same column.
		ws.Range("SLFactors").Offset(3, 0).Value = tb2L53.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ww = xlBook.Worksheets("WS")
		ww.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		' Flags are stored as "1" when ticked and as an empty string when not.
		If cbL2.Checked = True Then
			ww.Range("IncludeSoil").Value = "1"
		Else
			ww.Range("IncludeSoil").Value = ""
		End If
		If cbL2a.Checked = True Then
			ww.Range("IncludeCrp").Value = "1"
		Else
			ww.Range("IncludeCrp").Value = ""
		End If
		If cbL2a.Checked = True Then
			ww.Range("IncludeCrp").Value = "1"
		Else
			ww.Range("IncludeCrp").Value = ""
		End If
		If cbL2b.Checked = True Then
			ww.Range("IncludeDShr").Value = "1"
		Else
			ww.Range("IncludeDShr").Value = ""
		End If
		ww.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		' The notice comes after WS is protected again, only when creep or differential shrinkage
		' is ticked, and does not stop the sync.
		If cbL2a.Checked = True Or cbL2b.Checked = True Then
			ErMsg = "All Temperature effects, Creep and Differential Shrinkage"
			ErMsg = ErMsg & vbCr & "will only be included if they increase the Load effect"
			MsgBox(ErMsg, MsgBoxStyle.Exclamation, "SyreRo")
		End If
		
		ws = xlBook.Worksheets("CONSTR")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		' These checks use IsNumeric instead of Val, so text with no number fails, and md keeps
		' this one message for all of them.
		md = "Non-numeric value entered"
		If Not IsNumeric(tb2L61.Text) Then errFlag = SyncL2Error(md)
		ws.Range("MaxMoment").Offset(2, 0).Value = tb2L61.Text
		If Not IsNumeric(tb2L62.Text) Then errFlag = SyncL2Error(md)
		ws.Range("MaxMoment").Offset(2, 1).Value = tb2L62.Text
		If Not IsNumeric(tb2L71.Text) Then errFlag = SyncL2Error(md)
		ws.Range("MaxMoment").Offset(3, 0).Value = tb2L71.Text
		If Not IsNumeric(tb2L72.Text) Then errFlag = SyncL2Error(md)
		ws.Range("MaxMoment").Offset(3, 1).Value = tb2L72.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		ws = xlBook.Worksheets("DEAD-SIDL")
		ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		If Not IsNumeric(tb2L91.Text) Then errFlag = SyncL2Error(md)
		' Row offsets 5 to 9 below DSmom, DSshear and DSaxial each take one set of moment, shear
		' and axial values; for example tb2L101 to tb2L103 fill offset 6.
		ws.Range("DSmom").Offset(5, 0).Value = tb2L91.Text
		If Not IsNumeric(tb2L92.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSshear").Offset(5, 0).Value = tb2L92.Text
		If Not IsNumeric(tb2L93.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSaxial").Offset(5, 0).Value = tb2L93.Text
		
		If Not IsNumeric(tb2L101.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSmom").Offset(6, 0).Value = tb2L101.Text
		If Not IsNumeric(tb2L102.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSshear").Offset(6, 0).Value = tb2L102.Text
		If Not IsNumeric(tb2L103.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSaxial").Offset(6, 0).Value = tb2L103.Text
		
		If Not IsNumeric(tb2L111.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSmom").Offset(7, 0).Value = tb2L111.Text
		If Not IsNumeric(tb2L112.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSshear").Offset(7, 0).Value = tb2L112.Text
		If Not IsNumeric(tb2L113.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSaxial").Offset(7, 0).Value = tb2L113.Text
		
		If Not IsNumeric(tb2L121.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSmom").Offset(8, 0).Value = tb2L121.Text
		If Not IsNumeric(tb2L122.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSshear").Offset(8, 0).Value = tb2L122.Text
		If Not IsNumeric(tb2L123.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSaxial").Offset(8, 0).Value = tb2L123.Text
		
		If Not IsNumeric(tb2L131.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSmom").Offset(9, 0).Value = tb2L131.Text
		If Not IsNumeric(tb2L132.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSshear").Offset(9, 0).Value = tb2L132.Text
		If Not IsNumeric(tb2L133.Text) Then errFlag = SyncL2Error(md)
		ws.Range("DSaxial").Offset(9, 0).Value = tb2L133.Text
		ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
		
		' After any failed check the status label shows SyncError and the button stays enabled for
		' a retry.
		If errFlag = True Then
			lbL2Status.Text = SyncError
		Else
			cmdSyncL2.Enabled = False
			lbL2Status.Text = ""
			' Stages 2 and 4 both open tab 13; if no stage option is checked, the current tab
			' stays.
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
		
syncErr: 
		' Error -2147417848 is reported as a missing model spreadsheet and error 13 shows md; both
		' leave the sub without ending the program.
		Select Case Err.Number
			Case -2147417848
				MsgBox("Model Speadsheet NOT Found")
				Exit Sub
			Case 13
				MsgBox(md, MsgBoxStyle.Exclamation, "SyreRo")
				Exit Sub
			' Any other error is reported with its number and description, and the End statement
			' after the message closes the whole application.
			Case Else
				ErMsg = "Error Number (cmdSyncL2) " & Err.Number & " " & Err.Description
		End Select
		ErMsg = ErMsg & vbCr & "SyreRo will now End"
		MsgBox(ErMsg, MsgBoxStyle.Exclamation, "SyreRo")
		End
	End Sub
End Class
