' Validates the Design 2 tab and copies its values into named ranges of the open Excel workbook.
' It then adjusts the prestress jacking force until the worksheet checks agree. The click handler
' first requires Design 1 to be synchronized and the loads to pass. It writes debonded strand
' counts, draped strand groups, hold-down and support distances, stirrup area and jacking force
' limits, sending each problem through SyncD2Error or SyncD1Error into the SyncD2Err flag. Each
' sheet is unprotected before it is written and protected again afterwards. Only when no error is
' flagged does it run the jacking force loop and the chain of Converge calls; success disables the
' button and moves to the next tab.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Enabled state of the sync buttons doubles as the "not yet synchronized" flag: this
    ''' handler tests cmdSyncD1 at the start and disables cmdSyncD2 only on success.
    ''' </summary>
    Private Sub cmdSyncD2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncD2.Click
        Dim ErrMessage As String 'variable to hold error message
        Dim SyncD2Err As Boolean 'variable to indicate error in Design 2 data
        Dim Msg As String 'variable to hold dialog box messages
        Dim NeedFX As Single 'maximum prestress jacking force (fraction)
        ' Counts fixed-point steps since the assumed forces were last reseeded; when it reaches 20
        ' the loop stops waiting for the forces to settle and tests the jacking force instead.
        Dim marker As Short = 0 ' variable to limit # of iterations before popping dialog box to input number
        Dim answer As Short ' dialog box response for # of iterations
        Dim Converged As Boolean = False 'variable to indicate exit loop when solution converged
        ' Holds only 1 or 2 and picks which assumed force (Assume1 or Assume2) the next
        ' non-converged pass replaces.
        Dim sngLengthPL1 As Short 'variable to alternate assumed force side
        Dim sngBtm As Single
        Dim GRDVLDG As Single
        ' Absolute gaps between each Check value on WS1 and its Assume value on STR MID; both must
        ' be under 0.1 for the forces to count as settled.
        Dim Diff1, Diff2 As Single 'difference between assumed & calculated force
        ' Codes read from the WS1 named ranges Error and ErrorB; any nonzero value keeps the loop
        ' from reporting convergence even when the forces have settled.
        Dim Error1, Error2 As Short 'error codes from WS1 sheet
        Dim sngLGDK As Single = 0
        Dim sngSEDG As Single = 0
        Dim sngD, Length, sngMinHDP As Single
        Dim sngDst3a, sngDst4a, sngDst5a, sngDst6, sngDst7, sngDst8, sngDst10 As Single
        '
        On Error GoTo 0
        'See if Data on Design 1 Worksheet is Synchronized: if not stop sub
        If cmdSyncD1.Enabled = True Then
            ' An enabled Design 1 button means Design 1 was edited since its last sync, so tab
            ' index 10 is selected and nothing is written to the workbook.
            MsgBox("The Design 1 Tab is Not Synchronized", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            SSTab1.SelectedIndex = 10
            Exit Sub
        End If
        If Not ValidIgnore Then
            ' Skipped when ValidIgnore is set; otherwise, if BackTo1 is set after the check, the
            ' user is returned to tab 1 before any sheet is touched.
            LoadsValidCheck()
            If BackTo1 Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If
        'Call Synchronize Button on Design 2 Tab
        Call Design2_TextChanged(Nothing, Nothing)
        'Initialize Error Variable
        SyncD2Err = False
        'Depth Of Girder From Section Worksheet
        '   Cell SECT1.Girder.Offset[5,0]
        ws = xlBook.Worksheets("SECT1")
        ' Girder depth is read from five rows below the Girder range on SECT1 and serves as the
        ' upper bound for each draped strand distance checked below.
        sngD = ws.Range("Girder").Offset(5, 0).Value
        'Check Errors on 2D1 Number of Debonded Strands in Layer 1
        'If Error Then Set Error Message & Limit To Button Click
        ws = xlBook.Worksheets("STR ENDS")
        ' From here ws points at STR ENDS for the debonded strand and draped group writes, until
        ' it is reassigned to ANCH ZONE.
        ws.Unprotect("WORKSHEET_PASSWORD")
        ' WS1 stays unprotected for the rest of the handler, because its Check, Error and
        ' DistGEtoCS ranges are read or written throughout; it is protected again at the end.
        ww = xlBook.Worksheets("WS1")
        ww.Unprotect("WORKSHEET_PASSWORD")
        Length = ww.Range("SpanLength").Text
        wi = xlBook.Worksheets("INFO")
        sngLGDK = wi.Range("_Geo1").Value
        sngSEDG = wi.Range("_Geo2").Value
        ' Minimum hold-down distance is INFO _Geo1 less _Geo2 less LgthtoBrg; for example 40 - 2 -
        ' 1 gives 37. The same expression is used again for the Group 1 hold-down check.
        sngMinHDP = sngLGDK - sngSEDG - Val(wi.Range("LgthtoBrg").Text)
        If Val(tb2D1.Text) > 0 Then
            ErrMessage = "Number of Debonded Strands in Layer 1 is INVALID"
            ' The branch is entered only when Val is positive, so the IsNumeric part is what can
            ' fire: "3x" gives Val 3 but is not numeric, so it is flagged and still written as 3.
            If Not (IsNumeric(tb2D1.Text) Or tb2D1.Text = "") Or Val(tb2D1.Text) < 0 Then SyncD2Err = SyncD2Error(ErrMessage)
            'Set Number of Debonded Strands in Layer 1
            ws.Range("NmbrStrands2").Value = Format(Val(tb2D1.Text), "####0")
        Else
            ' "####0" writes a whole number, so an empty box is stored as 0 and "2.6" as 3.
            ws.Range("NmbrStrands2").Value = Format(Val(tb2D1.Text), "####0")
        End If
        'Debonding Data
        ws1 = xlBook.Worksheets("STR BONDED")
        ws1.Unprotect("WORKSHEET_PASSWORD")
        ' Each debonded layer also has a one-decimal value on its own STR BONDED sheet, which is
        ' protected again right after the write.
        ws1.Range("tb2D11").Value = Format(Val(tb2D11.Text), "####0.0")
        ws1.Protect("WORKSHEET_PASSWORD")
        'Check Errors on 2D2 Number of Debonded Strands in Layer 2
        'If Error Then Set Error Message & Limit To Button Click
        If Val(tb2D2.Text) > 0 Then
            ErrMessage = "Number of Debonded Strands in Layer 2 Is INVALID"
            If Not (IsNumeric(tb2D2.Text) Or tb2D2.Text = "") Or Val(tb2D2.Text) < 0 Then SyncD2Err = SyncD2Error(ErrMessage)
            ' Layers 2 and 3 occupy the first and second rows directly below NmbrStrands2 on STR
            ' ENDS.
            ws.Range("NmbrStrands2").Offset(1, 0).Value = Format(Val(tb2D2.Text), "####0")
        Else
            ws.Range("NmbrStrands2").Offset(1, 0).Value = Format(Val(tb2D2.Text), "####0")
        End If
        'Debonding Data
        ws1 = xlBook.Worksheets("STR BONDED2")
        ws1.Unprotect("WORKSHEET_PASSWORD")
        ws1.Range("tb2D12").Value = Format(Val(tb2D12.Text), "####0.0")
        ws1.Protect("WORKSHEET_PASSWORD")
        'Check Errors on 2DL3 Number of Debonded Strands in Layer 3
        'If Error Then Set Error Message & Limit To Button Click
        If Val(tb2DL3.Text) > 0 Then
            ErrMessage = "Number of Debonded Strands in Layer 3 Is INVALID"
            If Not (IsNumeric(tb2DL3.Text) Or tb2DL3.Text = "") Or Val(tb2DL3.Text) < 0 Then SyncD2Err = SyncD2Error(ErrMessage)
            ws.Range("NmbrStrands2").Offset(2, 0).Value = Format(Val(tb2DL3.Text), "####0")
        Else
            ws.Range("NmbrStrands2").Offset(2, 0).Value = Format(Val(tb2DL3.Text), "####0")
        End If
        'Debonding Data
        ws1 = xlBook.Worksheets("STR BONDED3")
        ws1.Unprotect("WORKSHEET_PASSWORD")
        ws1.Range("tb2D13").Value = Format(Val(tb2DL13.Text), "####0.0")
        ws1.Protect("WORKSHEET_PASSWORD")
        '
        'Check For Error on Debonded Strands
        ws1 = xlBook.Worksheets("WS")
        ' ErrMessage starts as a bare header and each failing WS check appends one line; comparing
        ' it with the header afterwards tells whether any check failed.
        ErrMessage = "Debonded Strands:"
        ' number exceeds layer size as a function of ll wts for any row
        If ws1.Range("L36").Value > ws1.Range("K37").Value Then _
         ErrMessage = ErrMessage & Chr(13) & "Number of debonded strands on the bottom row exceeds allowable"
        ' Each row check compares a count on row 36 of WS with its allowable on row 37 one column
        ' to the left; Chr(13) puts each failure on its own line of a single dialog.
        If ws1.Range("N36").Value > ws1.Range("M37").Value Then _
         ErrMessage = ErrMessage & Chr(13) & "Number of debonded strands on the middle row exceeds allowable"
        If ws1.Range("P36").Value > ws1.Range("O37").Value Then _
         ErrMessage = ErrMessage & Chr(13) & "Number of debonded strands on the top row exceeds allowable"
        ' check length (vertical spacing code)
        If ws1.Range("M29").Value < ws1.Range("M28").Value Then _
         ErrMessage = ErrMessage & Chr(13) & "Length of Debonding must exceed length of solid end"
        ' third point debonding
        If ws1.Range("R37").Value > ws1.Range("R35").Value Then _
         ErrMessage = ErrMessage & Chr(13) & "Number of debonded strands at specific location exceeds allowable"
        ' longitudinal spacing code
        If ws1.Range("Q31").Value < ws1.Range("Q27").Value Then _
         ErrMessage = ErrMessage & Chr(13) & "Longitudinal Spacing of debonded layers is not sufficient"
        ' 35% code
        If ws1.Range("S39").Value > 0.35 Then _
         ErrMessage = ErrMessage & Chr(13) & "Number of debonded strands exceeds 35% of total strands"
        '
        If ErrMessage <> "Debonded Strands:" Then
            ' All debonding problems are reported in one dialog, and SyncError holds the short
            ' text shown in lb3_8 if the sync ends in error.
            SyncD2Err = SyncD2Error(ErrMessage)
            SyncError = "fix noted Debonded Strands Error/s"
        End If
        '
        'Set Resistance Diagrid Distance & Spacing of First Draped Strand (Group 1)
        '
        'Distance to ... of First Draped Strand in Group 1
        sngDst3a = Val(tb2D3a.Text)
        ' The distances are parsed once here; an empty box parses to 0, which the group checks
        ' below treat as "group not used".
        sngDst4a = Val(tb2D4a.Text)
        sngDst5a = Val(tb2D5a.Text)
        sngDst6 = Val(tb2D6.Text)
        sngDst7 = Val(tb2D7.Text)
        sngDst8 = Val(tb2D8.Text)
        'Set Diagrad Distance & Spacing Worksheet Group 1 Data
        ws2 = xlBook.Worksheets("STR GR1")
        ' STR GR1 holds the hold-down distances: DistHDP for Group 1 and the two rows below it for
        ' Groups 2 and 3.
        ws2.Unprotect("WORKSHEET_PASSWORD")
        '
        '(1) Set Spacing of Strands (hDistStrands2 comes From WKS Sheets)
        '    hDistStrands2, hSpStrands2    3 values (ie:3:5.0)... (See WS Code)
        '    Distance to ... of First Draped Strand in Group 1 (ie:3:2.0)
        '    Spacing of Strands (ie:3:5.0)
        '
        'Set Strands Group 1 Data
        If obStage1.Checked Then
            'Set Distance & Spacing of First Draped Strand (Group 1)
            '
            If tb2D3a.Visible Then
                ' An empty or zero Group 1 distance blanks its distance, spacing and hold-down
                ' cells, so the sheets see no Group 1 drape.
                If tb2D3a.Text = "" Or Val(tb2D3a.Text) = 0 Then
                    ws.Range("DistStrands2").value = ""
                    ws.Range("SpStrands2").value = ""
                    ws2.Range("DistHDP").value = ""
                Else
                    'Distance of 1st Draped Strand Group 1 Data
                    ErrMessage = "Distance... of First Draped Strand in Group 1 Is INVALID"
                    ' Inside this branch the value is already nonzero, so only a negative distance
                    ' is flagged here.
                    If Val(tb2D3a.Text) <= 0 Then SyncD2Err = SyncD2Error(ErrMessage)
                    If sngDst3a > sngD Then
                        ErrMessage = "First Draped Strand Of Group 1 Exceeds Depth Of Girder (" & sngD & ")"
                        ' For example, a girder depth of 54 with a Group 1 distance of 56 is
                        ' reported, and the depth is quoted in the message.
                        SyncD2Err = SyncD1Error(ErrMessage)
                    End If
                    ' Design 2 may not fall below the Design 1 distance by more than 0.01: with
                    ' Design 1 at 4.00, 3.995 passes but 3.98 is flagged.
                    If Val(tb1D7b.Text) - sngDst3a > 0.01 Then
                        ErrMessage = "Distance... Of First Draped Strand For Group 1 Must Be >="
                        ErrMessage = ErrMessage & vbCr &
                         "Distance... Of First Draped Strand For Group 1 On Design 1 Tab (" & tb1D7b.Text & ")"
                        SyncD2Err = SyncD2Error(ErrMessage)
                    End If
                    ' Vertical strand spacing on Design 2 may not be smaller than the Design 1
                    ' spacing for the same group.
                    If Val(tb2D3b.Text) < Val(tb1D10b.Text) Then
                        ErrMessage = "Vertical Spacing Of Strands For Group 1 Must Be >="
                        ErrMessage = ErrMessage & vbCr &
                         "Vertical Spacing Of Strands For Group 1 On Design 1 Tab (" & tb1D10b.Text & ")"
                        SyncD2Err = SyncD2Error(ErrMessage)
                    End If
                    ws.Range("DistStrands2").value = Format(Val(tb2D3a.Text), "####0.00")
                    '
                    ErrMessage = "Distance to Hold-down Point (Group 1) Is Too Short"
                    ' The Group 1 hold-down must reach at least the same INFO-derived minimum that
                    ' sngMinHDP holds.
                    If Val(tb2D6.Text) < sngLGDK - sngSEDG - Val(wi.Range("LgthtoBrg").Text) Then
                        SyncD2Err = SyncD2Error(ErrMessage)
                    End If
                    'Distance of hold(s) down (Group 1) Data
                    ErrMessage = "Distance to Hold-down Point (Group 1) Is INVALID"
                    If Not (IsNumeric(tb2D6.Text) Or tb2D6.Text = "") Or Val(tb2D6.Text) < 0 Then _
                     SyncD2Err = SyncD2Error(ErrMessage)
                    sngBtm = ws2.Range("DistHDP").Value
                    ' Hold-down distances are stored with three decimals, and strand distances and
                    ' spacings with two.
                    ws2.Range("DistHDP").value = Format(Val(tb2D6.Text), "####0.000")
                    'Spacing of 1st Draped Strand Group 1 Data
                    ErrMessage = "Spacing... of First Draped Strand in Group 1 Is INVALID"
                    If Not (IsNumeric(tb2D3b.Text) Or tb2D3b.Text = "") Or Val(tb2D3b.Text) < 0 Then _
                     SyncD2Err = SyncD2Error(ErrMessage)
                    ws.Range("SpStrands2").value = Format(Val(tb2D3b.Text), "####0.00")
                End If
            Else
                ws.Range("DistStrands2").value = ""
                ws.Range("SpStrands2").value = ""
                ws2.Range("DistHDP").value = ""
            End If
            ' Group 2 follows the Group 1 pattern one row down. The depth, ordering and Design 1
            ' checks after the inner If run whenever the box is visible.
            If tb2D4a.Visible Then
                If tb2D4a.Text = "" Or Val(tb2D4a.Text) = 0 Then
                    ws.Range("DistStrands2").Offset(1, 0).value = ""
                    ws.Range("SpStrands2").Offset(1, 0).value = ""
                    ws2.Range("DistHDP").Offset(1, 0).value = ""
                Else
                    '
                    'Distance to ... of First Draped Strand in Group 2
                    ErrMessage = "Distance... of First Draped Strand in Group 2 Is INVALID"
                    If sngDst4a <= 0 Then SyncD2Err = SyncD2Error(ErrMessage)
                    ws.Range("DistStrands2").Offset(1, 0).value = Format(Val(tb2D4a.Text), "####0.00")
                End If
                '
                If sngDst4a > sngD Then
                    ErrMessage = "First Draped Strand Of Group 2 Exceeds Depth Of Girder (" & sngD & ")"
                    SyncD2Err = SyncD1Error(ErrMessage)
                End If
                ' First draped strand distances must not decrease from Group 1 to Group 2 to Group
                ' 3.
                If sngDst3a > sngDst4a Then
                    ErrMessage = "Distance... Of First Draped Strand In Group 1 Must Be <= Group 2 (" &
                     tb2D4a.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
                ' A Group 2 drape requires a nonzero Group 2 hold-down distance.
                If sngDst4a > 0 And sngDst7 = 0 Then
                    ErrMessage = "Distance To Hold-down Point For Group 2 Must Be > 0.0 "
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
                ' Unlike Group 1, the Design 1 lower bound for Groups 2 and 3 is compared with no
                ' 0.01 tolerance.
                If sngDst4a < Val(tb1D8b.Text) Then
                    ErrMessage = "Distance... Of First Draped Strand For Group 2 Must Be >="
                    ErrMessage = ErrMessage & vbCr &
                     "Distance... Of First Draped Strand For Group 2 On Design 1 Tab (" & tb1D8b.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                    ErrMessage = "Correct Errors Reported"
                End If
                '
                If Val(tb2D4b.Text) < Val(tb1D11b.Text) Then
                    ErrMessage = "Vertical Spacing Of Strands For Group 2 Must Be >="
                    ErrMessage = ErrMessage & vbCr &
                     "Vertical Spacing Of Strands For Group 2 On Design 1 Tab (" & tb1D11b.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                    ErrMessage = "Correct Errors Reported"
                End If
                ws.Range("DistStrands2").Offset(1, 0).value = Format(Val(tb2D4a.Text), "####0.00")
                '
                If tb2D7.Text = "" Or Val(tb2D7.Text) = 0 Then
                    ws2.Range("DistHDP").Offset(1, 0).value = ""
                Else
                    'Distance of hold(s) down (Group 2) Data
                    ErrMessage = "Distance to Hold-down Point (Group 2) Is INVALID"
                    If Not (IsNumeric(tb2D7.Text) Or tb2D7.Text = "") Or Val(tb2D7.Text) < 0 Then _
                     SyncD2Err = SyncD2Error(ErrMessage)
                    ws2.Range("DistHDP").Offset(1, 0).value = Format(Val(tb2D7.Text), "####0.000")
                End If
                'Spacing of 1st Draped Strand Group 2 Data
                ErrMessage = "Spacing... of First Draped Strand in Group 2 Is INVALID"
                If Not (IsNumeric(tb2D4b.Text) Or tb2D4b.Text = "") Or Val(tb2D4b.Text) < 0 Then _
                 SyncD2Err = SyncD2Error(ErrMessage)
                ws.Range("SpStrands2").Offset(1, 0).value = Format(Val(tb2D4b.Text), "####0.00")
            Else
                ws.Range("DistStrands2").Offset(1, 0).value = ""
                ws.Range("SpStrands2").Offset(1, 0).value = ""
                ws2.Range("DistHDP").Offset(1, 0).value = ""
            End If
            ' Group 3 uses the same cells two rows below the Group 1 ranges, with the same checks
            ' against Group 2 and Design 1.
            If tb2D5a.Visible Then
                If tb2D5a.Text = "" Or Val(tb2D5a.Text) = 0 Then
                    ws.Range("DistStrands2").Offset(2, 0).value = ""
                    ws.Range("SpStrands2").Offset(2, 0).value = ""
                    ws2.Range("DistHDP").Offset(2, 0).value = ""
                Else
                    'Distance to ... of First Draped Strand in Group 3
                    ErrMessage = "Distance... of First Draped Strand in Group 3 Is INVALID"
                    If sngDst5a <= 0 Then SyncD2Err = SyncD2Error(ErrMessage)
                    ws.Range("DistStrands2").Offset(2, 0).value = Format(Val(tb2D5a.Text), "####0.00")
                End If
                If sngDst5a > sngD Then
                    ErrMessage = "First Draped Strand Of Group 3 Exceeds Depth Of Girder (" & sngD & ")"
                    SyncD2Err = SyncD1Error(ErrMessage)
                End If
                If sngDst4a > sngDst5a Then
                    ErrMessage = "Distance... Of First Draped Strand In Group 2 Must Be <= Group 3 (" &
                     tb2D5a.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
                If sngDst5a > 0 And sngDst8 = 0 Then
                    ErrMessage = "Distance to Hold-down Point For Group 3 Must Be > 0.0 "
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
                If sngDst5a < Val(tb1D9b.Text) Then
                    ErrMessage = "Distance... Of First Draped Strand For Group 3 Must Be >="
                    ErrMessage = ErrMessage & vbCr &
                     "Distance... Of First Draped Strand For Group 3 On Design 1 Tab (" & tb1D9b.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
                '
                If Val(tb2D5b.Text) < Val(tb1D12b.Text) Then
                    ErrMessage = "Vertical Spacing Of Strands For Group 3 Must Be >="
                    ErrMessage = ErrMessage & vbCr &
                     "Vertical Spacing Of Strands For Group 3 On Design 1 Tab (" & tb1D12b.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
                ws.Range("DistStrands2").Offset(2, 0).value = Format(Val(tb2D5a.Text), "####0.00")
                'Set Diagrad Distance Data (Group 3)
                If tb2D8.Text = "" Or Val(tb2D8.Text) = 0 Then
                    ws2.Range("DistHDP").Offset(2, 0).value = ""
                Else
                    'Set Diagrad Spacing Data (Group 3)
                    ErrMessage = "Distance to Hold-down Point (Group 3) Is INVALID"
                    If Not (IsNumeric(tb2D8.Text) Or tb2D8.Text = "") Or Val(tb2D8.Text) < 0 Then _
                     SyncD2Err = SyncD2Error(ErrMessage)
                    ws2.Range("DistHDP").Offset(2, 0).value = Format(Val(tb2D8.Text), "####0.000")
                End If
                'Set Draped Strand Group 3 Spacing of Strands Data
                ErrMessage = "Spacing... of First Draped Strand in Group 3 Is INVALID"
                If Not (IsNumeric(tb2D5b.Text) Or tb2D5b.Text = "") Or Val(tb2D5b.Text) < 0 Then _
                 SyncD2Err = SyncD2Error(ErrMessage)
                ws.Range("SpStrands2").Offset(2, 0).value = Format(Val(tb2D5b.Text), "####0.00")
                '
            Else
                ws.Range("DistStrands2").Offset(2, 0).value = ""
                ws.Range("SpStrands2").Offset(2, 0).value = ""
                ws2.Range("DistHDP").Offset(2, 0).value = ""
            End If
            ' STR ENDS and STR GR1 are protected once all three groups are written; this happens
            ' only in the obStage1 branch.
            ws.Protect("WORKSHEET_PASSWORD")
            ws2.Protect("WORKSHEET_PASSWORD")
            '
            'Set Distance From Girder End To Construction Supports
            ErrMessage = "Distance from Girder End to Construction Supports Is INVALID"
            If Not (IsNumeric(tb2D10.Text) Or tb2D10.Text = "") Or Val(tb2D10.Text) < 0 Then _
             SyncD2Err = SyncD2Error(ErrMessage)
            ' The construction support distance goes to WS1, which is still unprotected, with
            ' three decimals.
            ww.Range("DistGEtoCS").value = Format(Val(tb2D10.Text), "####0.000")
            '
            'Set D15 Anchorage Zone Area of Stirrup
            '
            ws = xlBook.Worksheets("ANCH ZONE")
            ws.Unprotect("WORKSHEET_PASSWORD")
            '
            ErrMessage = "Total Area Of a Stirrup Is INVALID"
            If Not (IsNumeric(tb2D13.Text) Or tb2D13.Text = "") Or Val(tb2D13.Text) < 0 Then
                SyncD2Err = SyncD2Error(ErrMessage)
            End If
            ' The stirrup area is written to ANCH ZONE with one decimal, between that sheet's own
            ' unprotect and protect calls.
            ws.Range("Stirrup").value = Format(Val(tb2D13.Text), "####0.0")
            ws.Protect("WORKSHEET_PASSWORD")
            '
            If tb2D9.Visible Then
                ' The hold-down force sheet is written only when its input box is shown.
                ws = xlBook.Worksheets("HOLD DOWN")
                ws.Unprotect("WORKSHEET_PASSWORD")
                '
                ErrMessage = "Maximum Resisting Hold-down Force Is INVALID"
                If Not (IsNumeric(tb2D9.Text) Or tb2D9.Text = "") Or Val(tb2D9.Text) < 0 Then _
                 SyncD2Err = SyncD2Error(ErrMessage)
                ws.Range("HDForce").value = Format(Val(tb2D9.Text), "####0.00")
                ws.Protect("WORKSHEET_PASSWORD")
            End If
            '
            'Set Draped Strand Proposed Hold Down Bursting Force Data
            ws = xlBook.Worksheets("STR BONDED")
            GRDVLDG = ws.Range("FullyBonded").Text
            '

            'Set Diagrad Distance Data Group 2 and Group 3 Are Greater Than Previous Group/Losses
            'Set Distance From Girder End To Construction Supports
            ws = xlBook.Worksheets("STR MID")
            ' The checks below require hold-down distances to increase strictly from Group 1 to
            ' Group 2 to Group 3, but only for the boxes that are visible.
            ws.Unprotect("WORKSHEET_PASSWORD")
            '
            If tb2D7.Visible And sngDst6 >= sngDst7 Then
                ErrMessage = "Distance from Girder End To Hold-down Point For Group 1 Must Be <" & " Group 2 (" &
                 tb2D7.Text & ")"
                SyncD2Err = SyncD2Error(ErrMessage)
            End If
            '
            sngDst8 = Val(tb2D8.Text)
            If tb2D8.Visible And sngDst8 <= sngDst7 Then
                ErrMessage = "Distance from Girder End To Hold-down Point For Group 2 Must Be <" & " Group 3 (" &
                 tb2D8.Text & ")"
                SyncD2Err = SyncD2Error(ErrMessage)
            End If
            '
            If tb2D8.Visible Then
                ' Only the outermost visible hold-down is tested against half the girder length
                ' (tbGeo1 / 2); with a length of 100 it must be below 50. When the ordering checks
                ' pass, the inner ones are smaller still.
                If sngDst8 >= (Val(tbGeo1.Text) / 2) Then
                    ErrMessage = "Distance from Girder End To Hold-down Point For Group 3 Must Be <" &
                     " Length Of Girder / 2 (" & Val(tbGeo1.Text) / 2 & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
            Else
                If tb2D7.Visible Then
                    If sngDst7 >= (Val(tbGeo1.Text) / 2) Then
                        ErrMessage = "Distance from Girder End To Hold-down Point For Group 2 Must Be <" &
                         " Length Of Girder / 2 (" & Val(tbGeo1.Text) / 2 & ")"
                        SyncD2Err = SyncD2Error(ErrMessage)
                    End If
                Else
                    If tb2D6.Visible Then
                        If sngDst6 >= (Val(tbGeo1.Text) / 2) Then
                            ErrMessage = "Distance from Girder End To Hold-down Point For Group 1 Must Be <" &
                             " Length Of Girder / 2 (" & Val(tbGeo1.Text) / 2 & ")"
                            SyncD2Err = SyncD2Error(ErrMessage)
                        End If
                    End If
                End If
            End If
            'Distance from Girder End To Construction Supports: check values
            sngDst10 = Val(tb2D10.Text)
            ' Construction supports must lie closer to the girder end than the Group 1 hold-down;
            ' the test is skipped when no Group 1 hold-down is given.
            If sngDst6 > 0 And sngDst6 <= sngDst10 Then
                ErrMessage = "Distance from Girder End To Hold-down Point For Group 1 Must Be >"
                ErrMessage = ErrMessage & vbCr &
                 "Distance from Girder End To Construction Supports (" & sngDst10 & ")"
                SyncD2Err = SyncD2Error(ErrMessage)
            End If
            '
            If sngDst10 >= (Val(tbGeo1.Text) / 2) Then
                ErrMessage = "Distance from Girder End To Construction Supports Must Be <" & " Length Of Girder / 2 (" &
                 Val(tbGeo1.Text) / 2 & ")"
                SyncD2Err = SyncD2Error(ErrMessage)
            End If
            '
            If Val(tbSE9.Text) > 0 Then
                ' When an end region length is entered, the support distance may not exceed it; a
                ' zero or empty tbSE9 disables this limit.
                If sngDst10 > Val(tbSE9.Text) Then
                    ErrMessage = "Distance from Girder End To Construction Supports Must Be"
                    ErrMessage = ErrMessage & vbCr & "<= Length Of End Region (" & tbSE9.Text & ")"
                    SyncD2Err = SyncD2Error(ErrMessage)
                End If
            End If
        End If  ' if obStage1 is checked
        '
        'Prestress Jacking Force Data
        ws = xlBook.Worksheets("STR MID")
        ' STR MID receives the jacking force limits whether or not obStage1 is checked.
        ws.Unprotect("WORKSHEET_PASSWORD")
        '
        ErrMessage = "Prestress Jacking Force Minimum is INVALID"
        If Not (IsNumeric(tb1D3a.Text) Or tb1D3a.Text = "") Or Val(tb1D3a.Text) < 0 Then _
         SyncD2Err = SyncD1Error(ErrMessage)
        ' Design 1 percentages are stored as fractions: 72 becomes 0.720 in JackingForce, and the
        ' maximum goes in the row above.
        ws.Range("JackingForce").value = Format(Val(tb1D3a.Text) / 100, "####0.000")
        '
        ErrMessage = "Prestress Jacking Force Maximum is INVALID"
        If Not (IsNumeric(tb1D3b.Text) Or tb1D3b.Text = "") Or Val(tb1D3b.Text) < 0 Then _
         SyncD2Err = SyncD1Error(ErrMessage)
        ws.Range("JackingForce").Offset(-1, 0).value = Format(Val(tb1D3b.Text) / 100, "####0.000")
        '
        If Not SyncD2Err Then
            ww = xlBook.Worksheets("WS1")
            ww.Unprotect("WORKSHEET_PASSWORD")
            ' Starting at Cancel, the per-step prompt at each force increase is shown only
            ' when a Developer registration answered OK here.
            answer = MsgBoxResult.Cancel
            ' answer stays Cancel unless this prompt returns OK, and only OK turns on the per-step
            ' prompt inside the loop.
            If RegStatus = "Developer" Then answer = MsgBox("Hey Sam - Press OK to Step Through Jacking Force Iterations",
                                                             MsgBoxStyle.OkCancel, "SyreRo")
            'Freeze Screen / Wait Cursor
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            'Iterate to get jacking force in acceptable tolerance
            ws.Range("Assume1").value = 120
            ' Both assumed forces start at 120 and 260 and are reset to these values after each
            ' jacking force increase, so every jacking level iterates from the same seed.
            ws.Range("Assume2").value = 260
            sngLengthPL1 = 1
            NeedFX = Val(tb1D3b.Text)
            ' NeedFX is the maximum as a fraction; an entry above 75 percent is capped at 0.75,
            ' and both the box and the sheet are rewritten to 75.
            If NeedFX > 75 Then
                MsgBox("Max. Jacking Force May Not Exceed 75",
                       MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SyreRo")
                NeedFX = 0.75
                tb1D3b.Text = "75"
                ws.Range("JackingForce").Offset(-1, 0). _
                 value = Format(Val(CDbl(tb1D3b.Text) / 100), "####0.000")
            Else
                NeedFX /= 100
            End If
            Do While Converged = False
                'Difference For Both Sides Between Assume & Culc Force in PL1 Less Than Tol
                Diff1 = Math.Abs(ww.Range("Check1").Value - ws.Range("Assume1").Value)
                Diff2 = Math.Abs(ww.Range("Check2").Value - ws.Range("Assume2").Value)
                'Get Error Message Code From WS1 Sheet Cell I35 & I36
                Error1 = ww.Range("Error").Value
                'Get Error Message Code From WS1 Sheet Cell I35 & I36
                Error2 = ww.Range("ErrorB").Value
                'Exit Do Loop When Converged
                If Diff1 < 0.1 And Diff2 < 0.1 And Error1 = 0 And Error2 = 0 Then
                    Converged = True
                    Exit Do
                End If
                ' And binds tighter than Or, so this is "both forces settled, or 20 steps taken".
                ' The jacking force then rises by 0.01 while it is below NeedFX, otherwise the
                ' loop ends unconverged. Starting at 0.70 with a 0.75 cap allows about five
                ' increases.
                If Diff1 < 0.1 And Diff2 < 0.1 Or marker = 20 Then
                    'Test to See if Jacking Force > Min
                    If Val(ws.Range("JackingForce").Value) < NeedFX Then
                        If answer = MsgBoxResult.Ok Then
                            answer = MsgBox(
                                "Press OK to Increase Jacking Force by 1%", MsgBoxStyle.OkCancel, "SyreRo")
                            If answer = MsgBoxResult.Cancel Then
                                ' Cancel at a step prompt ends the whole handler at once.
                                Exit Sub
                            End If
                        End If
                        ws.Range("JackingForce").value = ws.Range("JackingForce").Value + 0.01
                        Label311.Text = "Jacking Force % Increased To " _
                                        & ws.Range("JackingForce").Value * 100
                        ws.Range("Assume1").value = 120
                        ws.Range("Assume2").value = 260
                        marker = 0
                    Else
                        Exit Do
                    End If
                Else
                    ' Each pass replaces one assumed force with its computed check value,
                    ' alternating sides, and counts toward marker.
                    If sngLengthPL1 = 1 Then
                        ws.Range("Assume1").value = ww.Range("Check1").Value
                        sngLengthPL1 = 2
                    Else
                        ws.Range("Assume2").value = ww.Range("Check2").Value
                        sngLengthPL1 = 1
                    End If
                    marker = marker + 1
                End If
            Loop
            Label311.Text = ""
            'Fix Freeze Screen / Wait Cursor
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            'Check on resulting value
            If Converged Then
                ' The converged jacking force is written back to the minimum box as a percentage:
                ' 0.74 becomes 74.
                tb1D3a.Text = ws.Range("JackingForce").Value * 100
            Else
                ' Error1 holds the code from the last pass, so a nonzero value means the loop
                ' stopped with STR MID still reporting an error.
                If Error1 > 0 Then
                    ErrMessage = "See ERROR on STR MID Worksheet, Revise Design"
                    SyncD2Err = SyncD1Error(ErrMessage)
                Else
                    Msg = "Error on STR MID Worksheet"
                    Msg = Msg & Chr(13) & "Press OK to Fix Design, Press Cancel to Ignore"
                    ' Without an error code the user chooses: OK flags the error, while Cancel
                    ' clears SyncD2Err and lets the sync finish with the unconverged result.
                    answer = MsgBox(Msg, MsgBoxStyle.OkCancel, "SyreRo")
                    If answer = MsgBoxResult.Ok Then
                        SyncD2Err = True
                        ErrMessage = "See ERROR on STR MID Worksheet, Revise Design"
                        SyncD2Err = SyncD2Error(ErrMessage)
                    Else
                        ErrMessage = "Error On STR MID Worksheet,  Error Ignored"
                        MsgBox(ErrMessage, MsgBoxStyle.Information, "SyreRo")
                        SyncD2Err = False
                    End If
                End If
            End If
        End If
        'protect ws
        ws.Protect("WORKSHEET_PASSWORD")
        '
        'Check Hold-down Error Code on WSS Diagrid
        If tb2D9.Visible Then
            ' The hold-down error code is read from WS1 only when the hold-down force input is
            ' shown.
            If ww.Range("ErrHOLDDOWN").Value > 0 Then
                ErrMessage = "See Error On HOLD DOWN Worksheet, Revise Design"
                MsgBox(ErrMessage, MsgBoxStyle.Information, "SyreRo")
                SyncD2Err = SyncD2Error(ErrMessage)
            End If
        End If
        '
        'Set Initial Prestress on WS1 Sheet
        wi = xlBook.Worksheets("INFO")
        ws = xlBook.Worksheets("STR ENDS")
        ' Converged is preset to True, so skipping the chain below counts as success.
        Converged = True
        ' The Converge chain runs only with no flagged error and tbProp13 at zero. Each call is
        ' guarded by Converged, so the first failure skips the rest. Group sheets run only when
        ' their Design 1 count is positive, and the bonded sheets only when their boxes are
        ' visible.
        If Not SyncD2Err And Val(tbProp13.Text) = 0 Then
            Converged = Converge("STR ENDS", "CheckENDS", "AssumeENDS", "ErrENDS", "ErrENDSB", ErrMessage)
            If Converged And Val(tb1D4b.Text) > 0 Then _
             Converged = Converge("STR GR1", "CheckGR1", "AssumeGR1", "ErrGR1", "ErrGR1B", ErrMessage)
            If Converged And Val(tb1D5b.Text) > 0 Then _
             Converged = Converge("STR GR2", "CheckGR2", "AssumeGR2", "ErrGR2", "ErrGR2B", ErrMessage)
            If Converged And Val(tb1D6b.Text) > 0 Then _
             Converged = Converge("STR GR3", "CheckGR3", "AssumeGR3", "ErrGR3", "ErrGR3B", ErrMessage)
            If Converged And tb2D11.Visible Then _
             Converged = Converge("STR BONDED", "CheckBONDED", "AssumeBONDED", "ErrBONDED", "ErrBONDEDB", ErrMessage)
            ' The second and third bonded sheets use differently patterned range names, which are
            ' passed here exactly as they appear in the workbook.
            If Converged And tb2D12.Visible Then _
             Converged = Converge("STR BONDED2", "check2BONDED", "STRBONDED", "Err2BONDED", "Err2BONDEDB", ErrMessage)
            If Converged And tb2DL13.Visible Then _
             Converged = Converge("STR BONDED3", "check3BONDED", "STRBONDED3", "Err3BONDED", "Err3BONDEDB", ErrMessage)
            If Converged Then _
             Converged = Converge("STR SUPPORT", "CheckSUPPORT", "AssumeSUPPORT", "ErrSUPPORT", "ErrSUPPORTB",
                                  ErrMessage)
            If Converged And Val(tbSE9.Text) <> 0 Then _
             Converged = Converge("STR SECT 1-2", "CheckVOID", "AssumeVOID", "ErrVOID", "ErrVOIDB", ErrMessage)
            ' A failed convergence sets SyncD2Err, which leaves cmdSyncD2 enabled so Design 2
            ' still counts as unsynchronized.
            If Not Converged Then
                SyncD2Err = True
                ErrMessage = "Fix Converge Errors reported"
                ErrMessage = ErrMessage & Chr(13) & "Advance allowed for testing"
            End If
        End If
        If SyncD2Err Then
            lb3_8.Text = SyncError
        Else
            ' Disabling the button marks Design 2 as synchronized, the same test this handler
            ' applies to Design 1; tab 12 is selected and SetVis runs.
            cmdSyncD2.Enabled = False
            lb3_8.Text = ""
            SSTab1.SelectTab(12)
            SetVis()
        End If
        ' WS1 is protected again on every path that reaches this point, whether or not an error
        ' was flagged.
        ww.Protect("WORKSHEET_PASSWORD")
        SSTab1.Focus()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

End Class
