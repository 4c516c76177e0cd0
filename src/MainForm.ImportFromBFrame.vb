' Copies force results from the xlFrame workbook into named cells of the program's own workbook
' (xlBook), one load-case group at a time. Every value comes from Interpolate, which is called
' with a source sheet name, a named range on that sheet and an index. Each result lands either on
' a named cell or at a fixed row/column Offset from one, so these offsets encode the layout of
' each target sheet. Each target sheet is unprotected before its writes and protected again
' afterwards, and the status label lb3_1 is updated before each group to show progress. Any
' runtime error jumps to a single handler that reports it and ends the application.
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Interacting with B-Frame"

    ''' <summary>
    ''' The steps run in a fixed order. First the timestamp and location label are recorded, then
    ''' CONSTR, DEAD-SIDL, LIVE (truck, LIVE2, brake and pedestrian groups), K, DSETT, EQ, WIND and
    ''' SOIL are filled. The wsFrame assignment before each group picks the matching source sheet,
    ''' while Interpolate receives that sheet's name again as text.
    ''' </summary>
    Private Sub ImportFromBFrame(ByVal Span As Short) 'Imports any values that are needed from B-Frame.
        ' With On Error GoTo active, a failure anywhere skips all remaining writes and goes
        ' straight to ErrHand. That includes a failing Interpolate call, a missing named range or
        ' a worksheet name that does not exist.
        On Error GoTo ErrHand
        Dim wsFrame As Excel.Worksheet
        Dim wsLive As Excel.Worksheet
        ' wsLive is the same LIVE sheet that ws points to in the LIVE block. The brake and
        ' pedestrian groups write through this variable, with their own unprotect/protect pair.
        wsLive = xlBook.Worksheets("LIVE")

        wi.Range("AnalysisTimeStamp").Value = wd.Range("AnalysisTimeStamp").Value 'Store for evaluation


        ' The location text is the span selection, a "+", and a distance formatted to three
        ' decimals. For example, coSpan "2" and tbOtherLocation "12.5" give "2+12.500". Val reads
        ' only the leading number, so "12.5 m" still gives 12.500, and text with no leading number
        ' gives "2+0.000".
        If obLocation2.Checked Then
            wi.Range("DLforLoads").Value = coSpan.Text & "+" & Format(Val(tbOtherLocation.Text), "0.000")
        Else
            wi.Range("DLforLoads").Value = coSpan.Text & "+" & Format(Val(tbDesignLocation.Text), "0.000")
        End If

        lb3_1.Text = "Calculating Forces on CONSTR"
        wsFrame = xlFrame.Worksheets("CONSTR")
        ws = xlBook.Worksheets("CONSTR")
        ' A target sheet must be unprotected before any write, because writing to a locked cell of
        ' a protected sheet raises an error that here would jump to ErrHand and end the program.
        ' Protect is called again after the group so the sheet is left locked.
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' The two ConstrSuper3 values go two rows below MaxMoment, in the anchor column and the
        ' column to its right. The two ConstrSuper1 values fill the row beneath. Indices 2 and 3
        ' supply the left and right cells.
        ws.Range("MaxMoment").Offset(2, 0).Value = Interpolate("CONSTR", "ConstrSuper3", 2)
        ws.Range("MaxMoment").Offset(2, 1).Value = Interpolate("CONSTR", "ConstrSuper3", 3)
        ws.Range("MaxMoment").Offset(3, 0).Value = Interpolate("CONSTR", "ConstrSuper1", 2)
        ws.Range("MaxMoment").Offset(3, 1).Value = Interpolate("CONSTR", "ConstrSuper1", 3)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        lb3_1.Text = "Calculating Dead and SIDL Forces"
        wsFrame = xlFrame.Worksheets("DEAD")
        Dim wsSDL As Excel.Worksheet
        wsSDL = xlFrame.Worksheets("SIDL")
        ws2 = xlFrame.Worksheets("SIDL2")
        ws = xlBook.Worksheets("DEAD-SIDL")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' Rows 5 to 9 below DSmom, DSshear and DSaxial each take five values. Four come from
        ' SIDSuper, with the index stepping by 5 (2, 7, 12, 17 for moment), and one comes from
        ' SID2Super on SIDL2. Shear and axial use the same pattern shifted by 1 and 2, so offset
        ' row 7 uses indices 12, 13 and 14.
        ws.Range("DSmom").Offset(5, 0).Value = Interpolate("SIDL", "SIDSuper", 2)
        ws.Range("DSmom").Offset(6, 0).Value = Interpolate("SIDL", "SIDSuper", 7)
        ws.Range("DSmom").Offset(7, 0).Value = Interpolate("SIDL", "SIDSuper", 12)
        ws.Range("DSmom").Offset(8, 0).Value = Interpolate("SIDL", "SIDSuper", 17)
        ws.Range("DSmom").Offset(9, 0).Value = Interpolate("SIDL2", "SID2Super", 2)
        ws.Range("DSshear").Offset(5, 0).Value = Interpolate("SIDL", "SIDSuper", 3)
        ws.Range("DSshear").Offset(6, 0).Value = Interpolate("SIDL", "SIDSuper", 8)
        ws.Range("DSshear").Offset(7, 0).Value = Interpolate("SIDL", "SIDSuper", 13)
        ws.Range("DSshear").Offset(8, 0).Value = Interpolate("SIDL", "SIDSuper", 18)
        ws.Range("DSshear").Offset(9, 0).Value = Interpolate("SIDL2", "SID2Super", 3)
        ws.Range("DSaxial").Offset(5, 0).Value = Interpolate("SIDL", "SIDSuper", 4)
        ws.Range("DSaxial").Offset(6, 0).Value = Interpolate("SIDL", "SIDSuper", 9)
        ws.Range("DSaxial").Offset(7, 0).Value = Interpolate("SIDL", "SIDSuper", 14)
        ws.Range("DSaxial").Offset(8, 0).Value = Interpolate("SIDL", "SIDSuper", 19)
        ws.Range("DSaxial").Offset(9, 0).Value = Interpolate("SIDL2", "SID2Super", 4)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        lb3_1.Text = "Calculating Forces on LIVE"
        wsFrame = xlFrame.Worksheets("LIVE")
        ws = xlBook.Worksheets("LIVE")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' MaxLSuper indices are split into four blocks written down a column, one row per value.
        ' Indices 2–5 go under MaxMtruck, 9–12 under LLnegM, 6–8 under ShearULS and 13–15 under
        ' LLnegS.
        ws.Range("MaxMtruck").Value = Interpolate("LIVE", "MaxLSuper", 2)
        ws.Range("MaxMtruck").Offset(1, 0).Value = Interpolate("LIVE", "MaxLSuper", 3)
        ws.Range("MaxMtruck").Offset(2, 0).Value = Interpolate("LIVE", "MaxLSuper", 4)
        ws.Range("MaxMtruck").Offset(3, 0).Value = Interpolate("LIVE", "MaxLSuper", 5)

        ws.Range("LLnegM").Value = Interpolate("LIVE", "MaxLSuper", 9)
        ws.Range("LLnegM").Offset(1, 0).Value = Interpolate("LIVE", "MaxLSuper", 10)
        ws.Range("LLnegM").Offset(2, 0).Value = Interpolate("LIVE", "MaxLSuper", 11)
        ws.Range("LLnegM").Offset(3, 0).Value = Interpolate("LIVE", "MaxLSuper", 12)

        ws.Range("ShearULS").Value = Interpolate("LIVE", "MaxLSuper", 6)
        ws.Range("ShearULS").Offset(1, 0).Value = Interpolate("LIVE", "MaxLSuper", 7)
        ws.Range("ShearULS").Offset(2, 0).Value = Interpolate("LIVE", "MaxLSuper", 8)

        ws.Range("LLnegS").Value = Interpolate("LIVE", "MaxLSuper", 13)
        ws.Range("LLnegS").Offset(1, 0).Value = Interpolate("LIVE", "MaxLSuper", 14)
        ws.Range("LLnegS").Offset(2, 0).Value = Interpolate("LIVE", "MaxLSuper", 15)

        ' The LIVE2 values go onto the same LIVE sheet held in ws, which is still unprotected from
        ' the LIVE block; its Protect call comes only after this group. MaxL2Super uses the same
        ' index blocks as MaxLSuper, except that 9–12 go under MaxMtruck3.
        lb3_1.Text = "Calculating Forces on LIVE2"
        wsFrame = xlFrame.Worksheets("LIVE2")
        ws.Range("MaxMtruck2").Value = Interpolate("LIVE2", "MaxL2Super", 2)
        ws.Range("MaxMtruck2").Offset(1, 0).Value = Interpolate("LIVE2", "MaxL2Super", 3)
        ws.Range("MaxMtruck2").Offset(2, 0).Value = Interpolate("LIVE2", "MaxL2Super", 4)
        ws.Range("MaxMtruck2").Offset(3, 0).Value = Interpolate("LIVE2", "MaxL2Super", 5)
        ws.Range("MaxMtruck3").Value = Interpolate("LIVE2", "MaxL2Super", 9)
        ws.Range("MaxMtruck3").Offset(1, 0).Value = Interpolate("LIVE2", "MaxL2Super", 10)
        ws.Range("MaxMtruck3").Offset(2, 0).Value = Interpolate("LIVE2", "MaxL2Super", 11)
        ws.Range("MaxMtruck3").Offset(3, 0).Value = Interpolate("LIVE2", "MaxL2Super", 12)

        ws.Range("ShearFLS").Value = Interpolate("LIVE2", "MaxL2Super", 6)
        ws.Range("ShearFLS").Offset(1, 0).Value = Interpolate("LIVE2", "MaxL2Super", 7)
        ws.Range("ShearFLS").Offset(2, 0).Value = Interpolate("LIVE2", "MaxL2Super", 8)

        ws.Range("LLnegS2").Value = Interpolate("LIVE2", "MaxL2Super", 13)
        ws.Range("LLnegS2").Offset(1, 0).Value = Interpolate("LIVE2", "MaxL2Super", 14)
        ws.Range("LLnegS2").Offset(2, 0).Value = Interpolate("LIVE2", "MaxL2Super", 15)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        wsFrame = xlFrame.Worksheets("BRAKE")
        lb3_1.Text = "Calculating Forces on BRAKE"
        ' The sheet was protected again at the end of the LIVE2 group, so it must be unlocked a
        ' second time before the brake writes.
        wsLive.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' For both BPSuper and BNSuper, indices 2–4 fill three rows under BPos or BNeg. Indices
        ' 5–7 fill three rows under BrakPS or BrakNS.
        wsLive.Range("BPos").Value = Interpolate("BRAKE", "BPSuper", 2)
        wsLive.Range("BPos").Offset(1, 0).Value = Interpolate("BRAKE", "BPSuper", 3)
        wsLive.Range("BPos").Offset(2, 0).Value = Interpolate("BRAKE", "BPSuper", 4)
        wsLive.Range("BNeg").Value = Interpolate("BRAKE", "BNSuper", 2)
        wsLive.Range("BNeg").Offset(1, 0).Value = Interpolate("BRAKE", "BNSuper", 3)
        wsLive.Range("BNeg").Offset(2, 0).Value = Interpolate("BRAKE", "BNSuper", 4)

        wsLive.Range("BrakPS").Value = Interpolate("BRAKE", "BPSuper", 5)
        wsLive.Range("BrakPS").Offset(1, 0).Value = Interpolate("BRAKE", "BPSuper", 6)
        wsLive.Range("BrakPS").Offset(2, 0).Value = Interpolate("BRAKE", "BPSuper", 7)
        wsLive.Range("BrakNS").Value = Interpolate("BRAKE", "BNSuper", 5)
        wsLive.Range("BrakNS").Offset(1, 0).Value = Interpolate("BRAKE", "BNSuper", 6)
        wsLive.Range("BrakNS").Offset(2, 0).Value = Interpolate("BRAKE", "BNSuper", 7)

        lb3_1.Text = "Calculating Forces on PED"
        wsFrame = xlFrame.Worksheets("PED")
        ' Each MaxPSuper index goes to its own named cell rather than to an offset, except the
        ' two-row PedPMcS and PedNMcS pairs. Indices 2–5 and 9–12 go to the moment cells, and 6–8
        ' and 13–15 to the shear cells.
        wsLive.Range("PedPM").Value = Interpolate("PED", "MaxPSuper", 2)
        wsLive.Range("PedPMcS").Value = Interpolate("PED", "MaxPSuper", 3)
        wsLive.Range("PedPMcS").Offset(1, 0).Value = Interpolate("PED", "MaxPSuper", 4)
        wsLive.Range("PedPMcA").Value = Interpolate("PED", "MaxPSuper", 5)
        wsLive.Range("PedNM").Value = Interpolate("PED", "MaxPSuper", 9)
        wsLive.Range("PedNMcS").Value = Interpolate("PED", "MaxPSuper", 10)
        wsLive.Range("PedNMcS").Offset(1, 0).Value = Interpolate("PED", "MaxPSuper", 11)
        wsLive.Range("PedNMcA").Value = Interpolate("PED", "MaxPSuper", 12)
        wsLive.Range("PedPS").Value = Interpolate("PED", "MaxPSuper", 6)
        wsLive.Range("PedPScM").Value = Interpolate("PED", "MaxPSuper", 7)
        wsLive.Range("PedPScA").Value = Interpolate("PED", "MaxPSuper", 8)
        wsLive.Range("PedNS").Value = Interpolate("PED", "MaxPSuper", 13)
        wsLive.Range("PedNScM").Value = Interpolate("PED", "MaxPSuper", 14)
        wsLive.Range("PedNScA").Value = Interpolate("PED", "MaxPSuper", 15)
        ' This single Protect closes both the brake and pedestrian groups, since neither group
        ' re-locks the sheet on its own.
        wsLive.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        lb3_1.Text = "Calculating Forces on K"
        wsFrame = xlFrame.Worksheets("TEMPE&C")
        ws = xlBook.Worksheets("K")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' On K, each load case takes three values, indices 2, 3 and 4, placed at the anchor and 10
        ' and 20 rows below it. This spacing holds for every group on this sheet.
        ws.Range("ThExp").Value = Interpolate("TEMPE&C", "TECmaxSuper", 2)
        ws.Range("ThExp").Offset(10, 0).Value = Interpolate("TEMPE&C", "TECmaxSuper", 3)
        ws.Range("ThExp").Offset(20, 0).Value = Interpolate("TEMPE&C", "TECmaxSuper", 4)
        ws.Range("ThCont").Value = Interpolate("TEMPE&C", "TECminSuper", 2)
        ws.Range("ThCont").Offset(10, 0).Value = Interpolate("TEMPE&C", "TECminSuper", 3)
        ws.Range("ThCont").Offset(20, 0).Value = Interpolate("TEMPE&C", "TECminSuper", 4)

        wsFrame = xlFrame.Worksheets("THERMAL")
        ws.Range("ThGsummer").Value = Interpolate("THERMAL", "THERsumSuper", 2)
        ws.Range("ThGsummer").Offset(10, 0).Value = Interpolate("THERMAL", "THERsumSuper", 3)
        ws.Range("ThGsummer").Offset(20, 0).Value = Interpolate("THERMAL", "THERsumSuper", 4)
        ws.Range("ThGwinterP").Value = Interpolate("THERMAL", "THERwipSuper", 2)
        ws.Range("ThGwinterP").Offset(10, 0).Value = Interpolate("THERMAL", "THERwipSuper", 3)
        ws.Range("ThGwinterP").Offset(20, 0).Value = Interpolate("THERMAL", "THERwipSuper", 4)
        ws.Range("ThGwinterN").Value = Interpolate("THERMAL", "THERwinSuper", 2)
        ws.Range("ThGwinterN").Offset(10, 0).Value = Interpolate("THERMAL", "THERwinSuper", 3)
        ws.Range("ThGwinterN").Offset(20, 0).Value = Interpolate("THERMAL", "THERwinSuper", 4)

        wsFrame = xlFrame.Worksheets("DCRP")
        ws.Range("DCRP").Value = Interpolate("DCRP", "DCrpSuper", 2)
        ws.Range("DCRP").Offset(10, 0).Value = Interpolate("DCRP", "DCrpSuper", 3)
        ws.Range("DCRP").Offset(20, 0).Value = Interpolate("DCRP", "DCrpSuper", 4)
        wsFrame = xlFrame.Worksheets("PCRP")
        ws.Range("PCRP").Value = Interpolate("PCRP", "PCrpSuper", 2)
        ws.Range("PCRP").Offset(10, 0).Value = Interpolate("PCRP", "PCrpSuper", 3)
        ws.Range("PCRP").Offset(20, 0).Value = Interpolate("PCRP", "PCrpSuper", 4)
        wsFrame = xlFrame.Worksheets("SHR")
        ws.Range("Shrinkage").Value = Interpolate("SHR", "HSSuper", 2) 'This is for shrinkage in pretension tab.
        ws.Range("Shrinkage").Offset(10, 0).Value = Interpolate("SHR", "HSSuper", 3)
        ws.Range("Shrinkage").Offset(20, 0).Value = Interpolate("SHR", "HSSuper", 4)
        wsFrame = xlFrame.Worksheets("DSHR")
        ws.Range("DShrink").Value = Interpolate("DSHR", "DSSuper", 2)
        ws.Range("DShrink").Offset(10, 0).Value = Interpolate("DSHR", "DSSuper", 3)
        ws.Range("DShrink").Offset(20, 0).Value = Interpolate("DSHR", "DSSuper", 4)
        ' The two extra DShrink values break the 10-row pattern. Index 5 shares the row of index
        ' 4, one column to the right, and index 6 sits 29 rows below the anchor in that same
        ' column.
        ws.Range("DShrink").Offset(20, 1).Value = Interpolate("DSHR", "DSSuper", 5)  'This is for DS Strength
        ws.Range("DShrink").Offset(29, 1).Value = Interpolate("DSHR", "DSSuper", 6)  'This is for the DS Safe Strength

        ' K is re-protected only here, so every temperature, creep and shrinkage write above
        ' relies on the single unprotect at the start of the K block.
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
        lb3_1.Text = "Calculating Forces on DSETT"
        wsFrame = xlFrame.Worksheets("DSETT")
        ws = xlBook.Worksheets("DSETT")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' DSETT, EQ and SOIL space their three values per case 8 rows apart, and WIND uses 5 rows.
        ' Using the wrong spacing would write into the wrong rows without raising any error.
        ws.Range("DSettP").Value = Interpolate("DSETT", "DSetPSuper", 2)
        ws.Range("DSettP").Offset(8, 0).Value = Interpolate("DSETT", "DSetPSuper", 3)
        ws.Range("DSettP").Offset(16, 0).Value = Interpolate("DSETT", "DSetPSuper", 4)
        ws.Range("DSettN").Value = Interpolate("DSETT", "DSetNSuper", 2)
        ws.Range("DSettN").Offset(8, 0).Value = Interpolate("DSETT", "DSetNSuper", 3)
        ws.Range("DSettN").Offset(16, 0).Value = Interpolate("DSETT", "DSetNSuper", 4)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
        lb3_1.Text = "Calculating Forces on EQ"
        wsFrame = xlFrame.Worksheets("EQ")
        ws = xlBook.Worksheets("EQ")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ws.Range("EQP").Value = Interpolate("EQ", "QPSuper", 2)
        ws.Range("EQP").Offset(8, 0).Value = Interpolate("EQ", "QPSuper", 3)
        ws.Range("EQP").Offset(16, 0).Value = Interpolate("EQ", "QPSuper", 4)
        ws.Range("EQN").Value = Interpolate("EQ", "QNSuper", 2)
        ws.Range("EQN").Offset(8, 0).Value = Interpolate("EQ", "QNSuper", 3)
        ws.Range("EQN").Offset(16, 0).Value = Interpolate("EQ", "QNSuper", 4)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        lb3_1.Text = "Calculating Forces on WIND"
        wsFrame = xlFrame.Worksheets("WIND")
        ws = xlBook.Worksheets("WIND")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' WindSuper and WindUpSuper each supply six values. Indices 2–4 go under WindDn or WindUp,
        ' and 5–7 under WindDnS or WindUpS.
        ws.Range("WindDn").Value = Interpolate("WIND", "WindSuper", 2)
        ws.Range("WindDn").Offset(5, 0).Value = Interpolate("WIND", "WindSuper", 3)
        ws.Range("WindDn").Offset(10, 0).Value = Interpolate("WIND", "WindSuper", 4)
        ws.Range("WindDnS").Value = Interpolate("WIND", "WindSuper", 5)
        ws.Range("WindDnS").Offset(5, 0).Value = Interpolate("WIND", "WindSuper", 6)
        ws.Range("WindDnS").Offset(10, 0).Value = Interpolate("WIND", "WindSuper", 7)
        ws.Range("WindUp").Value = Interpolate("WIND", "WindUpSuper", 2)
        ws.Range("WindUp").Offset(5, 0).Value = Interpolate("WIND", "WindUpSuper", 3)
        ws.Range("WindUp").Offset(10, 0).Value = Interpolate("WIND", "WindUpSuper", 4)
        ws.Range("WindUpS").Value = Interpolate("WIND", "WindUpSuper", 5)
        ws.Range("WindUpS").Offset(5, 0).Value = Interpolate("WIND", "WindUpSuper", 6)
        ws.Range("WindUpS").Offset(10, 0).Value = Interpolate("WIND", "WindUpSuper", 7)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
        lb3_1.Text = "Calculating Forces on SOIL"
        wsFrame = xlFrame.Worksheets("SOIL")
        ws = xlBook.Worksheets("SOIL")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ws.Range("SoilExp").Value = Interpolate("SOIL", "SOILmaxSuper", 2)
        ws.Range("SoilExp").Offset(8, 0).Value = Interpolate("SOIL", "SOILmaxSuper", 3)
        ws.Range("SoilExp").Offset(16, 0).Value = Interpolate("SOIL", "SOILmaxSuper", 4)
        ws.Range("SoilCont").Value = Interpolate("SOIL", "SOILminSuper", 2)
        ws.Range("SoilCont").Offset(8, 0).Value = Interpolate("SOIL", "SOILminSuper", 3)
        ws.Range("SoilCont").Offset(16, 0).Value = Interpolate("SOIL", "SOILminSuper", 4)
        ws.Range("SoilNoTemp").Value = Interpolate("SOIL", "SOILnotempSuper", 2)
        ws.Range("SoilNoTemp").Offset(8, 0).Value = Interpolate("SOIL", "SOILnotempSuper", 3)
        ws.Range("SoilNoTemp").Offset(16, 0).Value = Interpolate("SOIL", "SOILnotempSuper", 4)
        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' The label is left at this text when the method returns normally.
        lb3_1.Text = "Write Calculated Forces to Loads tabs"
        ' Exit Sub keeps the normal path from falling through into ErrHand, which would otherwise
        ' show an error message and end the program after a successful import.
        Exit Sub
ErrHand:
        Dim strError As String
        ' The message names this method and carries Err.Number and Err.Description, so the failing
        ' step can be traced.
        strError = "Error Number (ImportFromBFrame) " & Err.Number & " " & Err.Description
        strError = strError & vbCr & "SyreRo will now End"
        ' After the message box closes, End stops the whole application at once, so no later
        ' Protect call and no caller code runs.
        MsgBox(strError, MsgBoxStyle.Exclamation, Title:="SyreRo")
        End
    End Sub


#End Region

End Class
