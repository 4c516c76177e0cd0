' Fills the main form's controls from open Excel workbooks. It first loads the standard sections
' list into comboNG, then reads named cells and their offsets on many sheets of xlBook, plus the
' DEFINE sheet of xlFrame, into text boxes, option buttons and check boxes. The shared worksheet
' variables ww, ws, ws1, wi, wd and wg are reassigned as it goes, so the sheet a read uses is set
' by the last assignment above it. After the controls are filled, it resets the design stage to 1
' when stage 1 is not complete. It then runs BuildTable, ChangeDesignStage and FillLoads and marks
' the data as loaded, while any runtime error jumps to one handler at the end.
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub LoadPretensionData()
        Dim answer As String


        ' From here on, any runtime error skips the rest of the loading and goes to whats_wrong,
        ' so the controls after the failing read keep whatever text they had.
        On Error GoTo whats_wrong

        ' The wait cursor is reset to the default both on the success path and in the error
        ' handler.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim i As Int16
        Dim gc As Int16
        Dim prop12 As Single

        comboNG.Items.Clear()
        comboNG.BeginUpdate()

        ' Reads at most 126 rows of 10 columns, starting at A3 on the Sections sheet, into
        ' StdSections. Column 0 of each row becomes a combo entry.
        For i = 0 To 125
            For gc = 0 To 9
                StdSections(i, gc) = xlBook.Worksheets("Sections").Range("A3").Offset(i, gc).Value
            Next gc
            ' The first row whose second column is empty ends the list. That row is still stored
            ' in StdSections but is not added to the combo, so a blank row 5 gives exactly 5
            ' entries.
            If StdSections(i, 1) = "" Then
                GoTo exit_do
            Else
                comboNG.Items.Add(StdSections(i, 0))
            End If
        Next i
