' Copies calculated results from named cells in an Excel workbook into the text boxes of the
' settings forms, showing each number with one decimal place. FillLoads visits the sheets CONSTR,
' DEAD-SIDL, LIVE, K, Soil, Wind, DSETT, EQ and then K again. Before it reads a sheet's named
' ranges, it points the shared field ws at that sheet, so xlBook must already hold an open
' workbook with those sheets and names. Each value is found by offsetting rows and columns from a
' named anchor cell, so the layout of each sheet decides which cell reaches which text box. The
' method only reads the workbook and never writes to it.
Option Strict On
Imports Excel = Microsoft.Office.Interop.Excel
Partial Class MainForm
    Inherits Form

#Region "Fill forms code for settings forms"
    ''' <summary>
    ''' Every read uses Format with "####0.0", which rounds to one decimal and adds no thousands
    ''' separator, so 1234.56 shows as "1234.6" and 0.04 as "0.0". A missing sheet name or named
    ''' range makes the interop call fail and ends the fill partway through, leaving the text boxes
    ''' after that point unchanged.
    ''' </summary>
    Private Sub FillLoads()
        'Fill Load form fields
        ws = CType(xlBook.Worksheets("CONSTR"), Excel.Worksheet)
        'Haulage load
        tb2L61.Text = Format(ws.Range("MaxMoment").Offset(2, 0).Value, "####0.0")
        ' Offset(row, column) counts from the MaxMoment anchor, so Offset(2, 1) is two rows down
        ' and one column right. Haulage values sit two rows below the anchor and trolley values
        ' three rows below, each spread over two adjacent columns.
        tb2L62.Text = Format(ws.Range("MaxMoment").Offset(2, 1).Value, "####0.0")
        'Trolley load
        tb2L71.Text = Format(ws.Range("MaxMoment").Offset(3, 0).Value, "####0.0")
        tb2L72.Text = Format(ws.Range("MaxMoment").Offset(3, 1).Value, "####0.0")

        'Dead loads
        ws = CType(xlBook.Worksheets("DEAD-SIDL"), Excel.Worksheet)
        ' Each dead-load row holds three values, read from rows 5 to 9 below the DSmom, DSshear
        ' and DSaxial anchors. The same row offset is used across all three anchors, so the three
        ' columns must stay aligned row by row on DEAD-SIDL.
        tb2L91.Text = Format(ws.Range("DSmom").Offset(5, 0).Value, "####0.0")
        tb2L92.Text = Format(ws.Range("DSshear").Offset(5, 0).Value, "####0.0")
        tb2L93.Text = Format(ws.Range("DSaxial").Offset(5, 0).Value, "####0.0")
        tb2L101.Text = Format(ws.Range("DSmom").Offset(6, 0).Value, "####0.0")
        tb2L102.Text = Format(ws.Range("DSshear").Offset(6, 0).Value, "####0.0")
        tb2L103.Text = Format(ws.Range("DSaxial").Offset(6, 0).Value, "####0.0")
        tb2L111.Text = Format(ws.Range("DSmom").Offset(7, 0).Value, "####0.0")
        tb2L112.Text = Format(ws.Range("DSshear").Offset(7, 0).Value, "####0.0")
        tb2L113.Text = Format(ws.Range("DSaxial").Offset(7, 0).Value, "####0.0")
        tb2L121.Text = Format(ws.Range("DSmom").Offset(8, 0).Value, "####0.0")
        tb2L122.Text = Format(ws.Range("DSshear").Offset(8, 0).Value, "####0.0")
        tb2L123.Text = Format(ws.Range("DSaxial").Offset(8, 0).Value, "####0.0")
        tb2L131.Text = Format(ws.Range("DSmom").Offset(9, 0).Value, "####0.0")
        tb2L132.Text = Format(ws.Range("DSshear").Offset(9, 0).Value, "####0.0")
        tb2L133.Text = Format(ws.Range("DSaxial").Offset(9, 0).Value, "####0.0")

        'Live load form fields
        ws = CType(xlBook.Worksheets("LIVE"), Excel.Worksheet)
        'Bending moment
        tb3L11.Text = Format(ws.Range("MaxMtruck").Value, "####0.0")
        ' Most live-load blocks take four consecutive cells, from the anchor down to Offset(3, 0).
        ' The anchor cell itself is the first value, so there is no header row to skip here,
        ' unlike the dead loads.
        tb3L12.Text = Format(ws.Range("MaxMtruck").Offset(1, 0).Value, "####0.0")
        tb3L13.Text = Format(ws.Range("MaxMtruck").Offset(2, 0).Value, "####0.0")
        tb3L14.Text = Format(ws.Range("MaxMtruck").Offset(3, 0).Value, "####0.0")
        tb3L21.Text = Format(ws.Range("MaxMtruck2").Value, "####0.0")
        tb3L22.Text = Format(ws.Range("MaxMtruck2").Offset(1, 0).Value, "####0.0")
        tb3L23.Text = Format(ws.Range("MaxMtruck2").Offset(2, 0).Value, "####0.0")
        tb3L24.Text = Format(ws.Range("MaxMtruck2").Offset(3, 0).Value, "####0.0")
        ' The BPos, BNeg and shear blocks take only three consecutive cells, from offset 0 to 2.
        ' Adding a fourth text box would need another Offset(3, 0) read.
        tb3L31.Text = Format(ws.Range("BPos").Value, "####0.0")
        tb3L32.Text = Format(ws.Range("BPos").Offset(1, 0).Value, "####0.0")
        tb3L33.Text = Format(ws.Range("BPos").Offset(2, 0).Value, "####0.0")
        tb3L41.Text = Format(ws.Range("PedPM").Value, "####0.0")
        tb3L42.Text = Format(ws.Range("PedPM").Offset(1, 0).Value, "####0.0")
        tb3L43.Text = Format(ws.Range("PedPM").Offset(2, 0).Value, "####0.0")
        tb3L44.Text = Format(ws.Range("PedPM").Offset(3, 0).Value, "####0.0")
        tb3L51.Text = Format(ws.Range("LLnegM").Value, "####0.0")
        tb3L52.Text = Format(ws.Range("LLnegM").Offset(1, 0).Value, "####0.0")
        tb3L53.Text = Format(ws.Range("LLnegM").Offset(2, 0).Value, "####0.0")
        tb3L54.Text = Format(ws.Range("LLnegM").Offset(3, 0).Value, "####0.0")
        tb3L61.Text = Format(ws.Range("MaxMtruck3").Value, "####0.0")
        tb3L62.Text = Format(ws.Range("MaxMtruck3").Offset(1, 0).Value, "####0.0")
        tb3L63.Text = Format(ws.Range("MaxMtruck3").Offset(2, 0).Value, "####0.0")
        tb3L64.Text = Format(ws.Range("MaxMtruck3").Offset(3, 0).Value, "####0.0")
        tb3L71.Text = Format(ws.Range("BNeg").Value, "####0.0")
        tb3L72.Text = Format(ws.Range("BNeg").Offset(1, 0).Value, "####0.0")
        tb3L73.Text = Format(ws.Range("BNeg").Offset(2, 0).Value, "####0.0")
        tb3L81.Text = Format(ws.Range("PedNM").Value, "####0.0")
        tb3L82.Text = Format(ws.Range("PedNM").Offset(1, 0).Value, "####0.0")
        tb3L83.Text = Format(ws.Range("PedNM").Offset(2, 0).Value, "####0.0")
        tb3L84.Text = Format(ws.Range("PedNM").Offset(3, 0).Value, "####0.0")
        'Shear force
        tb3L91.Text = Format(ws.Range("ShearULS").Value, "####0.0")
        tb3L92.Text = Format(ws.Range("ShearULS").Offset(1, 0).Value, "####0.0")
        tb3L93.Text = Format(ws.Range("ShearULS").Offset(2, 0).Value, "####0.0")
        ' The shear rows pair two anchors in one form row. The first three boxes come from one
        ' named range and the next three from another, for example ShearULS and LLnegS.
        tb3L94.Text = Format(ws.Range("LLnegS").Value, "####0.0")
        tb3L95.Text = Format(ws.Range("LLnegS").Offset(1, 0).Value, "####0.0")
        tb3L96.Text = Format(ws.Range("LLnegS").Offset(2, 0).Value, "####0.0")
        tb3L101.Text = Format(ws.Range("ShearFLS").Value, "####0.0")
        tb3L102.Text = Format(ws.Range("ShearFLS").Offset(1, 0).Value, "####0.0")
        tb3L103.Text = Format(ws.Range("ShearFLS").Offset(2, 0).Value, "####0.0")
        tb3L104.Text = Format(ws.Range("LLnegS2").Value, "####0.0")
        tb3L105.Text = Format(ws.Range("LLnegS2").Offset(1, 0).Value, "####0.0")
        tb3L106.Text = Format(ws.Range("LLnegS2").Offset(2, 0).Value, "####0.0")
        tb3L111.Text = Format(ws.Range("BrakPS").Value, "####0.0")
        tb3L112.Text = Format(ws.Range("BrakPS").Offset(1, 0).Value, "####0.0")
        tb3L113.Text = Format(ws.Range("BrakPS").Offset(2, 0).Value, "####0.0")
        tb3L114.Text = Format(ws.Range("BrakNS").Value, "####0.0")
        tb3L115.Text = Format(ws.Range("BrakNS").Offset(1, 0).Value, "####0.0")
        tb3L116.Text = Format(ws.Range("BrakNS").Offset(2, 0).Value, "####0.0")
        tb3L121.Text = Format(ws.Range("PedPS").Value, "####0.0")
        tb3L122.Text = Format(ws.Range("PedPS").Offset(1, 0).Value, "####0.0")
        tb3L123.Text = Format(ws.Range("PedPS").Offset(2, 0).Value, "####0.0")
        tb3L124.Text = Format(ws.Range("PedNS").Value, "####0.0")
        tb3L125.Text = Format(ws.Range("PedNS").Offset(1, 0).Value, "####0.0")
        tb3L126.Text = Format(ws.Range("PedNS").Offset(2, 0).Value, "####0.0")

        ' The K sheet has to be selected here because ws still points at LIVE. The named ranges
        ' below are read through ws.Range, so each name must resolve on the sheet that ws
        ' currently points to.
        ws = CType(xlBook.Worksheets("K"), Excel.Worksheet)
        'Temperature form
        tb4L11.Text = Format(ws.Range("ThExp").Value, "####0.0")
        ' Temperature and long-term values repeat every 10 rows on K. Offsets 0, 10 and 20 give
        ' the three boxes of each row, so inserting rows between those blocks on the sheet would
        ' shift every read.
        tb4L12.Text = Format(ws.Range("ThExp").Offset(10, 0).Value, "####0.0")
        tb4L13.Text = Format(ws.Range("ThExp").Offset(20, 0).Value, "####0.0")
        tb4L21.Text = Format(ws.Range("ThCont").Value, "####0.0")
        tb4L22.Text = Format(ws.Range("ThCont").Offset(10, 0).Value, "####0.0")
        tb4L23.Text = Format(ws.Range("ThCont").Offset(20, 0).Value, "####0.0")
        tb4L31.Text = Format(ws.Range("ThGsummer").Value, "####0.0")
        tb4L32.Text = Format(ws.Range("ThGsummer").Offset(10, 0).Value, "####0.0")
        tb4L33.Text = Format(ws.Range("ThGsummer").Offset(20, 0).Value, "####0.0")
        tb4L41.Text = Format(ws.Range("ThGwinterP").Value, "####0.0")
        tb4L42.Text = Format(ws.Range("ThGwinterP").Offset(10, 0).Value, "####0.0")
        tb4L43.Text = Format(ws.Range("ThGwinterP").Offset(20, 0).Value, "####0.0")
        tb4L51.Text = Format(ws.Range("ThGwinterN").Value, "####0.0")
        tb4L52.Text = Format(ws.Range("ThGwinterN").Offset(10, 0).Value, "####0.0")
        tb4L53.Text = Format(ws.Range("ThGwinterN").Offset(20, 0).Value, "####0.0")
        tb4L61.Text = Format(ws.Range("DCRP").Value, "####0.0")
        tb4L62.Text = Format(ws.Range("DCRP").Offset(10, 0).Value, "####0.0")
        tb4L63.Text = Format(ws.Range("DCRP").Offset(20, 0).Value, "####0.0")
        tb4L71.Text = Format(ws.Range("PCRP").Value, "####0.0")
        tb4L72.Text = Format(ws.Range("PCRP").Offset(10, 0).Value, "####0.0")
        tb4L73.Text = Format(ws.Range("PCRP").Offset(20, 0).Value, "####0.0")
        tb4L81.Text = Format(ws.Range("Shrinkage").Value, "####0.0")
        tb4L82.Text = Format(ws.Range("Shrinkage").Offset(10, 0).Value, "####0.0")
        tb4L83.Text = Format(ws.Range("Shrinkage").Offset(20, 0).Value, "####0.0")

        ws = CType(xlBook.Worksheets("Soil"), Excel.Worksheet)
        tb4L91.Text = Format(ws.Range("SoilExp").Value, "####0.0")
        ' On Soil the stride is 8 rows (offsets 0, 8 and 16), which differs from the 10-row stride
        ' on K. The same 8-row spacing is also assumed on DSETT and EQ.
        tb4L92.Text = Format(ws.Range("SoilExp").Offset(8, 0).Value, "####0.0")
        tb4L93.Text = Format(ws.Range("SoilExp").Offset(16, 0).Value, "####0.0")
        tb4L101.Text = Format(ws.Range("SoilCont").Value, "####0.0")
        tb4L102.Text = Format(ws.Range("SoilCont").Offset(8, 0).Value, "####0.0")
        tb4L103.Text = Format(ws.Range("SoilCont").Offset(16, 0).Value, "####0.0")
        tb4L111.Text = Format(ws.Range("SoilNoTemp").Value, "####0.0")
        tb4L112.Text = Format(ws.Range("SoilNoTemp").Offset(8, 0).Value, "####0.0")
        tb4L113.Text = Format(ws.Range("SoilNoTemp").Offset(16, 0).Value, "####0.0")
        ws = CType(xlBook.Worksheets("Wind"), Excel.Worksheet)
        tb4L121.Text = Format(ws.Range("WindDn").Value, "####0.0")
        ' On Wind the stride is 5 rows (offsets 0, 5 and 10). The down and up rows each combine
        ' two anchors, for example WindDn and WindDnS, into six boxes.
        tb4L122.Text = Format(ws.Range("WindDn").Offset(5, 0).Value, "####0.0")
        tb4L123.Text = Format(ws.Range("WindDn").Offset(10, 0).Value, "####0.0")
        tb4L124.Text = Format(ws.Range("WindDnS").Value, "####0.0")
        tb4L125.Text = Format(ws.Range("WindDnS").Offset(5, 0).Value, "####0.0")
        tb4L126.Text = Format(ws.Range("WindDnS").Offset(10, 0).Value, "####0.0")
        tb4L131.Text = Format(ws.Range("WindUp").Value, "####0.0")
        tb4L132.Text = Format(ws.Range("WindUp").Offset(5, 0).Value, "####0.0")
        tb4L133.Text = Format(ws.Range("WindUp").Offset(10, 0).Value, "####0.0")
        tb4L134.Text = Format(ws.Range("WindUpS").Value, "####0.0")
        tb4L135.Text = Format(ws.Range("WindUpS").Offset(5, 0).Value, "####0.0")
        tb4L136.Text = Format(ws.Range("WindUpS").Offset(10, 0).Value, "####0.0")
        ' DSETT reuses the 8-row stride. The positive and negative anchors each fill one row of
        ' three boxes.
        ws = CType(xlBook.Worksheets("DSETT"), Excel.Worksheet)
        tb4L141.Text = Format(ws.Range("DSettP").Value, "####0.0")
        tb4L142.Text = Format(ws.Range("DSettP").Offset(8, 0).Value, "####0.0")
        tb4L143.Text = Format(ws.Range("DSettP").Offset(16, 0).Value, "####0.0")
        tb4L151.Text = Format(ws.Range("DSettN").Value, "####0.0")
        tb4L152.Text = Format(ws.Range("DSettN").Offset(8, 0).Value, "####0.0")
        tb4L153.Text = Format(ws.Range("DSettN").Offset(16, 0).Value, "####0.0")

        ' These values go to the tb5 boxes rather than tb4, even though they come between tb4
        ' reads. That makes the order of the sheet visits independent of the form the values
        ' belong to.
        ws = CType(xlBook.Worksheets("EQ"), Excel.Worksheet)
        tb5L31.Text = Format(ws.Range("EQP").Value, "####0.0")
        tb5L32.Text = Format(ws.Range("EQP").Offset(8, 0).Value, "####0.0")
        tb5L33.Text = Format(ws.Range("EQP").Offset(16, 0).Value, "####0.0")
        tb5L41.Text = Format(ws.Range("EQN").Value, "####0.0")
        tb5L42.Text = Format(ws.Range("EQN").Offset(8, 0).Value, "####0.0")
        tb5L43.Text = Format(ws.Range("EQN").Offset(16, 0).Value, "####0.0")

        ' The method switches back to K because ws was left on EQ. Reading DShrink while ws still
        ' pointed at EQ would resolve the name against the wrong sheet.
        ws = CType(xlBook.Worksheets("K"), Excel.Worksheet)
        tb4L161.Text = Format(ws.Range("DShrink").Value, "####0.0")
        tb4L162.Text = Format(ws.Range("DShrink").Offset(10, 0).Value, "####0.0")
        tb4L163.Text = Format(ws.Range("DShrink").Offset(20, 0).Value, "####0.0")
        ' Only the last two DShrink reads move one column to the right. Offset(20, 1) sits beside
        ' the offset 20 value above it, and Offset(29, 1) is nine rows further down in that same
        ' column, which breaks the 10-row pattern used elsewhere on K.
        tb4L164.Text = Format(ws.Range("DShrink").Offset(20, 1).Value, "####0.0")
        tb4L165.Text = Format(ws.Range("DShrink").Offset(29, 1).Value, "####0.0")
    End Sub
#End Region
End Class
