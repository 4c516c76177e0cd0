' Checks the Design 3 tab inputs, writes them into named cells across several workbook sheets,
' then runs goal-seek style searches until the workbook's check cells agree with the assumed
' values. It first confirms that Design 2 is synchronized and that loads are valid. It then steps
' the ULS P assumed value and, when bonded tendons exist, runs Converge2 over a chain of STR "(2)"
' sheets, raising the jacking force one percent and restarting the chain each time a step fails.
' Sheet errors are then gathered through ReportD2Errors and the VIBR check. Each sheet is
' unprotected only while it is written and is protected again afterwards.
Option Strict Off
Option Explicit On

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub cmdSyncD3_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdSyncD3.Click

        Dim ErrMsg, MsgText As String
        Dim DesignError As Boolean
        Dim Value1, TestForIter, StepCount As Short
        Dim Increment As Single
        Dim TransRelOK As Boolean
        Dim footer As String

        On Error GoTo Ender

        ' An enabled Design 2 sync button means Design 2 is out of date, so the user is sent to
        ' tab index 11 and nothing is written.
        If cmdSyncD2.Enabled = True Then
            Call MsgBox("The Design 2 Tab Is Not Synchronized", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            SSTab1.SelectedIndex = 11
            Exit Sub
        End If
        ' LoadsValidCheck runs unless ValidIgnore is set, and BackTo1 being True afterwards sends
        ' the user to tab 1 and aborts.
        If ValidIgnore = False Then
            Call LoadsValidCheck()
            If BackTo1 = True Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If

        DesignError = False
        'DESIGN 3 Sync
        'Rebar
        ws = xlBook.Worksheets("ULS P")
        ws.Unprotect("X1ol0O{Abz2TdQ%72mD")

        ErrMsg = "Area Of Rebar For Positive Moments Is INVALID"
        ' Input passes when it is numeric or empty and not negative. Empty text becomes 0 through
        ' Val. The cell is written even when the check fails, so "3x" is flagged but still stored
        ' as "3.0".
        If (IsNumeric(tb3D1.Text) Or tb3D1.Text = "") = False Or Val(tb3D1.Text) < 0 Then
            DesignError = SyncD3Error(ErrMsg)
        End If
        ws.range("tb3D1").Value = Format(Val(tb3D1.Text), "####0.0")

        ErrMsg = "Top Of Deck To Rebar Centroid Is INVALID"
        If (IsNumeric(tb3D2.Text) Or tb3D2.Text = "") = False Or Val(tb3D2.Text) < 0 Then
            DesignError = SyncD3Error(ErrMsg)
        End If
        ' Format rounds to one decimal, so "12.345" is stored as "12.3".
        ws.range("tb3D2").Value = Format(Val(tb3D2.Text), "####0.0")

        ErrMsg = "Allowable Concrete Strain Is INVALID"
        If (IsNumeric(tb3D3.Text) Or tb3D3.Text = "") = False Or Val(tb3D3.Text) < 0 Then
            DesignError = SyncD3Error(ErrMsg)
        End If
        ' Strain keeps four decimals, so "0.003" is stored as "0.0030".
        ws.range("tb3D3").Value = Format(Val(tb3D3.Text), "####0.0000")

        ws.Protect("X1ol0O{Abz2TdQ%72mD")

        'Prestress
        ws = xlBook.Worksheets("SECT1")
        Dim Depth As Single = ws.range("Girder").Offset(5, 0).Value
        If Val(tb3D2.Text) > Depth Then
            ErrMsg = "Distance To Rebar Centroid Exceeds Depth Of Girder"
            DesignError = SyncD5Error(ErrMsg)
        End If

        ws = xlBook.Worksheets("STR ENDS (2)")
        ws.Unprotect("X1ol0O{Abz2TdQ%72mD")

        ' Percent inputs are stored as fractions, so a jacking force of 70 becomes "0.700". When
        ' the group box is hidden, the four cells are cleared instead.
        If gbTempPre.Visible = True Then
            ErrMsg = "Prestress Jacking Force Minimum Is INVALID"
            If (IsNumeric(tb3D4a.Text) Or tb3D4a.Text = "") = False Or Val(tb3D4a.Text) < 0 Then
                DesignError = SyncD3Error(ErrMsg)
            End If
            ws.range("JackingForce2").Value = Format(Val(tb3D4a.Text) / 100, "####0.000")

            ErrMsg = "Prestress Jacking Force Maximum Is INVALID"
            If (IsNumeric(tb3D4b.Text) Or tb3D4b.Text = "") = False Or Val(tb3D4b.Text) < 0 Then
                DesignError = SyncD3Error(ErrMsg)
            End If
            ' The maximum jacking fraction lives one row above the minimum in the same column.
            ws.range("JackingForce2").Offset(-1, 0).Value = Format(Val(tb3D4b.Text) / 100, "####0.000")

            ErrMsg = "Number Of Straight Strands Is INVALID"
            If (IsNumeric(tb3D5.Text) Or tb3D5.Text = "") = False Or Val(tb3D5.Text) < 0 Then
                DesignError = SyncD3Error(ErrMsg)
            End If
            ws.range("NmbrStrands3").Value = Format(Val(tb3D5.Text), "####0")

            ErrMsg = "Distance from Centroid To Girder Bottom Is INVALID"
            If (IsNumeric(tb3D6.Text) Or tb3D6.Text = "") = False Or Val(tb3D6.Text) < 0 Then
                DesignError = SyncD3Error(ErrMsg)
            End If
            ws.range("DistStrands3").Value = Format(Val(tb3D6.Text), "####0.0")
        Else
            ws.range("JackingForce2").Value = ""
            ws.range("JackingForce2").Offset(-1, 0).Value = ""
            ws.range("NmbrStrands3").Value = ""
            ws.range("DistStrands3").Value = ""
        End If

        ws.Protect("X1ol0O{Abz2TdQ%72mD")

        ' This depth check uses tb3D6 even when the prestress group is hidden and its cell was
        ' cleared.
        If Val(tb3D6.Text) > Depth Then
            ErrMsg = "Distance To Prestressing Centroid Exceeds Depth Of Girder (" & Depth & ")"
            DesignError = SyncD3Error(ErrMsg)
        End If
        'DESIGN 3 Live Load Deflection at FLS
        ws = xlBook.Worksheets("VIBR")
        ws.Unprotect("X1ol0O{Abz2TdQ%72mD")

        ErrMsg = "Live Load Deflection at FLS Is INVALID"
        If (IsNumeric(tb3D7.Text) Or tb3D7.Text = "") = False Or Val(tb3D7.Text) < 0 Then
            DesignError = SyncD3Error(ErrMsg)
        End If
        ws.range("tb3D7").Value = Format(Val(tb3D7.Text), "####0.0")
        ws.Protect("X1ol0O{Abz2TdQ%72mD")

        'Placement Of Rails/Parapets, Sidewalks

        ww = xlBook.Worksheets("WS1")
        ww.Unprotect("X1ol0O{Abz2TdQ%72mD")

        ' Sidewalks gets 1, 2 or 3 from the option buttons. If none is checked, the cell keeps its
        ' earlier value.
        If ob3D1.Checked = True Then
            ww.range("Sidewalks").Value = 1
        ElseIf ob3D2.Checked = True Then
            ww.range("Sidewalks").Value = 2
        ElseIf ob3D3.Checked = True Then
            ww.range("Sidewalks").Value = 3
        End If

        ' The default of Cancel skips the step-by-step display unless developer mode answers OK.
        TestForIter = MsgBoxResult.Cancel
        StepCount = 0
        ErrMsg = "Unable To Converge - Correct Errors Reported"
        ' TestForIter stays Cancel unless a Developer registration answers OK, and OK turns on a
        ' message box after every ULS P step.
        If RegStatus = "Developer" Then
            TestForIter = MsgBox("Hey Sam - Press OK To Step Through ULS P Converge Iterations", MsgBoxStyle.OkCancel, "SyreRo")
        End If

        'Converge ULS P
        ws = xlBook.Worksheets("ULS P")
        ws.Unprotect("X1ol0O{Abz2TdQ%72mD")
        ' The searches run only when no input check failed. Otherwise control falls to ExitSync
        ' with DesignError set.
        If DesignError = False Then
            Dim Iterations As Single = 100
            Dim Direction As Short = -1
            ' For example, a comboProp4 value of 5000 gives a starting AssumeULS of 4900.
            ws.range("AssumeULS").Value = 0.98 * Val(comboProp4.Text) 'First Approximation 
            ' CheckULS on WS1 is recalculated by the workbook from AssumeULS, so Increment is the
            ' signed gap the search drives toward zero.
            Increment = ww.range("CheckULS").Value - ws.range("AssumeULS").Value
            Do
                Value1 = ww.range("ErrULS").Value
                ' The search ends only when the gap is under 1 in size and ErrULS reads 0.
                If Math.Abs(Increment) < 1 And Value1 = 0 Then Exit Do
                ' After 50 steps the user decides. OK marks the design as failed and Cancel
                ' ignores it. Either way the search stops.
                If StepCount = 50 Then
                    MsgText = "Error On ULS P Worksheet"
                    MsgText = MsgText + Chr(13) + "Press OK To Fix Design, Press Cancel To Ignore"
                    TestForIter = MsgBox(MsgText, MsgBoxStyle.OkCancel, "SyreRo")
                    If TestForIter = MsgBoxResult.Ok Then DesignError = True Else DesignError = False
                    GoTo ExitNow
                End If
                ' The search steps down by 100. Whenever the gap changes sign against the
                ' direction of travel, it reverses and the step shrinks tenfold (100, 10, 1, 0.1).
                ' If CheckULS held at 4750 from a start of 4900, the trace is 4800, then 4700 (a
                ' flip to step 10), then 4710 through 4750, where the gap is 0.
                ws.range("AssumeULS").Value = ws.range("AssumeULS").Value + (Iterations * Direction)
                Increment = ww.range("CheckULS").Value - ws.range("AssumeULS").Value
                If Increment > 0 And Direction = -1 Then
                    Direction = 1
                    Iterations = Iterations / 10
                ElseIf Increment < 0 And Direction = 1 Then
                    Direction = -1
                    Iterations = Iterations / 10
                End If
                StepCount = StepCount + 1
                ' In step mode, Cancel reprotects ULS P and leaves the sub at once, so the tab
                ' switch, the tendon chain and the VIBR check are all skipped.
                If TestForIter = MsgBoxResult.Ok Then
                    Value1 = MsgBox("Delta = " & Increment & " , Press OK To Continue", MsgBoxStyle.OkCancel, "SyreRo")
                    If Value1 = MsgBoxResult.Cancel Then
                        ws.Protect("X1ol0O{Abz2TdQ%72mD")
                        Exit Sub
                    End If
                End If
            Loop
ExitNow:
            ws.Protect("X1ol0O{Abz2TdQ%72mD")

            'ULS P Adjusted/Add Bonded Tendons
            If Val(tbProp13.Text) > 0 And DesignError = False Then 'ADD Bonded Tendons
                wi = xlBook.Worksheets("STR ENDS (2)")
                wi.Unprotect("X1ol0O{Abz2TdQ%72mD")
                'MOVE STR ENDS CURSOR

                Value1 = MsgBoxResult.Cancel
                If RegStatus = "Developer" Then
                    Value1 = MsgBox("Hey Sam - Press OK To Step Through Jacking Force Iterations", MsgBoxStyle.OkCancel, "SyreRo")
                End If

                ' Increment now holds the maximum jacking fraction, so 60 becomes 0.60. Anything
                ' above 75 is capped at 0.75, and the text box and cell are reset to match.
                Increment = Val(tb3D4b.Text)
                If Increment > 75 Then
                    Call MsgBox("Max. Jacking Force May Not Exceed 75", MsgBoxStyle.Information, "SyreRo")
                    Increment = 0.75
                    tb3D4b.Text = "75"
                    wi.range("JackingForce2").Offset(-1, 0).Value = Format(Val((tb3D4b.Text) / 100), "####0.000")
                Else
                    Increment = Increment / 100
                End If

                TransRelOK = True
' Rt2ENDS is the restart point after each jacking force increase, so every sheet in the chain is
' converged again at the new force.
Rt2ENDS:
                footer = "STR ENDS (2)"
                ' Each Converge2 call receives the sheet name, its check, assumed and two error
                ' cell names, and ErrMsg. A False result stops the remaining steps, and footer
                ' keeps the name of the sheet that failed.
                TransRelOK = Converge2(footer, "CheckENDS2", "AssumeENDS2", "ErrENDS2", "ErrENDS2B", ErrMsg)
Rt2GR1:
                ' The GR1, GR2 and GR3 sheets run only when their Design 1 lengths are positive.
                ' The bonded sheets depend on tb2D11, the void sheet on a nonzero tbSE9, and the
                ' support sheet always runs.
                If TransRelOK = True And Val(tb1D4b.Text) > 0 Then
                    footer = "STR GR1 (2)"
                    TransRelOK = Converge2(footer, "CheckGR12", "AssumeGR12", "ErrGR12", "ErrGR12B", ErrMsg)
                End If
Rt2GR2:
                If TransRelOK = True And Val(tb1D5b.Text) > 0 Then
                    footer = "STR GR2 (2)"
                    TransRelOK = Converge2(footer, "CheckGR22", "AssumeGR22", "ErrGR22", "ErrGR22B", ErrMsg)
                End If
Rt2GR3:
                If TransRelOK = True And Val(tb1D6b.Text) > 0 Then
                    footer = "STR GR3 (2)"
                    TransRelOK = Converge2(footer, "CheckGR32", "AssumeGR32", "ErrGR32", "ErrGR32B", ErrMsg)
                End If
Rt2TopRB2:
                If TransRelOK = True And Val(tb2D11.Text) > 0 Then
                    footer = "STR BONDED (2)"
                    TransRelOK = Converge2(footer, "CheckBONDED2", "AssumeBONDED2", "ErrBONDED2", "ErrBONDED2B", ErrMsg)
                End If
Rt2TopRB3:
                If TransRelOK = True And Val(tb2D11.Text) > 0 Then
                    footer = "STR BONDED2 (2)"
                    TransRelOK = Converge2(footer, "Check2BONDED2", "STRBONDED2", "Err2BONDED2", "Err2BONDED2B", ErrMsg)
                End If
Rt2TopRB4:
                If TransRelOK = True And Val(tb2D11.Text) > 0 Then
                    footer = "STR BONDED3 (2)"
                    TransRelOK = Converge2(footer, "Check3BONDED2", "STRBONDED_3", "Err3BONDED2", "Err3BONDED2B", ErrMsg)
                End If
Rt2VOID:
                If TransRelOK = True And Val(tbSE9.Text) <> 0 Then
                    footer = "STR SECT 1-2 (2)"
                    TransRelOK = Converge2(footer, "CheckVOID2", "AssumeVOID2", "ErrVOID2", "ErrVOID2B", ErrMsg)
                End If
Rt2SUP:
                If TransRelOK = True Then
                    footer = "STR SUPPORT (2)"
                    TransRelOK = Converge2(footer, "CheckSUPPORT2", "AssumeSUPPORT2", "ErrSUPPORT2", "ErrSUPPORT2B", ErrMsg)
                End If

                ' When the whole chain converges, the jacking fraction is copied back as a
                ' percent, so 0.72 shows as 72 in tb3D4a.
                If TransRelOK = True Then
                    tb3D4a.Text = wi.range("JackingForce2").Value * 100
                ElseIf wi.range("JackingForce2").Value >= Increment Then
                    MsgText = "See Error On Worksheet " & footer & ", Revise Design"
                    MsgBox(MsgText, MsgBoxStyle.Information, "SyreRo")
                    DesignError = True
                    Label199.Text = ""
                    GoTo NoDesign
                Else
                    wi.Unprotect("X1ol0O{Abz2TdQ%72mD")
                    wi.range("JackingForce2").Value = wi.range("JackingForce2").Value + 0.01
                    Label199.Text = "Jacking Force % Increased To " & wi.range("JackingForce2").Value * 100
                    If Value1 = MsgBoxResult.Ok Then
                        MsgText = "Jacking Force Increased, Press OK or Enter to Continue"
                        MsgBox(MsgText, MsgBoxStyle.Information, "SyreRo")

                    End If
                    wi.Unprotect("X1ol0O{Abz2TdQ%72mD")
                    GoTo Rt2ENDS
                End If

' NoDesign is reached both by falling through after success and by the jump from a capped failure,
' so the label is cleared and the sheet protected on either path.
NoDesign:
                Label199.Text = ""
                'PROTECT STR ENDS CURSOR
                wi.Protect("X1ol0O{Abz2TdQ%72mD")

                ' After the chain converges, each base STR sheet is checked through
                ' ReportD2Errors. Each nonzero result adds that sheet's name on a new line, and
                ' any name at all marks the design as failed.
                If DesignError = False Then
                    Dim ErrVar As String = ""
                    Value1 = 0
                    Value1 = ReportD2Errors("STR ENDS", "ErrENDS", "ErrENDSB")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR ENDS"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR GR1", "ErrGR1", "ErrGR1B")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR GR1"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR GR2", "ErrGR2", "ErrGR2B")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR GR2"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR GR3", "ErrGR3", "ErrGR3B")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR GR3"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR BONDED", "ErrBONDED", "ErrBONDEDB")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR BONDED"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR BONDED2", "Err2BONDED", "Err2BONDEDB")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR BONDED2"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR BONDED3", "Err3BONDED", "Err3BONDEDB")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR BONDED3"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR SUPPORT", "ErrSUPPORT", "ErrSUPPORTB")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR SUPPORT"
                        Value1 = 0
                    End If
                    Value1 = ReportD2Errors("STR SECT 1-2", "ErrVOID", "ErrVOIDB")
                    If Value1 <> 0 Then
                        ErrVar = ErrVar + Chr(13) + "STR SECT 1-2"
                        Value1 = 0
                    End If
                    If ErrVar <> "" Then
                        ErrVar = "See Errors on Worksheet(s):" & Chr(13) & ErrVar
                        MsgBox(ErrVar, MsgBoxStyle.Information, "SyreRo")
                        DesignError = True
                        SyncError = "Fix Errors Reported"
                    End If
                End If
            End If

            'Check Live Load Deflection
            If ww.range("ErrVIBR").Value > 0 Then
                MsgText = "See Error On VIBR Worksheet, Revise Design"
                MsgBox(MsgText, MsgBoxStyle.Information, "SyreRo")
                DesignError = True
                SyncError = "Fix Errors Reported"
            End If
        End If

ExitSync:
        ' On failure, lb3_9 shows whatever SyncError holds. On success, the next tab depends on
        ' the stage: 15 for stage 1, 16 for stages 3 and 4, and 13 otherwise.
        If DesignError = True Then
            lb3_9.Text = SyncError
        Else
            cmdSyncD3.Enabled = False
            lb3_9.Text = ""
            If obStage1.Checked = True Then
                SSTab1.SelectTab(15)
            ElseIf obStage3.Checked = True Or obStage4.Checked = True Then
                SSTab1.SelectTab(16)
            Else : SSTab1.SelectTab(13)
            End If
        End If
        SSTab1.Focus()
        Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub


' Any runtime error in the sub lands here and shows the error number and text, then the generic
' invalid-input message.
Ender:
        MsgBox(Err.Number & ": " & Err.Description, MsgBoxStyle.Exclamation, "SyreRo")
        MsgBox(Info_NotValid, MsgBoxStyle.Exclamation, Caption_Invalid)
        Err.Clear()
        Exit Sub

    End Sub

End Class
