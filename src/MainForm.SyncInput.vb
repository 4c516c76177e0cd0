' Handles the input-sync button on the main form by copying project text, design location, span,
' stage and girder geometry from the form into named cells of the workbook sheets INFO and WS1. It
' checks each value against rules for the chosen design stage, and each failed check's result from
' SyncIError is stored in Ierror. When the location checks pass, it derives the worksheet row
' MyRow from span and location, then pulls forces and loads through ImportFromBFrame, FillLoads,
' LoadsValidCheck and FillFactors. Sheets are unprotected with PW before writing and protected
' again at the end, and the form stays disabled until the whole sync finishes.
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

    Private Sub cmdSyncI_Click(sender As Object, e As EventArgs) Handles cmdSyncI.Click
        Dim Ierror As Boolean
        Dim Lmsg As String

On Error GoTo -1 ' 2/2018


        ' The wait cursor and disabled form are undone only at the very end of the method.
        Cursor.Current = Cursors.WaitCursor
        Me.Enabled = False

        Ierror = False

        ' INFO is unprotected here because the project text and geometry cells are written below,
        ' and it is protected again near the end.
        wi = xlBook.Worksheets.Item("INFO")
        wi.Unprotect(PW)
        wd = xlFrame.Worksheets.Item("DEFINE")

        ' The six project text boxes fill the named cell "Project" and the five rows directly
        ' under it.
        wi.Range("Project").Value = tbProject0.Text
        wi.Range("Project").Offset(1, 0).Value = tbProject1.Text
        wi.Range("Project").Offset(2, 0).Value = tbProject2.Text
        wi.Range("Project").Offset(3, 0).Value = tbProject3.Text
        wi.Range("Project").Offset(4, 0).Value = tbProject4.Text
        wi.Range("Project").Offset(5, 0).Value = tbProject5.Text

        ' Val reads only a leading number, so text such as "abc" gives 0 instead of raising an
        ' error.
        Dim Loc As Decimal = Val(tbDesignLocation.Text) ' 9/2019
        Dim blSpan As Short = Val(coSpan.Text) ' 12/2020
        ' A location of exactly 0.5 counts as the left side, and 0.6 gives "R".
        If Loc <= 0.5 Then ' 9/2019 next several
            Side = "L"
        Else
            Side = "R"
        End If
        ' IFactor starts at 0, and any failed location check sets it to -1 so the row calculation
        ' further down is skipped.
        IFactor = 0
        ChangeDesignStage() ' 2/2018

        ws = xlBook.Worksheets.Item("WS1") ' 6/2019
        ws.Unprotect(PW)

        ' FindString matches the start of a list item, and -1 means no item in the span list
        ' begins with the typed text.
        If coSpan.FindString(coSpan.Text) = -1 Then
            Lmsg = "Span is INVALID - Use the Pull-down List"
            Ierror = SyncIError(Lmsg) 'end 6/2019
        End If

        ' Only a Valid of "Y" or "R" gets the stage checks, and any other value takes the demo
        ' branch that pins the location to 0.5.
        If Valid = "Y" Or Valid = "R" Then

            '            Stage 1
            If obStage1.Checked = True Then
                ' Choosing Stage 1 clears the Stage1 completion cell, which Stages 2 to 4 later
                ' require to be "1".
                ws.Range("Stage1").Value = ""
                If Loc < 0.4 Or Loc > 0.6 Then
                    Lmsg = "Design Location must be between 0.40 and 0.60"
                    Lmsg = Lmsg & vbCr & "when Design Stage 1 is selected"
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If

                'Stage 2
            ElseIf cbI1.Checked = True Then
                ' This test comes before the Stage 2 to 4 tests, so a checked cbI1 overrides those
                ' stages and allows only the girder ends, 0 or 1.
                If Loc = 0 Or Loc = 1 Then
                    'no error
                Else
                    Lmsg = "Design Location must equal 0.0 or 1.0"
                    Lmsg = Lmsg & vbCr & "when Design Moment Connections at Girder End is checked"
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If

            ElseIf obStage2.Checked = True And cbI1.Checked = False Then
                ' If Stage 1 is not marked complete, the design is switched back to Stage 1, but
                ' the Stage 2 range check below still runs.
                If ws.Range("Stage1").Value <> "1" Then
                    ws.Range("DesignFor").Value = "1"
                    obStage1.Checked = True
                    Lmsg = "Stage 1 Design not Complete"
                    Lmsg = Lmsg & vbCr & "Design Stage reset to Stage 1"
                    Ierror = SyncIError(Lmsg)
                End If

                ' Both limits are rounded to three decimals through Format before the comparison,
                ' and the upper limit is the cell under LStage2.
                Dim LMsgStr2 As Decimal = Format(ww.Range("LStage2").Value, "0.000")
                Dim LMsgStr3 As Decimal = Format(ww.Range("LStage2").Offset(1, 0).Value, "0.000")

                If Loc < LMsgStr2 Or Loc > LMsgStr3 Then
                    Lmsg = "Design Location must be between " & LMsgStr2 & " and " & LMsgStr3
                    Lmsg = Lmsg & vbCr & "when Design Stage 2 is selected"
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If

                'Stage 3
            ElseIf obStage3.Checked = True Then
                If ws.Range("Stage1").Value <> "1" Then
                    ws.Range("DesignFor").Value = "1"
                    obStage1.Checked = True
                    Lmsg = "Stage 1 Design not Complete"
                    Lmsg = Lmsg & vbCr & "Design Stage reset to Stage 1"
                    Ierror = SyncIError(Lmsg)
                End If
                If Loc = 0.5 Then
                    'no error
                Else
                    Lmsg = "Design Location must be 0.5"
                    Lmsg = Lmsg & vbCr & "when Design Stage 3 is selected"
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If
                'Stage 4
            ElseIf obStage4.Checked = True Then
                If ws.Range("Stage1").Value <> "1" Then
                    ws.Range("DesignFor").Value = "1"
                    obStage1.Checked = True
                    Lmsg = "Stage 1 Design not Complete"
                    Lmsg = Lmsg & vbCr & "Design Stage reset to Stage 1"
                    Ierror = SyncIError(Lmsg)
                End If

                ' Stage 4 reads its limits from the column right of those Stage 2 uses.
                Dim LMsgStr2 As Decimal = Format(ww.Range("LStage2").Offset(0, 1).Value, "0.000")
                Dim LMsgStr3 As Decimal = Format(ww.Range("LStage2").Offset(1, 1).Value, "0.000")

                If Loc < LMsgStr2 Or Loc > LMsgStr3 Then
                    Lmsg = "Design Location must be between " & LMsgStr2 & " and " & LMsgStr3
                    Lmsg = Lmsg & vbCr & "when Design Stage 4 is selected"
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If

            Else
                ' With no stage option matched, any location from 0 to 1 inclusive is accepted.
                Lmsg = "Design Location must be between 0.0 and 1.0"
                If Loc < 0 Or Loc > 1 Then
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If

            End If
        Else
            'Demo and Displays - Force Location to 0.5
            If tbDesignLocation.Text <> "0.5" Then
                ' The demo branch sets Side to "L" itself because Side was already decided above
                ' from the typed value.
                tbDesignLocation.Text = "0.5"
                Loc = 0.5
                Side = "L"
                MsgBox("Demo Mode, Design Restricted to 0.5", MsgBoxStyle.Information, "BRIDGsteel")
            End If

        End If

        Dim SLoc, LLoc As Decimal
        If obLocation2.Checked = True Then ' 1/2018
            ' A blank Other Location is reported but does not set IFactor, so the row calculation
            ' can still run on Loc.
            If tbOtherLocation.Text = "" Then
                Lmsg = "Design Location for Other Location must not be blank"
                Ierror = SyncIError(Lmsg)
            Else
                LLoc = Val(tbOtherLocation.Text) ' 9/2019
                Lmsg = "Other Location must be between 0.0 and 1.0"
                ' IsNumeric checks the whole text, while Val above may have read only a numeric
                ' prefix.
                If Not IsNumeric(tbOtherLocation.Text) Or LLoc < 0 Or LLoc > 1 Then
                    Ierror = SyncIError(Lmsg)
                    IFactor = -1 'force error
                End If
            End If
        End If

        ' IFactor is the fraction of a division past the last whole one, and SLoc is the location
        ' rounded down to a division. For example, with DivSuper 10 and Loc 0.45, IFactor is 0.5
        ' and SLoc is 0.4.
        If IFactor = 0 Then ' 9/2019 subst Loc
            If obLocation2.Checked = True Then
                IFactor = (LLoc * DivSuper) - Int(LLoc * DivSuper)
                SLoc = Int(LLoc * DivSuper) / DivSuper
            Else
                IFactor = (Loc * DivSuper) - Int(Loc * DivSuper)
                SLoc = Int(Loc * DivSuper) / DivSuper
            End If

            ' Each span takes DivSuper + 1 rows counted from zero. With DivSuper 10, span 2 and
            ' SLoc 0.4, this gives (1 + 0.4) * 10 + 1 = 15.
            MyRow = (Val(coSpan.Text) - 1 + Val(SLoc)) * DivSuper + Val(coSpan.Text) - 1
        End If
        ' The cell two rows below Location4 holds 1 when the design location is used and is blank
        ' when Other Location is used.
        If obLocation2.Checked = True Then ' 1/2018 else clause
            ws.Range("Location4").Offset(2, 0).Value = ""
        Else
            ws.Range("Location4").Offset(2, 0).Value = 1
        End If

        Dim Response As Short
        ' Location cells are written and forces imported only when every check so far has passed.
        If Ierror = False Then
            ws.Range("Location").Value = Loc
            ' 2/2018
            If obLocation2.Checked = True Then
                ws.Range("Location3").Value = tbOtherLocation.Text
            Else
                ws.Range("Location3").Value = Loc
                tbOtherLocation.Text = ""
            End If

            ' The import runs once, and the user is asked about a second import only if CheckValid
            ' is False after loads are filled and checked.
            ImportFromBFrame(blSpan) ' 12/2020
            FillLoads()
            LoadsValidCheck()
            ValidIgnore = False

            If CheckValid = False Then
                If obLocation2.Checked = True Then
                    ' The span number plus the fractional location gives the position shown, for
                    ' example span 2 at 0.45 gives 2.45.
                    Lmsg = "Click OK to Import Forces from BRIDGframe for Force Location " & blSpan + CDbl(tbOtherLocation.Text) 'end 2/2018
                Else
                    Lmsg = "Click OK to Import Forces from BRIDGframe for Design Location " & blSpan + Loc
                End If
                Response = MsgBox(Lmsg, vbOKCancel, "SyreRo")
                If Response = MsgBoxResult.Ok Then
                    ' INFO is unprotected again before the second import.
                    wi.Unprotect(PW)
                    ImportFromBFrame(blSpan)
                    FillLoads()
                End If
            End If

            ' Factors are filled whether or not the user accepted the second import.
            FillFactors()

        End If

        ws = xlBook.Worksheets.Item("WS1") ' 9/2016 3/2021
        ws.Unprotect(PW)

        ' GirderLorR takes its value from GirderLorR2 each time the sync runs, even when errors
        ' were found.
        ws.Range("GirderLorR").Value = ws.Range("GirderLorR2").Value
        wi.Unprotect(PW)
        ' Geometry is checked only when its group box is shown. Each value is still written, as
        ' Val of the text with three decimals, even when it fails its check.
        If gbGeometry.Visible = True Then
            'Total Girder Length
            Lmsg = "Total Girder Length is INVALID"
            If Not (IsNumeric(tbGeo1.Text)) Or Val(tbGeo1.Text) < 0 Then
                Ierror = SyncIError(Lmsg)
            End If
            wi.Range("_Geo1").Value = Format(Val(tbGeo1.Text), "####0.000") ' INFO 1/2018
            'InfoL5 Sheet Geometry
            'Bearing Centers
            Lmsg = "Distance Between C/L of Bearings is INVALID"
            If Not (IsNumeric(tbGeo2.Text)) Or Val(tbGeo2.Text) < 0 Then
                Ierror = SyncIError(Lmsg)
            End If
            wi.Range("_Geo2").Value = Format(Val(tbGeo2.Text), "####0.000")
            'Location of Left Bearing
            Lmsg = "Distance from Girder End to C/L of Bearing (left end) is INVALID"
            ' This box and the next two may be blank, and Val treats blank as 0. Total length and
            ' bearing distance above must be numeric.
            If Not (IsNumeric(tbGeo4.Text) Or (tbGeo4.Text = "")) _
                Or Val(tbGeo4.Text) < 0 Then
                Ierror = SyncIError(Lmsg)
            End If
            wi.Range("_Geo2").Offset(1, 0).Value = Format(Val(tbGeo4.Text), "####0.000")
            'End Sheet Geometry
            Lmsg = "Distance from C/L Left Bearing is INVALID"
            If Not (IsNumeric(tbGeo3.Text) Or (tbGeo3.Text = "")) Or Val(tbGeo3.Text) < 0 Then
                Ierror = SyncIError(Lmsg)
            End If
            wi.Range("_Geo2").Offset(2, 0).Value = Format(Val(tbGeo3.Text), "####0.000")

            Lmsg = "Distance from C/L Right Bearing is INVALID"
            If Not (IsNumeric(tbGeo5.Text) Or (tbGeo5.Text = "")) Or Val(tbGeo5.Text) < 0 Then
                Ierror = SyncIError(Lmsg)
            End If
            wi.Range("_Geo2").Offset(3, 0).Value = Format(Val(tbGeo5.Text), "####0.000")
            'End InfoL5 Sheet Geometry
            'Left Int Support
            If tbGeo6L.Visible = True Then
                Lmsg = "Distance from Girder End to inside face of Integral Support (Left End) is INVALID"
                If Not (IsNumeric(tbGeo6L.Text) Or (tbGeo6L.Text = "")) _
                    Or Val(tbGeo6L.Text) < 0 Then
                    Ierror = SyncIError(Lmsg)
                End If
                ' Integral support distances go to WS1, not INFO, and only when their text boxes
                ' are visible.
                ws.Range("LeftInt").Offset(1, 0).Value = Format(Val(tbGeo6L.Text), "####0.000")
            End If
            'Right Int Support
            If tbGeo6R.Visible = True Then
                Lmsg = "Distance from Girder End to inside face of Integral Support (Right End) is INVALID"
                If Not (IsNumeric(tbGeo6R.Text) Or (tbGeo6R.Text = "")) _
                    Or Val(tbGeo6R.Text) < 0 Then
                    Ierror = SyncIError(Lmsg)
                End If
                ws.Range("RightInt").Offset(1, 0).Value = Format(Val(tbGeo6R.Text), "####0.000")
            End If


            ' This offset may be negative, so only its numeric form is checked.
            Lmsg = "Distance from x/L=0 to Girder End (pos is right, neg is left) is INVALID"
            If Not (IsNumeric(tbGeo7L.Text) Or (tbGeo7L.Text = "")) _
                Then
                Ierror = SyncIError(Lmsg)
            End If
            ws.Range("LeftInt").Offset(4, 0).Value = Format(Val(tbGeo7L.Text), "####0.000")


            ' The bearing distance must be less than the total length and at least 80% of it. With
            ' a total of 100, a distance of 85 passes, while 75 or 100 fails.
            If Val(tbGeo2.Text) >= Val(tbGeo1.Text) Then
                Lmsg = "Distance Between C/L of Bearings Must Be"
                Lmsg = Lmsg & vbCr & "Less Than Total Girder Length"
                Ierror = SyncIError(Lmsg)
                Lmsg = "Correct Errors Reported"
            End If
            If Val(tbGeo2.Text) < (0.8 * Val(tbGeo1.Text)) Then
                Lmsg = "Distance Between C/L of Bearings Must Be"
                Lmsg = Lmsg & vbCr & ">= 80% of Total Girder Length"
                Ierror = SyncIError(Lmsg)
                Lmsg = "Correct Errors Reported"
            End If
            ' The left-bearing distance must fit inside the total length minus the bearing
            ' distance, for example 100 - 85 = 15.
            If (Val(tbGeo1.Text) - Val(tbGeo2.Text)) < Val(tbGeo3.Text) Then
                Lmsg = "Bearing Length is INVALID (Must be <= " & (Val(tbGeo1.Text) - Val(tbGeo2.Text)) & ")"
                Ierror = SyncIError(Lmsg)
            End If
        End If
        If cbI1.Checked = True Then
            ws.Range("_cbI1").Value = "1"
        Else
            ws.Range("_cbI1").Value = ""
        End If
        ws.Range("CodeExc").Value = comboCodeExc.Text ' 3/2021
        ' WS1 is protected only after its last write, the CodeExc cell.
        ws.Protect(PW)

        ' On success the sync button is disabled and the tab for the chosen stage opens. Stages 2
        ' and 4 share tab 13.
        If Ierror = True Then
            lb3_1.Text = SyncError
        Else
            cmdSyncI.Enabled = False
            lb3_1.Text = ""

            If obStage1.Checked = True Then
                SSTab1.SelectTab(2)
            ElseIf obStage2.Checked = True Then
                SSTab1.SelectTab(13)
            ElseIf obStage3.Checked = True Then
                SSTab1.SelectTab(11)
            ElseIf obStage4.Checked = True Then
                SSTab1.SelectTab(13)
            End If

            SetVis()
        End If

        ' INFO is protected again whether or not errors were found.
        wi.Protect(PW)

        ' When the tab control has focus, its LostFocus handler is called directly, because focus
        ' is not leaving it here.
        Select Case Me.ActiveControl.Name
            Case "SSTab1"
                SSTab1_LostFocus(Nothing, Nothing)
        End Select

        Cursor.Current = Cursors.Default
        Me.Enabled = True

    End Sub
End Class
