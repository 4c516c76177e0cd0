' Validates the Design 4 and Design 5 tab inputs, writes them into named cells of several
' protected workbook sheets, and then drives the workbook's own formulas to a converged rebar
' design. It does this by repeatedly writing assumed values and reading back the recalculated
' checks. Each input problem goes to SyncD5Error, whose result becomes SyncFailed, but writing
' continues so later checks still run. The positive moment region is converged first; then, only
' if nothing has failed, the negative moment region and the required deck top rebar area follow.
' Sheets are unprotected before writing and protected again afterwards, so the sheet held in ws
' changes as the method moves between worksheets.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Runs the whole Design 5 synchronization in one pass: early exits, then input validation and
    ''' cell writes, then convergence loops. Those loops can overwrite tb4D1 and tb4D4 on the Design
    ''' 4 tab with computed minimum areas.
    ''' </summary>
    Private Sub cmdSyncD5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncD5.Click
        ' One constant unprotects and protects every sheet touched here, including ww, which stays
        ' unprotected from the start until the end of the method.
        Const password As String = "SHEET_PASSWORD"
        Dim ErrMessage As String, SyncFailed As Boolean
        Dim FixError As Boolean
        Dim ErrorResponse As String
        Dim MsgText As String
        Dim ErrorReply As Short
        Dim Delta, Delta1 As Single
        Dim ErrorValue As Integer
        Dim DeltaCount As Short
        Dim nstrands As Short
        Dim rstrands As Short
        Dim Delta2 As Single
        Dim Delta3 As Short
        ' toggle is never initialized, so it starts at 0 and the first pass of the first
        ' convergence loop updates the second assumed value.
        Dim toggle As Short
        On Error GoTo 0


        ' An enabled cmdSyncD3 button means Design 3 has not been synchronized; the user is sent
        ' to tab index 11 and nothing is written to the workbook.
        If cmdSyncD3.Enabled = True Then
            MsgBox("The Design 3 Tab Is Not Synchronized", MsgBoxStyle.Exclamation, "SyreRo")
            SSTab1.SelectedIndex = 11
            Exit Sub
        End If

        ' When ValidIgnore is False the loads are checked first, and a True BackTo1 afterwards
        ' sends the user to tab 1 before any sheet is touched.
        If ValidIgnore = False Then
            LoadsValidCheck()
            If BackTo1 = True Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If

        'DESIGN 5 TAB - REBAR DEVELOPMENT CHECKS AND DESIGN

        ww = xlBook.Worksheets("WS1")
        ww.Unprotect(password)
        ws = xlBook.Worksheets("SECT1")

        Dim DeckThick As Single
        ' Deck thickness is read from the cell five rows below the Girder named range on SECT1,
        ' and it bounds the rebar centroid distance checked next.
        DeckThick = ws.Range("Girder").Offset(5, 0).Value

        'REBAR DESIGN 4 - CHECK D4 EXCEEDS DEPTH OF GIRDER

        If Val(tb4D2.Text) > DeckThick Then
            ErrMessage = "Distance To Rebar Centroid (Design 4) Exceeds Depth Of Girder" & " (" & DeckThick & ")"
            SyncFailed = SyncD5Error(ErrMessage)
        End If

        'REBAR DEVELOPMENT - Checks (deck top rebar for CP negative moments) (DESIGN 5 HAS NO TOP REBAR IN EFFECTIVE DECK WIDTH)
        'IF STAGE 2 - CONTINUITY (or 4 without Hunch and centroidal placement below midheight)

        If obStage1.Checked = True Or obStage3.Checked = True Then
            If cmdSyncD3.Enabled = True Then
                MsgBox("The Design 3 Tab Is Not Synchronized (ignored for testing)", MsgBoxStyle.Exclamation, "SyreRo")
            End If
        Else
            If cmdSyncL4.Enabled = True Then
                MsgBox("The Loads 4 Tab Is Not Synchronized (ignored for testing", MsgBoxStyle.Exclamation, "SyreRo")
            End If
        End If

        'REBAR DESIGN 5 TAB - LOAD INTO XLBOOK AND SPREADSHEET

        ws = xlBook.Worksheets("ULSX P")
        ws.Unprotect(password)
        ws1 = xlBook.Worksheets("STRX P")
        ws1.Unprotect(password)
        Dim NmbrStrands As Short
        ErrMessage = "Area Of Developed Rebar For Positive Moments (Design 4) Is INVALID"
        ' The common input rule: empty text is accepted, and non-numeric or negative text is
        ' reported through SyncD5Error. In every case the cell still receives Format(Val(text)),
        ' e.g. "12.34" is written as "12.3" and "abc" as "0.0".
        If Not (IsNumeric(tb4D1.Text) Or tb4D1.Text = "") Or (Val(tb4D1.Text) < 0) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ' CheckArea2 holds the entered area only until the positive moment convergence below
        ' resets it to 0 and recomputes it.
        ww.Range("CheckArea2").Value = Format(Val(tb4D1.Text), "####0.0")

        ErrMessage = "Percent of Developed Longitudinal Rebar (Design 4) Is INVALID"
        If Not (IsNumeric(tb5D4.Text) Or tb5D4.Text = "") Or (Val(tb5D4.Text) < 0) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ws1.Range("tb5D4").Value = Format(Val(tb5D4.Text), "####0.0")

        ErrMessage = "Distance from Girder Bottom To Rebar Centroid (Design 4) Is INVALID"
        ' Blank entries are replaced by "0" in the text box itself, so the user sees the zero that
        ' is written to the sheet.
        If tb4D2.Text = "" Then tb4D2.Text = "0"
        If (IsNumeric(tb4D2.Text) = False) Or (Val(tb4D2.Text) < 0) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ErrMessage = "Distance from Girder Bottom To Rebar Centroid (Design 4) Must be > 0"
        If (Val(tb5D4.Text) > 0) And (Val(Val(tb4D2.Text) = 0) = True) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ws.Range("tb4D2").Value = Format(Val(tb4D2.Text), "####0.0")
        ' The two conditions flag a distance larger than either negated limit, and the message
        ' quotes the stricter one. With tbSM7 = -300 and tbSE8 = -250, any distance above 250
        ' fails, and the message shows 250, the negation of the larger value.
        If (Val(tb4D2.Text) * -1 < Val(tbSM7.Text) Or Val(tb4D2.Text) * -1 < Val(tbSE8.Text)) Then
            If Val(tbSM7.Text) > Val(tbSE8.Text) Then
                ErrMessage = "Distance from Girder Bottom To Rebar Centroid (Design 4) Must Be <=" & Val(tbSM7.Text) * -1
            Else
                ErrMessage = "Distance from Girder Bottom To Rebar Centroid (Design 4) Must Be <=" & Val(tbSE8.Text) * -1
            End If
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ' ws is ULSX P here; STRX P, opened as ws1, stays unprotected until the Protect after the
        ' first convergence loop.
        ws.Protect(password)

        ' Top deck rebar inputs apply only to stage 2 with cbI1 unchecked; otherwise the else
        ' branch blanks CheckArea and four of the rebar cells on STRX ULSX N instead.
        If (obStage2.Checked = True) And (cbI1.Checked = False) Then

            'REBAR DEVELOPMENT - CHECK TOP REBAR - COMPRESSION - CP

            'DESIGN 4 (TOP BARS AT EFFECTIVE DECK)

            ErrMessage = "Area of Developed Top Rebar In Effective Deck Width (Design 4) Is INVALID"
            If Not (IsNumeric(tb4D4.Text) Or tb4D4.Text = "") Or (Val(tb4D4.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ww.Range("CheckArea").Value = Format(Val(tb4D4.Text), "####0.0")

            ' The remaining inputs of this branch go to STRX ULSX N, while the epoxy and exposure
            ' choices go to ww.
            ws = xlBook.Worksheets("STRX ULSX N")
            ws.Unprotect(password)

            ErrMessage = "Percent of Developed Longitudinal Rebar (top bars Design 4) Is INVALID"
            If tb4D9.Text = "" Then tb4D9.Text = "0"
            If (IsNumeric(tb4D9.Text) = False) Or (tb4D9.Text = "") Or (Val(tb4D9.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("topBars").Value = Format(Val(tb4D9.Text), "####0.0")

            ErrMessage = "Deck Top To Top Rebar Centres (Design 4) Is INVALID"
            If tb4D5.Text = "" Then tb4D5.Text = "0"
            If (IsNumeric(tb4D5.Text) = False) Or (Val(tb4D5.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ErrMessage = "Deck Top To Top Rebar Centres (Design 4) Must be > 0"
            If (Val(tb4D9.Text) > 0) And (Val(Val(tb4D5.Text) = 0) = True) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb4D5").Value = Format(Val(tb4D5.Text), "####0.0")

            ErrMessage = "Average Diameter Of Top Rebar (Design 4) Is INVALID"
            If tb4D8.Text = "" Then tb4D8.Text = "0"
            If (IsNumeric(tb4D8.Text) = False) Or (Val(tb4D8.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb4D8").Value = Format(Val(tb4D8.Text), "####0.0")
            ErrMessage = "Spacing of Top Rebar (Design 4) Must be > 0"
            If (IsNumeric(tb4D11.Text) = False) Or (tb4D11.Text = "") Or (Val(tb4D11.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("barsp").Value = Format(Val(tb4D11.Text), "####0.0")
            ' ob4D1 maps to 2 and any other choice to 1; ob4D3 maps to "A" and any other choice to
            ' "AA".
            If ob4D1.Checked = True Then
                ww.Range("obEpoxy").Value = 2
            Else
                ww.Range("obEpoxy").Value = 1
            End If
            If ob4D3.Checked = True Then
                ww.Range("ExpCat").Value = "A"
            Else
                ww.Range("ExpCat").Value = "AA"
            End If
            ErrMessage = "Area Of Bottom Rebar In Effective Deck Width (Design 4) Is INVALID"
            If tb4D6.Text = "" Then tb4D6.Text = "0"
            If (IsNumeric(tb4D6.Text) = False) Or (Val(tb4D6.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb4D6").Value = Format(Val(tb4D6.Text), "####0.0")

            ErrMessage = "Percent of Developed Longitudinal Rebar (bottom bars Design 4) Is INVALID"
            If tb4D10.Text = "" Then tb4D10.Text = "0"
            If (IsNumeric(tb4D10.Text) = False) Or (Val(tb4D10.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("bottBars").Value = Format(Val(tb4D10.Text), "####0.0")

            ErrMessage = "Deck Top To Bottom Rebar Centres (Design 4) Is INVALID"
            If tb4D7.Text = "" Then tb4D7.Text = "0"
            If (IsNumeric(tb4D7.Text) = False) Or (Val(tb4D7.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ErrMessage = "Deck Top To Bottom Rebar Centres (Design 4) Must be > 0"
            If tb4D7.Text = "" Then tb4D7.Text = "0"
            If (Val(tb4D10.Text) > 0) And (Val(Val(tb4D7.Text) = 0) = True) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb4D7").Value = Format(Val(tb4D7.Text), "####0.0")
            ws.Protect(password)
            ws = xlBook.Worksheets("SECT1")
            ' DeckT is read from SECT1, the sheet just assigned to ws, and the bottom rebar depth
            ' must be strictly less than it, e.g. a depth of 200 fails against a DeckT of 200.
            If Val(tb4D7.Text) >= ws.Range("DeckT").Value Then

                ErrMessage = "Deck Top To Bottom Rebar Must Be < Deck Thickness (" & ws.Range("DeckT").Value & ")"
                SyncFailed = SyncD5Error(ErrMessage)

            End If

            ' The ordering check applies only when a bottom depth is present: top rebar at 50
            ' passes with the bottom at 0 and fails with the bottom at 40.
            If (Val(tb4D5.Text) >= Val(tb4D7.Text) And Val(tb4D7.Text) > 0) Then

                ErrMessage = "Deck Top To Top Rebar Must Be < Deck Top To Bottom Rebar (" & tb4D7.Text & ")"
                SyncFailed = SyncD5Error(ErrMessage)

            End If

        Else

            'REBAR DEVELOPMENT - CHECK TOP REBAR - COMPRESSION - CP 
            ww.Range("CheckArea").Value = ""
            ws = xlBook.Worksheets("STRX ULSX N")
            ws.Unprotect(password)
            ws.Range("tb4D5").Value = "" 'Top To Top Rebar
            ws.Range("tb4D8").Value = "" 'Ave Dia Top Rebar
            ws.Range("tb4D6").Value = "" 'Area Bottom Rebar
            ws.Range("tb4D7").Value = "" 'Top To Bottom
            ws.Protect(password)
        End If

        'REBAR DEVELOPMENT - CHECK REBAR BOTTOM - TENSION - NCP

        ws = xlBook.Worksheets("STRX P")
        ' STRX P is unprotected again here under ws; it was already unlocked through ws1.
        ws.Unprotect(password)

        ErrMessage = "Diameter Of Rebar (Design 4) Is INVALID"
        If tb4D3a.Text = "" Then tb4D3a.Text = "0"
        If (IsNumeric(tb4D3a.Text) = False) Or (Val(tb4D3a.Text) < 0) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ErrMessage = "Diameter Of Rebar (Design 4) Must be > 0"
        If (Val(tb5D4.Text) > 0) And (Val(Val(tb4D3a.Text) = 0) = True) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If

        ws.Range("tb4D3a").Value = Format(Val(tb4D3a.Text), "####0.0")

        ErrMessage = "Area Of Concrete Girder below Rebar Centroid (Design 4) Is INVALID"
        If tb4D3b.Text = "" Then tb4D3b.Text = "0"
        If (IsNumeric(tb4D3b.Text) = False) Or (Val(tb4D3b.Text) < 0) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ErrMessage = "Area Of Concrete Girder below Rebar Centroid (Design 4) Must be > 0"
        If (Val(tb5D4.Text) > 0) And (Val(Val(tb4D3b.Text) = 0) = True) Then
            SyncFailed = SyncD5Error(ErrMessage)
        End If
        ws.Range("tb4D3b").Value = Format(Val(tb4D3b.Text), "####0.0")

        ' ob5D1 is stored as 1 and any other choice as 2.
        If ob5D1.Checked = True Then
            ww.Range("ob5D").Value = 1
        Else
            ww.Range("ob5D").Value = 2
        End If

        'LOAD STRAND DATA INTO Worksheet

        If gbDevelopedStrands.Visible = True Then

            nstrands = ww.Range("StrandsL").Value
            rstrands = ww.Range("StrandsR").Value
            ws = xlBook.Worksheets("STR ENDS")
            NmbrStrands = ws.Range("NmbrStrands2").Value

            'Empirical Strand data to XLBOOK
            ErrMessage = "Number of Layer 1 strands projecting beyond Left girder end Is INVALID"
            If Not (IsNumeric(tb5Da.Text) Or tb5Da.Text = "") Or (Val(tb5Da.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ' "####0" rounds to a whole number, so 2.6 strands is written as "3"; each percentage
            ' goes one row below its count.
            ww.Range("StrandsL").Value = Format(Val(tb5Da.Text), "####0")
            ErrMessage = "Number Of Layer 1 strands projecting beyond Right girder End Is INVALID"
            If Not (IsNumeric(tb5Dc.Text) Or tb5Dc.Text = "") Or (Val(tb5Dc.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ww.Range("StrandsR").Value = Format(Val(tb5Dc.Text), "####0")

            ErrMessage = "% developed Of Layer 1 strands projecting beyond Left girder End Is INVALID"
            If Not (IsNumeric(tb5Db.Text) Or tb5Db.Text = "") Or (Val(tb5Db.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ww.Range("StrandsL").Offset(1, 0).Value = Format(Val(tb5Db.Text), "####0")
            ErrMessage = "% developed Of Layer 1 strands projecting beyond Right girder End Is INVALID"
            If Not (IsNumeric(tb5Dd.Text) Or tb5Dd.Text = "") Or (Val(tb5Dd.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ww.Range("StrandsR").Offset(1, 0).Value = Format(Val(tb5Dd.Text), "####0")
        End If

        'LOAD SHEAR 1 X DATA INTO XLBOOK AND SPREADSHEET

        If gbShear.Visible Then
            ws = xlBook.Worksheets("SHEAR1 X")
            ws.Unprotect(password)
            ErrMessage = "Angle of Stirrups from Horizontal Is INVALID"
            If Not (IsNumeric(tb5D1.Text) Or tb5D1.Text = "") Or (Val(tb5D1.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb5D1").Value = Format(Val(tb5D1.Text), "####0.0")
            ErrMessage = "Area Of Stirrup Legs per Stirrup Is INVALID"
            If Not (IsNumeric(tb5D2.Text) Or tb5D2.Text = "") Or (Val(tb5D2.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb5D2").Value = Format(Val(tb5D2.Text), "####0.0")
            ErrMessage = "Sze (Positive Moment Region) Is INVALID"
            If Not (IsNumeric(tb5D5.Text) Or tb5D5.Text = "") Or (Val(tb5D5.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb5D5").Value = Format(Val(tb5D5.Text), "####0.0")
            ' Check boxes are stored as 1 when ticked and as an empty cell when not.
            If cb5D1.Checked = True Then
                ww.Range("cb5D1").Value = 1
            Else
                ww.Range("cb5D1").Value = ""
            End If
            ErrMessage = "Additional Rebar (Positive Moment Region) Is INVALID"
            If Not (IsNumeric(tb5D6.Text) Or tb5D6.Text = "") Or (Val(tb5D6.Text) < 0) Then
                SyncFailed = SyncD5Error(ErrMessage)
            End If
            ws.Range("tb5D6").Value = Format(Val(tb5D6.Text), "####0.0")
            If tb5D7.Visible = True Then
                ErrMessage = "Sze (Negative Moment Region) Is INVALID"
                If Not (IsNumeric(tb5D7.Text) Or tb5D7.Text = "") Or (Val(tb5D7.Text) < 0) Then
                    SyncFailed = SyncD5Error(ErrMessage)
                End If
                ws.Range("tb5D7").Value = Format(Val(tb5D7.Text), "####0.0")
                If cb5D3.Checked = True Then
                    ww.Range("cb5D3").Value = 1
                Else
                    ww.Range("cb5D3").Value = ""
                End If
                ErrMessage = "Additional Rebar for Deck Top Is INVALID"
                If Not (IsNumeric(tb5D8.Text) Or tb5D8.Text = "") Or (Val(tb5D8.Text) < 0) Then
                    SyncFailed = SyncD5Error(ErrMessage)
                End If
                ws.Range("tb5D8").Value = Format(Val(tb5D8.Text), "####0.0")
            End If
            ws.Protect(password)
        End If

        'SYNC D5 - MAIN SUBROUTINE ~ DEVELOPMENT CHECKS(POSITIVE MOMENT REGION)~ EXEC_ULSX_P

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ws = xlBook.Worksheets("STRX P")

        ' Fixed-point iteration on two coupled values: each pass copies one computed check value
        ' into its assumed cell, alternating between the two. It relies on the workbook
        ' recalculating Check1X, Check2X and ErrorX after each write. It starts from 120 and 260
        ' and stops when both gaps are under 0.1 and ErrorX is 0, or after 20 updates. Without a
        ' numeric Check1X the loop is skipped entirely.
        If IsNumeric(ww.Range("Check1X").Value) Then
            ws.Range("Assume1X").Value = 120
            ws.Range("Assume2X").Value = 260

            ErrorReply = 2
            DeltaCount = 0
Again33:        'ITERATE FOR A (1 TIME OR MORE)
            ' Example: a Check1X of 118.95 against an Assume1X of 120 gives a Delta of 1.05, so
            ' another pass is needed even if Delta1 is already 0.
            Delta = System.Math.Abs(ww.Range("Check1X").Value - ws.Range("Assume1X").Value)
            Delta1 = System.Math.Abs(ww.Range("Check2X").Value - ws.Range("Assume2X").Value)
            ErrorValue = ww.Range("ErrorX").Value

            If Delta < 0.1 And Delta1 < 0.1 And ErrorValue = 0 Then GoTo ExitA33
            ' After 20 updates the user decides; this prompt does not stop the later steps, only
            ' SyncFailed does.
            If DeltaCount = 20 Then
                ErrMessage = "Unable To Converge - Correct Errors Reported"
                MsgText = "Error On STRX P Worksheet (ErrorX)"
                MsgText = MsgText & Chr(13) & "Press OK To Fix Positive Moment Region Design"
                MsgText = MsgText & Chr(13) & "Press Cancel To Ignore"
                ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                ' MsgBox returns 1 for OK and 2 for Cancel. OK marks the sync as failed; Cancel
                ' accepts the result, and SyncFailed keeps any earlier input error.
                If ErrorReply = 1 Then SyncFailed = True : ErrMessage = "Unable To Coverge - Correct Errors Reported"
                GoTo ExitA33
            End If
            ' Only one assumed value changes per pass, so 20 updates give each value about ten
            ' copies.
            If toggle = 1 Then
                ws.Range("Assume1X").Value = ww.Range("Check1X").Value
                toggle = 2
            Else
                ws.Range("Assume2X").Value = ww.Range("Check2X").Value
                toggle = 1
            End If
            DeltaCount = DeltaCount + 1
            GoTo Again33

        End If
ExitA33:
        ws.Protect(password)

        'Compare tb4D1 (Design 4 Tbl) with At (area of rebar)
        If Not SyncFailed Then

            ' This block runs only when no input check has failed, because its results can
            ' overwrite tb4D1.
            DeltaCount = 0

            ' A numeric CheckULS1 selects a search for the rebar area at which the ULSX P check
            ' agrees with its assumption. Otherwise the area is found by stepping CheckArea2 until
            ' ErrorXB clears.
            If IsNumeric(ww.Range("CheckULS1").Value) Then
                ErrorReply = 2
                ' An ErrorReply of 1 turns on a prompt after every step below, and pressing Cancel
                ' there leaves the method at once.
                If RegStatus = "Developer" Then ErrorReply = MsgBox("Hey Sam - Press OK To Step Through ULSX P Converge Iterations", MsgBoxStyle.OkCancel, "SyreRo")
                'Iterate for Area of rebar - estimate from Design 4 (0.98 * area developed for direct-cast slab)
                'Initialize On Start Of Converge
                ws = xlBook.Worksheets("ULSX P")
                ws.Unprotect(password)
                ' Delta2 is the step size and Delta3 its direction; the search starts with a step
                ' of 100 downward.
                Delta2 = 100
                Delta3 = -1
                ' Example: a comboProp4 value of 1000 gives a starting AssumeULS1 of 980.
                ws.Range("AssumeULS1").Value = 0.98 * Val(comboProp4.Text) 'Solver(AT)
                'Initialize (includes revert for each new combination of initial conditions and revert during
                'CheckArea2 iterations)
                ww.Range("CheckArea2").Value = 0

Again5:
                ' Delta is the computed value minus the assumed one; the loop ends once Delta is
                ' within 1 and the three error cells sum to zero.
                Delta = ww.Range("CheckULS1").Value - ws.Range("AssumeULS1").Value
                ErrorValue = ww.Range("ErrULS1").Value + ww.Range("ErrorX2").Value + ww.Range("ErrorX3").Value

                If System.Math.Abs(Delta) < 1 And ErrorValue = 0 Then GoTo Exit5
                If System.Math.Abs(Delta) >= 1 Then
                    ' The current step is applied in the current direction first. When the sign of
                    ' Delta opposes that direction, the direction flips and the step shrinks
                    ' tenfold for later passes, so steps go 100, 10, 1, 0.1 as the search narrows.
                    ws.Range("AssumeULS1").Value = ws.Range("AssumeULS1").Value + Delta2 * Delta3
                    If Delta > 0 And Delta3 = -1 Then
                        Delta3 = 1
                        Delta2 = Delta2 / 10
                    ElseIf Delta < 0 And Delta3 = 1 Then
                        Delta3 = -1
                        Delta2 = Delta2 / 10
                    End If
                    ' DeltaCount counts area steps only; passes that only raise CheckArea2 do not
                    ' advance it.
                    DeltaCount = DeltaCount + 1
                    If ErrorReply = 1 Then
                        ErrorReply = MsgBox("Delta = " & Delta & " , Press OK To Continue", MsgBoxStyle.OkCancel, "SyreRo")
                        If ErrorReply = 2 Then Exit Sub
                    End If
                    'Revert delta2(size of increment) and continue iteration for ULS1 (change in area of rebar)
                    If DeltaCount > 100 Then
                        DeltaCount = 0
                        Delta2 = 100
                        Delta3 = -1
                        ws.Range("AssumeULS1").Value = 0.98 * Val(comboProp4.Text)
                        MsgText = "NOTE: Area Incremented During Converge"
                        MsgBox(MsgText, MsgBoxStyle.Information, "SyreRo")

                        ww.Range("CheckArea2").Value = ww.Range("CheckArea2").Value + 100
                        ' A value of 1 three rows above ErrULS1 ends the search with FixError set,
                        ' which leads to the prompt after Exit5.
                        If ww.Range("ErrULS1").Offset(-3, 0).Value = 1 Then
                            FixError = True
                            GoTo Exit5
                        End If
                    End If
                ElseIf ErrorValue > 0 Then
                    'Iterate for CheckArea2 (increment of area of rebar)
                    ww.Range("CheckArea2").Value = ww.Range("CheckArea2").Value + 20
                    If ww.Range("ErrULS1").Offset(-3, 0).Value = 1 Then
                        FixError = True
                        GoTo Exit5
                    End If
                End If
                GoTo Again5
Exit5:

                ' The prompt names the sheet or sheets with errors: ErrULS1 alone points to ULSX
                ' P, ErrULS1 with ErrorX2 or ErrorX3 points to both, and otherwise STRX P.
                If FixError = True Then
                    If ww.Range("ErrULS1").Value > 0 Then
                        If ww.Range("ErrorX2").Value > 0 Or ww.Range("ErrorX3").Value > 0 Then
                            ErrorResponse = "ULSX P and STRX P Worksheets)"
                        Else
                            ErrorResponse = "ULSX P Worksheet)"
                        End If
                    Else
                        ErrorResponse = "STRX P Worksheet)"
                    End If
                    MsgText = "Area of Rebar for Postive Moments"
                    MsgText = MsgText & Chr(13) & "Exceeds Maximum Allowable (" & ErrorResponse
                    MsgText = MsgText & Chr(13) & "Press OK to Fix Positive Moment Region Design"
                    MsgText = MsgText & Chr(13) & "Press Cancel to Ignore"
                    ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                    ' OK fails the sync; Cancel sets SyncFailed to False, which is already its
                    ' value inside this block.
                    If ErrorReply = 1 Then SyncFailed = True : ErrMessage = "Correct Errors Reported" Else SyncFailed = False
                End If

                ' An entered area below the computed minimum is raised to it without asking, e.g.
                ' 400 becomes 450. Any other difference prompts, and Cancel copies the entered
                ' text back into CheckArea2 so the workbook keeps the user's area.
                If SyncFailed = False Then
                    'check rebar area from Design 4 vs. that see Design 5
                    If Val(tb4D1.Text) < ww.Range("CheckArea2").Value Then
                        tb4D1.Text = ww.Range("CheckArea2").Value
                        MsgBox("Minimum Area of Rebar for Positive Moments Was Changed (to min. req'd)", MsgBoxStyle.Information, "SyreRo")
                    ElseIf Val(tb4D1.Text) <> ww.Range("CheckArea2").Value Then
                        MsgText = "Area of Rebar for Positive Moments "
                        MsgText = MsgText & Chr(13) & "Press OK to Use Calculated Minimum (" & ww.Range("CheckArea2").Value & ")"
                        MsgText = MsgText & Chr(13) & "Press Cancel to Use Area Entered (" & tb4D1.Text & ")"
                        ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                        If ErrorReply = 1 Then
                            tb4D1.Text = ww.Range("CheckArea2").Value
                        Else
                            'Use area entered on Design 4
                            ww.Range("CheckArea2").Value = tb4D1.Text
                        End If
                    End If
                End If
                'EXEC_ULSX_P()_end

            Else


                'check rebar area from Design 4 vs. that see Design 5 - CP


                ww.Range("CheckArea2").Value = 0

' Coarse search: CheckArea2 rises by 100 until ErrorXB is 0 or more than 100 steps have run, so it
' can reach 10100.
Again341:

                ErrorValue = ww.Range("ErrorXB").Value
                If ErrorValue = 0 Or DeltaCount > 100 Then GoTo Exit341
                DeltaCount = DeltaCount + 1
                ww.Range("CheckArea2").Value = ww.Range("CheckArea2").Value + 100
                GoTo Again341

Exit341:
                ' Stopping at the step limit with ErrorXB still positive leads to this prompt.
                If ww.Range("ErrorXB").Value > 0 Then
                    ErrMessage = "Correct Errors On STRX P Worksheet"
                    MsgText = "Error On STRX P Worksheet (ErrorXB)"
                    MsgText = MsgText & Chr(13) & "Press OK To Fix Positive Moment Region Design"
                    MsgText = MsgText & Chr(13) & "Press Cancel To Ignore"
                    ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                    If ErrorReply = 1 Then SyncFailed = True : ErrMessage = "Correct Errors On STRX P Worksheet" Else SyncFailed = False
                End If

                ' Same reconciliation as in the ULSX P branch, applied to the area of the positive
                ' moment connection.
                If SyncFailed = False Then
                    'check rebar area from Design 4 vs. that see Design 5 - CP
                    If Val(tb4D1.Text) < ww.Range("CheckArea2").Value Then
                        tb4D1.Text = ww.Range("CheckArea2").Value
                        MsgBox("Minimum Area of Rebar in Positive Moment Connection Was Changed (to min. req'd)", MsgBoxStyle.Information, "SyreRo")
                    ElseIf Val(tb4D1.Text) <> ww.Range("CheckArea2").Value Then
                        MsgText = "Area of Rebar in Positive Moment Connection "
                        MsgText = MsgText & Chr(13) & "Press OK to Use Calculated Minimum (" & ww.Range("CheckArea2").Value & ")"
                        MsgText = MsgText & Chr(13) & "Press Cancel to Use Area Entered (" & tb4D1.Text & ")"
                        ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                        If ErrorReply = 1 Then
                            tb4D1.Text = ww.Range("CheckArea2").Value
                        Else
                            'Use area entered on Design 4 Input Table tb4D1.Text
                            ww.Range("CheckArea2").Value = tb4D1.Text
                        End If
                    End If

                End If

            End If
            ' ws is ULSX P after the area search, and still STRX P after the ErrorXB search.
            ws.Protect(password)

        End If

        'SYNC D5 - DEVELOPMENT CHECKS (NEGATIVE MOMENT REGION) exec_ULSX_N_CP_NCP()

        If SyncFailed = False Then

            If IsNumeric(ww.Range("Check1XN").Value) Then

                ws = xlBook.Worksheets("STRX ULSX N")
                ws.Unprotect(password)
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                ' Same two-value iteration as for STRX P, but reaching 20 updates exits without a
                ' prompt. Errors left in ErrorXN are reported after Exit712, and only when that
                ' block runs.
                ws.Range("Assume1XN").Value = 120
                ws.Range("Assume2XN").Value = 260

                DeltaCount = 0
                'ITERATE FOR A (1 TIME OR MORE)

                ErrorReply = 2
Again15:

                Delta = Abs(ww.Range("Check1XN").Value - ws.Range("Assume1XN").Value)
                Delta1 = Abs(ww.Range("Check2XN").Value - ws.Range("Assume2XN").Value)
                ErrorValue = ww.Range("ErrorXN").Value

                If Delta < 0.1 And Delta1 < 0.1 And ErrorValue = 0 Then GoTo Exit15
                If DeltaCount = 20 Then GoTo Exit15
                ' toggle is not reset here, so which assumed value updates first depends on where
                ' the earlier loop stopped.
                If toggle = 1 Then
                    ws.Range("Assume1XN").Value = ww.Range("Check1XN").Value
                    toggle = 2
                Else
                    ws.Range("Assume2XN").Value = ww.Range("Check2XN").Value
                    toggle = 1
                End If
                DeltaCount = DeltaCount + 1
                GoTo Again15

Exit15:
                ws.Protect(password)
            End If

            'SYNC D5 - DEVELOPMENT CHECKS(EXEC_ULSX_N_NCP)

            'NOW ITERATE FOR THE AREA REQ'D TO SATISFY CASE E_NCP

            If obStage4.Checked = False And cbI1.Checked = False Then

                ' CheckArea starts at 0 and grows by 20 per pass until ErrArea, ErrSLS and ErrFLS
                ' are all 0, or the cell two rows above ErrArea reads 1. It also stops once the
                ' area passes 20000, which happens at 20020 after 1001 steps.
                ww.Range("CheckArea").Value = 0
                ErrorReply = 2

again712:

                If (ww.Range("ErrArea").Value = 0 And ww.Range("ErrSLS").Value = 0) And ww.Range("ErrFLS").Value = 0 Then GoTo Exit712

                ww.Range("CheckArea").Value = ww.Range("CheckArea").Value + 20

                If ww.Range("ErrArea").Offset(-2, 0).Value = 1 Then
                    GoTo Exit712
                End If

                If ww.Range("CheckArea").Value > 20000 Then
                    MsgBox("CheckArea > 20000", MsgBoxStyle.Exclamation, "SyreRo")
                    GoTo Exit712
                End If
                GoTo again712

Exit712:

                ' Any remaining error, including ErrorXN from the iteration above, leads to this
                ' prompt; pressing OK fails the sync.
                If (ww.Range("ErrorXN").Value > 0 Or ww.Range("ErrArea").Value > 0 Or ww.Range("ErrSLS").Value > 0) Or ww.Range("ErrFLS").Value > 0 Then
                    MsgText = "Error on STRX ULSX N Worksheet"
                    MsgText = MsgText & Chr(13) & "Press OK to Fix Negative Moment Region"
                    MsgText = MsgText & Chr(13) & "Press Cancel to Ignore"
                    ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                    If ErrorReply = 1 Then SyncFailed = True : ErrMessage = "Unable to Coverge - Correct Errors Reported" Else SyncFailed = False
                End If

                ' This prompt runs even when the one above has already answered. Cancel keeps
                ' that answer.
                If ww.Range("ErrorXNB").Value > 0 Then
                    ErrMessage = "Correct Errors on STRX ULSX N Worksheet"
                    MsgText = "Error on STRX ULSX N Worksheet"
                    MsgText = MsgText & Chr(13) & "Press OK to Fix Negative Moment Region Design"
                    MsgText = MsgText & Chr(13) & "Press Cancel to Ignore"
                    ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                    If ErrorReply = 1 Then SyncFailed = True : ErrMessage = "Correct Errors on STRX ULSX N Worksheet"
                End If

                ' Same reconciliation as for tb4D1, here between tb4D4 and CheckArea.
                If SyncFailed = False Then
                    If Val(tb4D4.Text) < ww.Range("CheckArea").Value Then
                        tb4D4.Text = ww.Range("CheckArea").Value
                        MsgBox("Area of Developed Top Rebar in Effective Deck Width on Design 4 tab was changed (to min. req'd)", MsgBoxStyle.Information, "SyreRo")
                    ElseIf Val(tb4D4.Text) <> ww.Range("CheckArea").Value Then
                        MsgText = "Area of Developed Top Rebar in Effective Deck Width (Design 4 tab) "
                        MsgText = MsgText & Chr(13) & "Press OK to Use Calculated Minimum (" & ww.Range("CheckArea").Value & ")"
                        MsgText = MsgText & Chr(13) & "Press Cancel to Use Area Entered (" & tb4D4.Text & ")"
                        ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                        If ErrorReply = 1 Then
                            tb4D4.Text = ww.Range("CheckArea").Value
                        Else
                            'Use area entered on Design 4 Input Table tb4D4.Text
                            ww.Range("CheckArea").Value = tb4D4.Text
                        End If
                    End If

                End If

                ' Cancel on this prompt sets SyncFailed to False even if OK on an earlier prompt
                ' in this branch had set it True.
                If gbShear.Visible Then
                    If ww.Range("Error1X").Value > 0 Then


                        MsgText = "Error On SHEAR1 X Worksheet"
                        MsgText = MsgText & Chr(13) & "Press OK To Fix Design, Press Cancel To Ignore"
                        ErrorReply = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                        'If ignored, the user takes responsibility for SYNC'ing Design 3 and 5
                        If ErrorReply = 1 Then SyncFailed = True : ErrMessage = "Correct Errors Reported" Else SyncFailed = False
                    End If
                End If
            End If
        End If

        'FINISH SYNC'ING DESIGN 5

        If SyncFailed = True Then
            lb3_11.Text = SyncError
        Else
            'Make visible result of Design
            cmdSyncD5.Enabled = False
            lb3_10.Text = "" 'In both cases, stirrups and connection
            lb3_11.Text = "" 'Sync Error Message
            ' Stage 1 or 2 with cbI1 unchecked goes to tab index 15; every other case goes to 16.
            If (obStage1.Checked = True Or obStage2.Checked = True) And (cbI1.Checked = False) Then
                SSTab1.SelectTab(15)
            Else
                SSTab1.SelectTab(16)
            End If
        End If

        ' ws is whichever sheet was assigned last, and ww, unlocked since the start, is relocked
        ' here.
        ws.Protect(password)
        ww.Protect(password)
        SSTab1.Focus()
        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
End Class
