' Copies one span's input values from the xlFrame workbook's Define, FRACTIONS and FRACTIONS2
' sheets into the INFO, WS, WS1 and SECT1 sheets of xlBook, for the span typed in coSpan. It then
' checks whether the loads held in xlBook still match the chosen design location and the model's
' analysis time stamp. The result is passed out through form-level fields: CheckValid is set only
' when both match, BackTo1 when the user asks to return to input, and ValidIgnore when the user
' declines. It relies on xlFrame and xlBook already referring to open workbooks.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "ValidCheckLoads"

    Public Sub LoadsValidCheck()
        Dim Span As Integer
        ' Val reads the leading number of the combo text, and the result is converted to Integer.
        ' Text with no leading number gives 0, which falls to the message branch, so only spans 1,
        ' 2 and 3 import anything.
        Span = Val(coSpan.Text)
        wd = xlFrame.Worksheets("Define")
        wf = xlFrame.Worksheets("FRACTIONS")
        wf2 = xlFrame.Worksheets("FRACTIONS2")
        wi = xlBook.Worksheets("INFO")
        ' Each target sheet is unprotected before any write, and the same four sheets are
        ' protected again once the import is done, before the comparison.
        wi.Unprotect("SHEET_PASSWORD")
        ws = xlBook.Worksheets("WS")
        ws.Unprotect("SHEET_PASSWORD")
        ws1 = xlBook.Worksheets("WS1")
        ws1.Unprotect("SHEET_PASSWORD")
        ws2 = xlBook.Worksheets("SECT1")
        ws2.Unprotect("SHEET_PASSWORD")
        'get Loads from BRIDGFrame and update for Current Span
        ws1.Range("Span").Value = Span
        If Span = 1 Then
            ws1.Range("Span").Value = Span
            ws1.Range("SpanLength").Value = wd.Range("LenSpan1").Value
            ' The rows read beside MomentLengths step four per span, and three are used. Span n
            ' reads offsets 4(n-1), 4(n-1)+1 and 4(n-1)+2, so span 3 reads rows 8, 9 and 10.
            ws1.Range("F2Pos").Value = wf2.Range("MomentLengths").Value
            ws1.Range("F2NegL").Value = wf2.Range("MomentLengths").Offset(1, 0).Value
            ws1.Range("F2NegR").Value = wf2.Range("MomentLengths").Offset(2, 0).Value
            ' Ginfo and the two rows below it take the girder count and this span's two fraction
            ' cells. The other branches repeat the same copies, using source names that end in
            ' their span number.
            wi.Range("Ginfo").Value = wd.Range("GirderCount1").Value
            wi.Range("Ginfo").Offset(1, 0).Value = wf.Range("S1F3").Value
            wi.Range("Ginfo").Offset(2, 0).Value = wf.Range("S1F4").Value
            wi.Range("Materials").Offset(7, 0).Value = wd.Range("ClassCD1").Value
            wi.Range("Materials").Offset(8, 0).Value = wd.Range("ClassC1").Value
            ws2.Range("DCdensity").Value = wd.Range("CDDen1").Value
            ws2.Range("GCdensity").Value = wd.Range("CGDen1").Value
            ws2.Range("DeckT").Value = wd.Range("Sdepth1").Value
            ws.Range("Ecd").Value = wd.Range("YMS1").Value
            wi.Range("TSMofI").Value = wd.Range("Span1I").Value
            ws.Range("SuperW1").Value = wd.Range("SuperW1").Value
        ElseIf Span = 2 Then
            ws1.Range("Span").Value = Span
            ws1.Range("SpanLength").Value = wd.Range("LenSpan2").Value
            ws1.Range("F2Pos").Value = wf2.Range("MomentLengths").Offset(4, 0).Value
            ws1.Range("F2NegL").Value = wf2.Range("MomentLengths").Offset(5, 0).Value
            ws1.Range("F2NegR").Value = wf2.Range("MomentLengths").Offset(6, 0).Value
            wi.Range("Ginfo").Value = wd.Range("GirderCount2").Value
            wi.Range("Ginfo").Offset(1, 0).Value = wf.Range("S2F3").Value
            wi.Range("Ginfo").Offset(2, 0).Value = wf.Range("S2F4").Value
            wi.Range("Materials").Offset(7, 0).Value = wd.Range("ClassCD2").Value
            wi.Range("Materials").Offset(8, 0).Value = wd.Range("ClassC2").Value
            ws2.Range("DCdensity").Value = wd.Range("CDDen2").Value
            ws2.Range("GCdensity").Value = wd.Range("CGDen2").Value
            ws2.Range("DeckT").Value = wd.Range("Sdepth2").Value
            ws.Range("Ecd").Value = wd.Range("YMS2").Value
            wi.Range("TSMofI").Value = wd.Range("Span2I").Value
            ws.Range("SuperW1").Value = wd.Range("SuperW2").Value
        ElseIf Span = 3 Then
            ws1.Range("Span").Value = Span
            ws1.Range("SpanLength").Value = wd.Range("LenSpan3").Value
            ws1.Range("F2Pos").Value = wf2.Range("MomentLengths").Offset(8, 0).Value
            ws1.Range("F2NegL").Value = wf2.Range("MomentLengths").Offset(9, 0).Value
            ws1.Range("F2NegR").Value = wf2.Range("MomentLengths").Offset(10, 0).Value
            wi.Range("Ginfo").Value = wd.Range("GirderCount3").Value
            wi.Range("Ginfo").Offset(1, 0).Value = wf.Range("S3F3").Value
            wi.Range("Ginfo").Offset(2, 0).Value = wf.Range("S3F4").Value
            wi.Range("Materials").Offset(7, 0).Value = wd.Range("ClassCD3").Value
            wi.Range("Materials").Offset(8, 0).Value = wd.Range("ClassC3").Value
            ws2.Range("DCdensity").Value = wd.Range("CDDen3").Value
            ws2.Range("GCdensity").Value = wd.Range("CGDen3").Value
            ws2.Range("DeckT").Value = wd.Range("Sdepth3").Value
            ws.Range("Ecd").Value = wd.Range("YMS3").Value
            wi.Range("TSMofI").Value = wd.Range("Span3I").Value
            ws.Range("SuperW1").Value = wd.Range("SuperW3").Value
        Else : MsgBox("Missing Span, nothing imported from BRIDGframe", MsgBoxStyle.Information, "SyreRo")
        End If

        'Compare with Design Model Location
        wi.Protect("SHEET_PASSWORD")
        ws1.Protect("SHEET_PASSWORD")
        ws2.Protect("SHEET_PASSWORD")
        ws.Protect("SHEET_PASSWORD")
        Dim bLengthOK As Boolean = False
        Dim bTimeStampOK As Boolean = False
        ' CheckValid and BackTo1 are reset on every call, but ValidIgnore is only ever set here
        ' and never cleared.
        CheckValid = False
        BackTo1 = False
        ' Validation still runs when no span was imported, so it compares whatever INFO already
        ' holds.
        Dim ViewLoc As String = wi.Range("DLforLoads").Value
        Dim ViewTimeStamp As Single = wi.Range("AnalysisTimeStamp").Value
        Dim ProcessSpan As String
        If obLocation1.Checked Then
            ' The key built here must equal DLforLoads exactly. For example, span text "2" with
            ' location 12.5 gives "2+12.500". The raw combo text is used here, not the converted
            ' Span.
            ProcessSpan = coSpan.Text + "+" + Format(Val(tbDesignLocation.Text), "0.000")
        Else : ProcessSpan = coSpan.Text + "+" + Format(Val(tbOtherLocation.Text), "0.000")
        End If
        Dim ModelTimeStamp As Single
        Try
            ' If Define lacks the AnalysisTimeStamp name, reading it throws, which leads to the
            ' fallback below.
            ModelTimeStamp = wd.Range("AnalysisTimeStamp").Value
        Catch exle As Exception
            ' Some older file will not have the TimeStamp on the Define tab
            ModelTimeStamp = -1
        End Try
        If ViewLoc = ProcessSpan Then bLengthOK = True
        ' Both stamps are Single values compared for exact equality, so the -1 fallback matches
        ' only if INFO also holds -1.
        If ViewTimeStamp = ModelTimeStamp Then bTimeStampOK = True
        If bTimeStampOK And bLengthOK Then
            CheckValid = True
        Else
            Dim msg As String
            If bLengthOK Then msg = "Design Location OK" Else msg = "Design Location has changed"
            If bTimeStampOK Then
                msg += ControlChars.Cr + "Analysis Time Stamp OK"
            ElseIf ModelTimeStamp = -1 Then
                msg += ControlChars.Cr + "Analysis Time Stamp not found (old model)"
            Else : msg += ControlChars.Cr + "Analysis Time Stamp has changed"
            End If
            Dim CheckTab As Short = SSTab1.SelectedIndex
            ' On tab index 1 the mismatch is only reported, and BackTo1 and ValidIgnore stay
            ' unchanged. On any other tab the user must choose between the two.
            If CheckTab = 1 Then
                msg += ControlChars.Cr + ControlChars.Cr + "Forces used for Design are NOT correct"
                MsgBox(msg, vbInformation, "SyreRo")
            Else
                msg += ControlChars.Cr + ControlChars.Cr + "Forces used for Design are NOT correct"
                msg += ControlChars.Cr + ControlChars.Cr + "Click OK to Return to Input tab (Synchronize Input to update data)"
                msg += ControlChars.Cr + "Click Cancel to turn off Forces Validation for now"
                Dim replyValid As Short
                replyValid = MsgBox(msg, vbOKCancel, "SyreRo")
                ' Cancel, or closing the box, sets ValidIgnore instead.
                If replyValid = MsgBoxResult.Ok Then
                    ' The method does not switch tabs itself; acting on BackTo1 is left to the
                    ' caller.
                    BackTo1 = True
                Else : ValidIgnore = True
                End If
            End If
        End If

    End Sub
#End Region


End Class
