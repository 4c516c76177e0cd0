' Handlers on the main form that keep input controls and worksheet cells in step with the user's
' choices. One toggles a pair of text boxes. One derives two overhang-style distances from
' workbook ranges. One sets the LeftInt/RightInt flags on the protected WS1 sheet for the chosen
' span and shows the matching geometry boxes. One reacts to the chosen stage by adjusting the
' location controls, setting MyRow, and enabling or disabling tabs from LFTable.
Partial Class MainForm
	Inherits System.Windows.Forms.Form

	Private Sub ob5D1_CheckedChanged(sender As Object, e As EventArgs) Handles ob5D1.CheckedChanged, ob5D2.CheckedChanged
        ' When ob5D2 is checked, the boxes are hidden and also emptied, so stale values are not
        ' kept.
        If ob5D2.Checked = True Then
            tb5D1.Visible = False
            tb5D2.Visible = False
            tb5D1.Text = ""
            tb5D2.Text = ""
        Else
            tb5D1.Visible = True
            tb5D2.Visible = True
        End If
	End Sub

	Private Sub cmdCalculateB_Click(sender As Object, e As EventArgs) Handles cmdCalculateB.Click
        Dim TP2 As Single
        On Error GoTo L0
        ' LoadsValidCheck may set BackTo1; in that case tab 1 is shown and nothing is calculated.
        If ValidIgnore = False Then
            LoadsValidCheck()
            If BackTo1 = True Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If
        wi = xlBook.Worksheets("INFO")
        TP2 = Val(tbSM1.Text)
        ' TP2 is divided by 100 before use, so with GirderSpacing 2.5 and TP2 40 the result is
        ' (2.5 - 0.4) / 2 = 1.050.
        tbSM8.Text = Format(((wi.Range("GirderSpacing").Value - (TP2 / 100)) / 2), "###0.000")
        ws = xlBook.Worksheets("WS")
        Dim B As Single
        B = (ws.Range("SuperW1").Value / 100)
        ' Example: SuperW1 1200 gives B 12; with Ginfo 4 and spacing 2.5 the result is (12 - 3 *
        ' 2.5 - 0.4) / 2 = 2.050.
        tbSM9.Text = Format((((B - ((wi.Range("Ginfo").Value - 1) * wi.Range("GirderSpacing").Value)) - (TP2 / 100)) / 2), "###0.000")
        Exit Sub