exit_do:
        ' Pairs with BeginUpdate so the combo redraws once after all items are added.
        comboNG.EndUpdate()

        wi = xlBook.Worksheets("INFO")
        ww = xlBook.Worksheets("WS1")

        ' These boxes are cleared before loading. The later reads overwrite them.
        tbSE9.Text = ""
        tb2D1.Text = ""
        tb2D2.Text = ""
        tb2D6.Text = ""
        tb2D7.Text = ""
        tb2D8.Text = ""
        tb1D4b.Text = ""
        tb1D5b.Text = ""
        tb1D6b.Text = ""

        Dim mySPAN1 As Int16

        mySPAN1 = ww.Range("Span").Value

        Dim SpanText = CStr(mySPAN1)

        ' The span cell is matched as text against the combo items. A span with no matching item
        ' falls back to the first item rather than leaving the combo blank.
        If coSpan.Items.Contains(SpanText) Then
            coSpan.Text = mySPAN1
        Else
            coSpan.Text = coSpan.Items.Item(0)
        End If

        ' Calls the handler directly so its span-dependent setup runs whether or not setting Text
        ' raised the event.
        coSpan_SelectedIndexChanged(coSpan, New System.EventArgs)

        ' When Valid is neither "Y" nor "R", the stored location is ignored and 0.5 is used, with
        ' an informational message.
        If Valid = "Y" Or Valid = "R" Then
            tbDesignLocation.Text = Format(ww.Range("Location").Value, "0.00000")
        Else
            tbDesignLocation.Text = "0.5"
            MsgBox("Demo Mode, Design Restricted to 1 Location", 64, "BRIDGsteel")
        End If

        ' A 1 two rows below Location4 selects the first location option and clears the
        ' other-location box. Any other value selects the second option and shows Location3.
        If ww.Range("Location4").Offset(2, 0).Value = 1 Then
            obLocation1.Checked = True
            tbOtherLocation.Text = ""
        Else
            obLocation2.Checked = True
            tbOtherLocation.Text = ww.Range("Location3").Value
        End If

        Dim deslo As Single
        Dim myLenFact As Single

        deslo = Val(tbDesignLocation.Text)
        ' Truncates the design location down to a multiple of 1/DivSuper. For example, with
        ' DivSuper = 10 and a location of 0.57, Int(5.7) = 5 gives 0.5.
        myLenFact = Int(deslo * DivSuper) / DivSuper

        ' Row index from the span number and the truncated location. With span 2, DivSuper = 10
        ' and a factor of 0.5: (2 - 1 + 0.5) * 10 + 2 - 1 = 16.
        MyRow = (Val(coSpan.Text) - 1 + Val(myLenFact)) * DivSuper + Val(coSpan.Text) - 1

        tbGeo1.Text = wi.Range("_Geo1").Value
        tbGeo1.Enabled = True

        ' Repeats the restricted-mode check so the location box is also locked. MyRow was already
        ' computed from 0.5 in that mode.
        If Valid = "Y" Or Valid = "R" Then
            tbDesignLocation.Enabled = True
        Else
            tbDesignLocation.Text = "0.5"
            tbDesignLocation.Enabled = False
        End If


        tbGeo2.Text = wi.Range("_Geo2").Value
        tbGeo4.Text = wi.Range("_Geo2").Offset(1, 0).Value
        tbGeo3.Text = wi.Range("_Geo2").Offset(2, 0).Value

        tbGeo5.Text = wi.Range("_Geo2").Offset(3, 0).Value

        ' The interior values are written only when the flag cell is 1. Otherwise tbGeo6L and
        ' tbGeo6R keep their previous text.
        If ww.Range("LeftInt").Value = 1 Then
            tbGeo6L.Text = ww.Range("LeftInt").Offset(1, 0).Value
        End If

        If ww.Range("RightInt").Value = 1 Then
            tbGeo6R.Text = ww.Range("RightInt").Offset(1, 0).Value
        End If

        tbGeo7L.Text = ww.Range("LeftInt").Offset(4, 0).Value

        comboCodeExc.Text = ww.Range("CodeExc").Value


        ' This sheet comes from xlFrame, a different workbook from the rest of the reads.
        wd = xlFrame.Worksheets("DEFINE")

        ' Only spans 1 to 3 are handled. For any other span, ClassCD and Density keep their
        ' earlier values.
        If Val(coSpan.Text) = 1 Then
            ClassCD = wd.Range("ClassCD1").Value
            Density = wd.Range("CDDen1").Value
        ElseIf Val(coSpan.Text) = 2 Then
            ClassCD = wd.Range("ClassCD2").Value
            Density = wd.Range("CDDen2").Value
        ElseIf Val(coSpan.Text) = 3 Then
            ClassCD = wd.Range("ClassCD3").Value
            Density = wd.Range("CDDen3").Value
        End If

        tbProp1.Text = wi.Range("Materials").Value
        tbProp2.Text = wi.Range("Materials").Offset(1, 0).Value
        tbProp3.Text = wi.Range("Materials").Offset(2, 0).Value
        comboProp4.Text = wi.Range("Materials").Offset(3, 0).Value
        tbProp5.Text = wi.Range("Materials").Offset(4, 0).Value
        tbProp6.Text = wi.Range("Materials").Offset(5, 0).Value
        tbProp7.Text = wi.Range("Materials").Offset(6, 0).Value
        tbProp10.Text = wi.Range("Materials").Offset(8, 0).Value

        prop12 = wi.Range("Prop12").Value
        ' When Prop12 is 0, the two boxes are filled the other way round: tbProp12 shows Prop13
        ' and tbProp13 shows the 0.
        If prop12 = 0 Then
            tbProp12.Text = wi.Range("Prop13").Value
            tbProp13.Text = wi.Range("Prop12").Value
        Else
            tbProp12.Text = wi.Range("Prop12").Value
            tbProp13.Text = wi.Range("Prop13").Value
        End If

        tbProp14.Text = wi.Range("Prop14").Value

        ' ws is reused for many sheets below. Each reassignment changes the sheet that the
        ' following ws reads use.
        ws = xlBook.Worksheets("SECT1")

        ' The cell one row above Girder decides the girder option. Any text other than "Exterior"
        ' selects the interior girder.
        If ws.Range("Girder").Offset(-1, 0).Value = "Exterior" Then
            obExtGirder.Checked = True
        Else
            obIntGirder.Checked = True
        End If


        comboNG.Text = ws.Range("NakedGirder").Value

        If ww.Range("Prestressed").Value = "Yes" Then
            cbPrestressed.Checked = True
        Else
            cbPrestressed.Checked = False
        End If

        tbSM1.Text = ws.Range("Girder").Value
        tbSM2.Text = ws.Range("Girder").Offset(1, 0).Value

        tbSM12.Text = ws.Range("Girder").Offset(2, 0).Value
        tbSM13.Text = ws.Range("Girder").Offset(3, 0).Value

        tbSM3.Text = ws.Range("Girder").Offset(4, 0).Value
        tbSM4.Text = ws.Range("Girder").Offset(5, 0).Value
        tbSM5.Text = ws.Range("Girder").Offset(6, 0).Value
        tbSM6.Text = ws.Range("Girder").Offset(7, 0).Value
        tbSM7.Text = ws.Range("Girder").Offset(8, 0).Value

        tbSM11.Text = ws.Range("DeckH").Value
        ' Shown with one decimal place, so 1234.56 displays as 1234.6.
        lb4D1.Text = Format(ws.Range("DECKbe").Value, "####0.0")

        ' ws1 keeps pointing at WS1 and is read again later for DistGEtoCS.
        ws1 = xlBook.Worksheets("WS1")

        tbSM8.Text = ws1.Range("Bint").Value
        tbSM9.Text = ws1.Range("Bext").Value

        ws = xlBook.Worksheets("SECT2")

        tbSE1.Text = ws.Range("GirderEnd").Value
        tbSE2.Text = ws.Range("GirderEnd").Offset(1, 0).Value
        tbSE3.Text = ws.Range("GirderEnd").Offset(2, 0).Value
        tbSE4.Text = ws.Range("GirderEnd").Offset(3, 0).Value
        tbSE5.Text = ws.Range("GirderEnd").Offset(4, 0).Value
        tbSE6.Text = ws.Range("GirderEnd").Offset(6, 0).Value
        tbSE7.Text = ws.Range("GirderEnd").Offset(7, 0).Value
        tbSE8.Text = ws.Range("GirderEnd").Offset(8, 0).Value

        tbSE9.Text = ws.Range("tbSE9").Value


        wg = xlBook.Worksheets("CONSTR")
        tb1L1.Text = wg.Range("MaxMoment").Offset(2, 2).Value
        tb1L2.Text = wg.Range("UseLLF").Value
        tb1L3.Text = wg.Range("MaxMoment").Offset(0, 2).Value
        tb1L4.Text = wg.Range("MaxMoment").Offset(1, 2).Value

        ws = xlBook.Worksheets("DEAD-SIDL")
        tb1LD1a.Text = ws.Range("DSmom").Offset(0, 3).Value
        tb1LD2a.Text = ws.Range("DSmom").Offset(1, 3).Value
        tb1LD3a.Text = ws.Range("DSmom").Offset(2, 3).Value

        tb1LD1b.Text = ws.Range("DSmom").Offset(17, 2).Value
        tb1LD2b.Text = ws.Range("DSmom").Offset(18, 2).Value
        tb1LD3b.Text = ws.Range("DSmom").Offset(19, 2).Value

        tb1LU1a.Text = ws.Range("DSmom").Offset(5, 3).Value
        tb1LU2a.Text = ws.Range("DSmom").Offset(6, 3).Value
        tb1LU3a.Text = ws.Range("DSmom").Offset(7, 3).Value
        tb1LU4a.Text = ws.Range("DSmom").Offset(8, 3).Value
        tb1LU5a.Text = ws.Range("DSmom").Offset(9, 3).Value

        tb1LU1b.Text = ws.Range("DSmom").Offset(22, 2).Value
        tb1LU2b.Text = ws.Range("DSmom").Offset(23, 2).Value
        tb1LU3b.Text = ws.Range("DSmom").Offset(24, 2).Value
        tb1LU4b.Text = ws.Range("DSmom").Offset(25, 2).Value
        tb1LU5b.Text = ws.Range("DSmom").Offset(26, 2).Value

        ' From here until the reassignment further down, ww refers to the WS sheet, not WS1.
        ww = xlBook.Worksheets("WS")

        If ww.Range("UsingMaxMin").Value = 1 Then
            ob1LDa.Checked = True
        Else
            ob1LDb.Checked = True
        End If

        If ww.Range("UsingMaxMin").Offset(1, 0).Value = 1 Then
            ob1LUa.Checked = True
        Else
            ob1LUb.Checked = True
        End If

        If ww.Range("IncludeWing").Value = 1 Then
            cbWingwall.Checked = True
        Else
            cbWingwall.Checked = False
        End If

        If ww.Range("IncludeSoil").Value = "1" Then
            cbL2.Checked = True
        Else
            cbL2.Checked = False
        End If

        If ww.Range("IncludeCrp").Value = "1" Then
            cbL2a.Checked = True
        Else
            cbL2a.Checked = False
        End If

        If ww.Range("IncludeDShr").Value = "1" Then
            cbL2b.Checked = True
        Else
            cbL2b.Checked = False
        End If

        ws = xlBook.Worksheets("LIVE")
        ' Uses the cell's displayed Text rather than Value, so these boxes show the sheet's own
        ' number formatting.
        tb2L11.Text = ws.Range("LiveLFactors").Text
        tb2L12.Text = ws.Range("LiveLFactors").Offset(0, 4).Text
        tb2L13.Text = ws.Range("LiveLFactors").Offset(1, 4).Text
        tb2L14.Text = ws.Range("LiveLFactors").Offset(2, 4).Text

        ws = xlBook.Worksheets("K")
        tb2L21.Text = ws.Range("KLFactors").Text
        tb2L23.Text = ws.Range("KLFactors").Offset(0, 4).Text
        tb2L24.Text = ws.Range("KLFactors").Offset(1, 4).Text
        tb2L25.Text = ws.Range("KLFactors").Offset(2, 4).Text

        ws = xlBook.Worksheets("WIND")
        tb2L34.Text = ws.Range("WLFactors").Text
        tb2L35.Text = ws.Range("WLFactors").Offset(1, 0).Text

        ws = xlBook.Worksheets("DSETT")
        tb2L41.Text = ws.Range("DSLFactor").Text

        ws = xlBook.Worksheets("EQ")
        tb2Leq.Text = ws.Range("EQLFactor").Text

        ws = xlBook.Worksheets("SOIL")
        tb2L52.Text = ws.Range("SLFactors").Text
        tb2L53.Text = ws.Range("SLFactors").Offset(3, 0).Text

        ws = xlBook.Worksheets("STR MID")

        ' The strand size is matched as text. A size other than the three listed leaves cb1D1
        ' unchanged.
        If ws.Range("Strand").Value = "12.7" Then
            cb1D1.Text = "Dia: 12.7      Area: 98.7"
        ElseIf ws.Range("Strand").Value = "13.0" Then
            cb1D1.Text = "Dia:  13.0     Area: 107.7"
        ElseIf ws.Range("Strand").Value = "15.24" Then
            cb1D1.Text = "Dia. 15.24    Area: 140"
        End If

        tb1D2.Text = ws.Range("Strand").Offset(2, 0).Value

        tb1D4a.Text = ws.Range("NmbrStrands").Value
        tb1D5a.Text = ws.Range("NmbrStrands").Offset(1, 0).Value
        tb1D6a.Text = ws.Range("NmbrStrands").Offset(2, 0).Value

        ' Runs the strand-count handler after the three "a" counts are set and before the "b"
        ' counts are loaded.
        Design1_TextChanged(tb1D6a, Nothing)

        tb1D4b.Text = ws.Range("NmbrStrands").Offset(3, 0).Value
        tb1D5b.Text = ws.Range("NmbrStrands").Offset(4, 0).Value
        tb1D6b.Text = ws.Range("NmbrStrands").Offset(5, 0).Value

        tb1D7a.Text = ws.Range("DistStrands").Value
        tb1D8a.Text = ws.Range("DistStrands").Offset(1, 0).Value
        tb1D9a.Text = ws.Range("DistStrands").Offset(2, 0).Value

        tb1D7b.Text = ws.Range("DistStrands").Offset(3, 0).Value
        tb1D8b.Text = ws.Range("DistStrands").Offset(4, 0).Value
        tb1D9b.Text = ws.Range("DistStrands").Offset(5, 0).Value

        tb1D10a.Text = ws.Range("RH").Value
        tb1D10b.Text = ws.Range("SpStrands").Value
        tb1D11b.Text = ws.Range("SpStrands").Offset(1, 0).Value
        tb1D12b.Text = ws.Range("SpStrands").Offset(2, 0).Value

        ws = xlBook.Worksheets("STR ENDS")
        tb2D1.Text = ws.Range("NmbrStrands2").Value
        tb2D2.Text = ws.Range("NmbrStrands2").Offset(1, 0).Value
        tb2DL3.Text = ws.Range("NmbrStrands2").Offset(2, 0).Value

        tb2D3a.Text = ws.Range("DistStrands2").Value
        tb2D4a.Text = ws.Range("DistStrands2").Offset(1, 0).Value
        tb2D5a.Text = ws.Range("DistStrands2").Offset(2, 0).Value

        tb2D3b.Text = ws.Range("SpStrands2").Value
        tb2D4b.Text = ws.Range("SpStrands2").Offset(1, 0).Value
        tb2D5b.Text = ws.Range("SpStrands2").Offset(2, 0).Value

        ws = xlBook.Worksheets("STR MID")

        ' Both jacking-force cells are scaled by 100 for display, so 0.75 shows as 75.
        tb1D3a.Text = ws.Range("JackingForce").Value * 100
        tb1D3b.Text = ws.Range("JackingForce").Offset(-1, 0).Value * 100

        ws = xlBook.Worksheets("STR GR1")

        tb2D6.Text = ws.Range("DistHDP").Value
        tb2D7.Text = ws.Range("DistHDP").Offset(1, 0).Value
        tb2D8.Text = ws.Range("DistHDP").Offset(2, 0).Value

        tb2D10.Text = ws1.Range("DistGEtoCS").Value

        ws = xlBook.Worksheets("HOLD DOWN")
        tb2D9.Text = ws.Range("HDForce").Value
        ws = xlBook.Worksheets("STR BONDED")

        tb2D11.Text = ws.Range("tb2D11").Value

        ws = xlBook.Worksheets("STR BONDED2")
        tb2D12.Text = ws.Range("tb2D12").Value

        ws = xlBook.Worksheets("STR BONDED3")
        tb2DL13.Text = ws.Range("tb2D13").Value

        ws = xlBook.Worksheets("ANCH ZONE")
        tb2D13.Text = ws.Range("Stirrup").Value

        ws = xlBook.Worksheets("ULS P")
        tb3D1.Text = ws.Range("tb3D1").Value
        tb3D2.Text = ws.Range("tb3D2").Value
        tb3D3.Text = ws.Range("tb3D3").Value

        ws = xlBook.Worksheets("STR ENDS (2)")
        tb3D4a.Text = ws.Range("JackingForce2").Value * 100
        tb3D4b.Text = ws.Range("JackingForce2").Offset(-1, 0).Value * 100

        tb3D5.Text = ws.Range("NmbrStrands3").Value
        tb3D6.Text = ws.Range("DistStrands3").Value

        ws = xlBook.Worksheets("VIBR")
        tb3D7.Text = ws.Range("tb3D7").Value
        tb3D8.Text = ws.Range("tb3D8").Value

        ' ww points back to WS1 for the remaining flag and option reads, including the stage
        ' checks.
        ww = xlBook.Worksheets("WS1")

        ' A value of 1 or 2 picks the matching option. Any other value selects the third.
        If ww.Range("Sidewalks").Value = 1 Then
            ob3D1.Checked = True
        Else
            If ww.Range("Sidewalks").Value = 2 Then
                ob3D2.Checked = True
            Else
                ob3D3.Checked = True
            End If
        End If

        ws = xlBook.Worksheets("ULSX P")
        ' tb4D1 and tb4D4 come from WS1 through ww, even though ws has just been set to the ULSX P
        ' sheet.
        tb4D1.Text = ww.Range("CheckArea2").Value
        tb4D2.Text = ws.Range("tb4D2").Value

        tb4D4.Text = ww.Range("CheckArea").Value

        ws = xlBook.Worksheets("STRX P")

        tb4D3a.Text = ws.Range("tb4D3a").Value
        tb4D3b.Text = ws.Range("tb4D3b").Value

        tb5D4.Text = ws.Range("tb5D4").Value

        ws = xlBook.Worksheets("STRX ULSX N")
        tb4D5.Text = ws.Range("tb4D5").Value

        tb4D8.Text = ws.Range("tb4D8").Value

        tb4D11.Text = ws.Range("barsp").Value

        ' Only the value 2 selects ob4D1. Anything else, including an empty cell, selects ob4D2.
        If ww.Range("obEpoxy").Value = 2 Then
            ob4D1.Checked = True
        Else
            ob4D2.Checked = True
        End If

        If ww.Range("ExpCat").Value = "A" Then
            ob4D3.Checked = True
        Else
            ob4D4.Checked = True
        End If

        tb4D6.Text = ws.Range("tb4D6").Value
        tb4D7.Text = ws.Range("tb4D7").Value

        tb4D9.Text = ws.Range("topBars").Value
        tb4D10.Text = ws.Range("bottBars").Value

        If ww.Range("ob5D").Value = 1 Then
            ob5D1.Checked = True
        Else
            ob5D2.Checked = True
        End If

        tb5Da.Text = ww.Range("StrandsL").Value
        tb5Db.Text = ww.Range("StrandsL").Offset(1, 0).Value

        tb5Dc.Text = ww.Range("StrandsR").Value
        tb5Dd.Text = ww.Range("StrandsR").Offset(1, 0).Value

        ws = xlBook.Worksheets("SHEAR1 X")


        tb5D1.Text = ws.Range("tb5D1").Value
        tb5D2.Text = ws.Range("tb5D2").Value

        tb5D5.Text = ws.Range("tb5D5").Value

        If ww.Range("cb5D1").Value = 1 Then
            cb5D1.Checked = True
        Else
            cb5D1.Checked = False
        End If

        tb5D6.Text = ws.Range("tb5D6").Value

        tb5D7.Text = ws.Range("tb5D7").Value

        If ww.Range("cb5D3").Value = 1 Then
            cb5D3.Checked = True
        Else
            cb5D3.Checked = False
        End If

        tb5D8.Text = ws.Range("tb5D8").Value

        ws = xlBook.Worksheets("SHEAR2")

        tb6D0.Text = ws.Range("DevShear").Value

        tb6D1.Text = ws.Range("tb6D1").Value
        tb6D2.Text = ws.Range("tb6D2").Value
        tb6D3.Text = ws.Range("tb6D3").Value

        cb6D1.Text = ws.Range("cb6D1").Value
        cb6D2.Text = ws.Range("cb6D2").Value

        tb6D4.Text = ws.Range("tb6D4").Value

        ' If stage 1 is not marked complete and a later stage is selected, DesignFor is written
        ' back to 1 on the protected sheet. The stage check that follows then selects stage 1.
        If ww.Range("Stage1").Value <> "1" And ww.Range("DesignFor").Value <> 1 Then
            answer = "Stage 1 Design not Complete"
            answer = answer & vbCr & "DesignFor reset to Stage 1"

            MsgBox(answer, MsgBoxStyle.Information, "SyreRo")

            ww.Unprotect("SHEET_PASSWORD_PLACEHOLDER")
            ww.Range("DesignFor").Value = "1"
            ww.Protect("SHEET_PASSWORD_PLACEHOLDER")
        End If


        ' A DesignFor outside 1 to 4 leaves every stage option as it was.
        If ww.Range("DesignFor").Value = 1 Then
            obStage1.Checked = True
        ElseIf ww.Range("DesignFor").Value = 2 Then
            obStage2.Checked = True
        ElseIf ww.Range("DesignFor").Value = 3 Then
            obStage3.Checked = True
        ElseIf ww.Range("DesignFor").Value = 4 Then
            obStage4.Checked = True
        End If


        If ww.Range("_cbI1").Value = "1" Then
            cbI1.Checked = True
        Else
            cbI1.Checked = False
        End If

        ' These run only after every control above has been filled and the stage option set.
        BuildTable()
        ChangeDesignStage()


        FillLoads()

        ' PretensionStatus and Loading change only on this path. The error path leaves both as
        ' they were.
        PretensionStatus = "Loaded"

        Loading = False

        ' On success the form is always re-enabled here. On the error path it is re-enabled only
        ' in the developer branch.
        Me.Enabled = True

        Cursor.Current = System.Windows.Forms.Cursors.Default

        Exit Sub

whats_wrong:

        Cursor.Current = System.Windows.Forms.Cursors.Default

        ' Shows the form before the message box, so the error appears over a visible window.
        MyBase.Show()


        If RegStatus = "Developer" Then
            ' Err.GetException turns the current Err state into an Exception, whose stack trace is
            ' shown.
            Dim ex As Exception = Err.GetException
            MsgBox(ex.StackTrace, MsgBoxStyle.Information, "SyreRo")

            Me.Enabled = True

            SSTab1.Focus()
            Cursor.Current = System.Windows.Forms.Cursors.Default

        Else
            ' Outside developer mode, the message is followed by End, which terminates the
            ' application at once.
            MsgBox("Error - LoadData() - call Northwind Support", MsgBoxStyle.Exclamation, "SyreRo")
            End
        End If

    End Sub
End Class