' Any error in the steps above ends here with a message; the text boxes keep whatever was already
' written.
L0:
        Cursor.Current = Cursors.Default
        Show()
        Beep()
        MsgBox("Error Number - Calculate B" & Err.Number & " " & Err.Description, MsgBoxStyle.Exclamation, "SyreRo")
    End Sub

	Private Sub coSpan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coSpan.SelectedIndexChanged
		wimp = xlFrame.Worksheets("ws")
		ws = xlBook.Worksheets("WS1")
		' WS1 is unprotected so the flag cells can be written, and it is protected again at the
		' end of the handler.
		ws.Unprotect("X1ol0O{Abz2TdQ%72mD")
		wd = xlFrame.Worksheets("Define")
		Dim NmbrSpans As Single
		Dim MySpan As Single
        On Error GoTo -1
		NmbrSpans = wd.Range("NmbrSpans").Value
		MySpan = Val(coSpan.Text)
		' LeftInt becomes 1 when the span's left support has a zero flag. For span 1 that is
		' AbutNonLeft, for span 2 PierNonLeft, and for span 3 of three PierNonRight.
		If MySpan = 1 And wimp.Range("AbutNonLeft").Value = 0 Then
			ws.Range("LeftInt").Value = 1
		ElseIf NmbrSpans > 1 And MySpan = 2 And wimp.Range("PierNonLeft").Value = 0 Then
			ws.Range("LeftInt").Value = 1
		ElseIf NmbrSpans = 3 And MySpan = 3 And wimp.Range("PierNonRight").Value = 0 Then
			ws.Range("LeftInt").Value = 1
		Else
			ws.Range("LeftInt").Value = 0
		End If
        ' RightInt uses the mirror rules, so the last span (NmbrSpans = MySpan) checks
        ' AbutNonRight.
        If NmbrSpans > 1 And MySpan = 1 And wimp.Range("PierNonLeft").Value = 0 Then
            ws.Range("RightInt").Value = 1
        ElseIf NmbrSpans = MySpan And wimp.Range("AbutNonRight").Value = 0 Then
            ws.Range("RightInt").Value = 1
        ElseIf NmbrSpans = 3 And MySpan = 2 And wimp.Range("PierNonRight").Value = 0 Then
            ws.Range("RightInt").Value = 1
        Else
            ws.Range("RightInt").Value = 0
        End If
        If ws.Range("LeftInt").Value = 1 Then
            tbGeo6L.Visible = True
        Else
            tbGeo6L.Visible = False
            ' When the flag is 0, the cell below it is cleared along with hiding the box.
            ws.Range("LeftInt").Offset(1, 0).Value = ""
		End If
		If ws.Range("RightInt").Value = 1 Then
			tbGeo6R.Visible = True
		Else
            tbGeo6R.Visible = False
            ws.Range("RightInt").Offset(1, 0).Value = ""
		End If
        ws.Protect("X1ol0O{Abz2TdQ%72mD")
	End Sub

	Private Sub obStage_CheckedChanged(sender As Object, e As EventArgs) Handles obStage1.CheckedChanged, obStage2.CheckedChanged, obStage3.CheckedChanged, obStage4.CheckedChanged
		If obStage1.Checked = True Then
			cbI1.Visible = False
			tbDesignLocation.Enabled = True
		ElseIf obStage2.Checked = True Then
			cbI1.Visible = True
			If Valid = "Y" Or Valid = "R" Then
				cbI1.Enabled = True
				If ws1.Range("_cbI1").Value = 1 Then
					cbI1.Checked = True
				Else
					cbI1.Checked = False
				End If
			Else
				cbI1.Checked = False
				cbI1.Enabled = False
			End If
			tbDesignLocation.Enabled = True
		ElseIf obStage3.Checked = True Then
			cbI1.Visible = False
			' Stage 3 fixes the design location at 0.5 and locks the box.
			tbDesignLocation.Text = "0.5"
			tbDesignLocation.Enabled = False
		ElseIf obStage4.Checked = True Then
			cbI1.Visible = False
			tbDesignLocation.Enabled = True
		End If

        Dim TabNew As Int16
        Dim TabOld As Int16
		TabOld = SSTab1.SelectedIndex
		' MyRow picks the LFTable row: stage 1 uses 1, stage 2 uses 2 or 3 by cbI1, stage 3 uses 4
		' and stage 4 uses 5.
		If obStage1.Checked = True Then
			TabNew = 1
			MyRow = 1
		End If
		If obStage2.Checked = True Then
			TabNew = 2
			If cbI1.Checked = True Then
				MyRow = 2
			Else
				MyRow = 3
			End If
		End If
		If obStage3.Checked = True Then
			TabNew = 3
            MyRow = 4
        End If
        If obStage4.Checked = True Then
            TabNew = 4
            MyRow = 5
        End If
		If (obStage1.Checked = True) Or (obStage3.Checked = True) Then
			obLocation1.Checked = True
			obLocation2.Enabled = False
			tbOtherLocation.Text = ""
			tbOtherLocation.Enabled = False
		Else
			obLocation2.Enabled = True
			tbOtherLocation.Enabled = True
		End If
		' Leaving tab 2, 3 or 4 for a later stage only shows a message and skips the tab update
		' below.
		If TabOld = 2 And TabNew > 1 Then
            MsgBox("Switch to Stage 1 to Edit Properties 1", MsgBoxStyle.Exclamation, "BRIDGprestension")
        ElseIf TabOld = 3 And TabNew > 1 Then
            MsgBox("Switch to Stage 1 to Edit Properties 2", MsgBoxStyle.Exclamation, "BRIDGprestension")
        ElseIf TabOld = 4 And TabNew > 1 Then
            MsgBox("Switch to Stage 1 to Edit Properties 3", MsgBoxStyle.Exclamation, "BRIDGprestension")
        Else
            ' Tabs from the current index through 15 are enabled where LFTable holds "Y" for
            ' MyRow, and disabled otherwise.
            For II As Integer = TabOld To 15
                If LFTable(MyRow, II) = "Y" Then
                    EnableTab(II)
                Else
                    DisableTab(II)
                End If
            Next
        End If
	End Sub
End Class
