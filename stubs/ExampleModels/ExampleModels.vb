' EXAMPLE DATA, NOT THE VENDOR'S MODELS. The readable source of the workbooks SyreRo opens: a
' BRIDGframe model (.xlsm), the current SyreRo model and an older one for Import, plus the files of
' the vendor-site stand-in (its licence answer and the example download). Plain values, laid out
' so that every name and Offset the program uses lands in its table; the few formulas answer the
' cells that the Design tabs' iterations write. See README.md.
Imports System.IO
Imports System.IO.Compression
Imports ClosedXML.Excel

Public Module Models
    Public Const CurrentVersion As String = "3.0.44"
    Public Const OlderVersion As String = "3.0.39"
    Public Const BRIDGframeFile As String = "BRIDGframe Example.xlsm"
    Private Const Spans As Integer = 3
    Private Const DivSuper As Integer = 10
    Private ReadOnly FreeRow As New Dictionary(Of IXLWorksheet, Integer)

    Public Function SyreRoFile(version As String) As String
        Return "SyreRo Example v" & version & ".xlsx"
    End Function

    Sub Main(args As String())
        Build(args(0))
    End Sub

    ' Writes the three workbooks into folder, and the vendor site under folder/site: "license",
    ' the answer to every licence request (refused, naming the current model version), and
    ' downloads4/SyreRo Example v<current>.zip holding the current example model.
    Public Sub Build(folder As String)
        Directory.CreateDirectory(folder)
        BuildBRIDGframe(Path.Combine(folder, BRIDGframeFile))
        BuildSyreRo(Path.Combine(folder, SyreRoFile(CurrentVersion)), CurrentVersion)
        BuildSyreRo(Path.Combine(folder, SyreRoFile(OlderVersion)), OlderVersion)
        Dim downloads = Path.Combine(folder, "site", "downloads4")
        Directory.CreateDirectory(downloads)
        ' The answer has no ExpDate line, so the startup handler never sets ExpDate from it.
        ' Valid=N is neither "Y" nor "R", so that handler leaves Get License enabled.
        File.WriteAllText(Path.Combine(folder, "site", "license"), "RegStatus=Demo" & vbLf & "Valid=N" & vbLf & "ModelVersion=" & CurrentVersion & vbLf)
        Dim zip = Path.Combine(downloads, Path.ChangeExtension(SyreRoFile(CurrentVersion), ".zip"))
        File.Delete(zip)
        Using archive = ZipFile.Open(zip, ZipArchiveMode.Create)
            archive.CreateEntryFromFile(Path.Combine(folder, SyreRoFile(CurrentVersion)), SyreRoFile(CurrentVersion))
        End Using
    End Sub

    ' Values go down the column from address (Nothing or "" leaves a cell empty, "=..." is a
    ' formula); name, when given, is defined for the workbook at address.
    Private Sub Put(sheet As IXLWorksheet, address As String, name As String, ParamArray values As Object())
        If name <> "" Then sheet.Workbook.DefinedNames.Add(name, sheet.Range(address, address))
        Dim cell = sheet.Cell(address)
        For Each value In values
            If TypeOf value Is String AndAlso CStr(value).StartsWith("=") Then
                cell.FormulaA1 = CStr(value)
            ElseIf TypeOf value Is String Then
                If CStr(value) <> "" Then cell.Value = CStr(value)
            ElseIf value IsNot Nothing Then
                cell.Value = CDbl(value)
            End If
            cell = cell.CellBelow()
        Next
    End Sub

    ' Like Put, at the next free row of column B, with the name as a label in column A.
    Private Sub Add(sheet As IXLWorksheet, name As String, ParamArray values As Object())
        Dim row = If(FreeRow.ContainsKey(sheet), FreeRow(sheet), 3)
        Put(sheet, "B" & row, name, values)
        sheet.Cell(row, 1).Value = name
        FreeRow(sheet) = row + Math.Max(values.Length, 1)
    End Sub

    ' The cell of a defined name, or a cell below it.
    Private Function NamedCell(book As XLWorkbook, name As String, Optional rowsBelow As Integer = 0) As IXLCell
        Dim defined As IXLDefinedName = Nothing
        book.DefinedNames.TryGetValue(name, defined)
        Return defined.Ranges.First().FirstCell().CellBelow(rowsBelow)
    End Function

    ' The absolute address of such a cell, for formulas.
    Private Function Ref(book As XLWorkbook, name As String, Optional rowsBelow As Integer = 0) As String
        Dim cell = NamedCell(book, name, rowsBelow)
        Return "'" & cell.Worksheet.Name & "'!" & cell.Address.ToStringFixed()
    End Function

    ' A sheet that cmdPrint can print: a title in A1, P1 columns wide and P2 rows high.
    Private Function Printable(book As XLWorkbook, name As String) As IXLWorksheet
        Dim sheet = book.AddWorksheet(name)
        sheet.Cell("A1").Value = name
        sheet.Cell("P1").Value = 6
        sheet.Cell("P2").Value = 15
        Return sheet
    End Function

    ' A BRIDGframe result table: one row per division point of each span (span, x/L, then the
    ' results), 0 at the supports and largest at mid-span, so a location between two points reads
    ' between their values.
    Private Sub Forces(sheet As IXLWorksheet, address As String, name As String, columns As Integer, scale As Double)
        Put(sheet, address, name)
        Dim origin = sheet.Cell(address).Address
        For span = 1 To Spans
            For point = 0 To DivSuper
                Dim row = origin.RowNumber + (span - 1) * (DivSuper + 1) + point
                Dim x = point / DivSuper
                sheet.Cell(row, origin.ColumnNumber).Value = span
                sheet.Cell(row, origin.ColumnNumber + 1).Value = x
                For column = 2 To columns
                    sheet.Cell(row, origin.ColumnNumber + column).Value = Math.Round(scale * (column - 1) * (1 + span / 10) * 4 * x * (1 - x), 3)
                Next
            Next
        Next
    End Sub

    Private Sub BuildBRIDGframe(file As String)
        Using book As New XLWorkbook()
            Dim define = book.AddWorksheet("DEFINE")
            Add(define, "PName", "Example Creek Bridge")
            Add(define, "PNumber", "EX-2026")
            Add(define, "PClient", "Example County")
            Add(define, "PFirm", "Example Engineering")
            Add(define, "PDesigner", "A. Designer")
            Add(define, "PDate", "2026-12-01")
            Add(define, "NmbrSpans", Spans)
            Add(define, "DivSuper", DivSuper)
            Add(define, "AnalysisTimeStamp", 46371.5)
            For span = 1 To Spans
                Add(define, "LenSpan" & span, {30, 30, 20}(span - 1))
                Add(define, "GirderCount" & span, 5)
                Add(define, "ClassCD" & span, 35)
                Add(define, "ClassC" & span, {45, 50, 50}(span - 1))
                Add(define, "CDDen" & span, 24)
                Add(define, "CGDen" & span, 24.5)
                Add(define, "Sdepth" & span, 225)
                Add(define, "YMS" & span, 28000)
                Add(define, "Span" & span & "I", 0.45)
                Add(define, "SuperW" & span, 1250)
            Next

            ' Deck type of spans 1 to 3 in D3:D5: "3" is a concrete deck on pretensioned girders.
            ' A flag of 0 makes the support integral.
            Dim ws = book.AddWorksheet("WS")
            Put(ws, "D3", "", 3, 3, 1)
            Put(ws, "G3", "AbutNonLeft", 1)
            Put(ws, "G4", "PierNonLeft", 0)
            Put(ws, "G5", "PierNonRight", 1)
            Put(ws, "G6", "AbutNonRight", 1)

            Dim dead = book.AddWorksheet("DEAD")
            Add(dead, "DeadD1", "Girders")
            Add(dead, "DeadD2", "Deck")
            Add(dead, "DeadD3", "Diaphragms")
            Dim sidl = book.AddWorksheet("SIDL")
            Add(sidl, "SIDL1", "Asphalt")
            Add(sidl, "SIDL2", "Barriers")
            Add(sidl, "SIDL3", "Sidewalk")
            Add(sidl, "SIDL4", "Utilities")
            For span = 1 To Spans
                For load = 1 To 4
                    If load < 4 Then Add(dead, "_UDL" & load & span, 10 * load + span)
                    Add(sidl, "USIDL" & load & span, 2 * load + span / 10)
                Next
            Next
            Forces(sidl, "E3", "SIDSuper", 19, 200)
            Forces(book.AddWorksheet("SIDL2"), "B3", "SID2Super", 4, 50)
            Dim constr = book.AddWorksheet("CONSTR")
            Forces(constr, "B3", "ConstrSuper1", 3, 900)
            Forces(constr, "H3", "ConstrSuper3", 3, 1100)
            Forces(book.AddWorksheet("LIVE"), "B3", "MaxLSuper", 15, 1500)
            Forces(book.AddWorksheet("LIVE2"), "B3", "MaxL2Super", 15, 1300)
            Forces(book.AddWorksheet("PED"), "B3", "MaxPSuper", 15, 120)
            Dim brake = book.AddWorksheet("BRAKE")
            Forces(brake, "B3", "BPSuper", 7, 60)
            Forces(brake, "L3", "BNSuper", 7, -60)
            Dim tempec = book.AddWorksheet("TEMPE&C")
            Forces(tempec, "B3", "TECmaxSuper", 4, 80)
            Forces(tempec, "H3", "TECminSuper", 4, -80)
            Dim thermal = book.AddWorksheet("THERMAL")
            Forces(thermal, "B3", "THERsumSuper", 4, 90)
            Forces(thermal, "H3", "THERwipSuper", 4, 70)
            Forces(thermal, "N3", "THERwinSuper", 4, -70)
            Forces(book.AddWorksheet("DCRP"), "B3", "DCrpSuper", 4, 150)
            Forces(book.AddWorksheet("PCRP"), "B3", "PCrpSuper", 4, -120)
            Forces(book.AddWorksheet("SHR"), "B3", "HSSuper", 4, -100)
            Forces(book.AddWorksheet("DSHR"), "B3", "DSSuper", 6, 110)
            Dim dsett = book.AddWorksheet("DSETT")
            Forces(dsett, "B3", "DSetPSuper", 4, 40)
            Forces(dsett, "H3", "DSetNSuper", 4, -40)
            Dim eq = book.AddWorksheet("EQ")
            Forces(eq, "B3", "QPSuper", 4, 250)
            Forces(eq, "H3", "QNSuper", 4, -250)
            Dim wind = book.AddWorksheet("WIND")
            Forces(wind, "B3", "WindSuper", 7, 75)
            Forces(wind, "K3", "WindUpSuper", 7, -45)
            Dim soil = book.AddWorksheet("SOIL")
            Forces(soil, "B3", "SOILmaxSuper", 4, 30)
            Forces(soil, "H3", "SOILminSuper", 4, -30)
            Forces(soil, "N3", "SOILnotempSuper", 4, 20)

            Dim fractions = book.AddWorksheet("FRACTIONS")
            For span = 1 To Spans
                Add(fractions, "S" & span & "F3", 0.5 + span / 100)
                Add(fractions, "S" & span & "F4", 0.6 + span / 100)
            Next
            ' Per span: the positive moment length, then the two negative ones, then a spare row.
            Dim fractions2 = book.AddWorksheet("FRACTIONS2")
            Put(fractions2, "B3", "MomentLengths", 30, 6, 6, Nothing, 30, 6, 6, Nothing, 20, 5, 5)
            ' Distribution factors: three rows per span, five columns.
            For Each table In {("ExtULS", "B18", 0.4), ("ExtFLS", "H18", 0.3), ("IntULS", "B30", 0.45), ("IntFLS", "H30", 0.35)}
                Put(fractions2, table.Item2, table.Item1)
                Dim origin = fractions2.Cell(table.Item2).Address
                For row = 0 To 3 * Spans - 1
                    For column = 0 To 4
                        fractions2.Cell(origin.RowNumber + row, origin.ColumnNumber + column).Value = Math.Round(table.Item3 + 0.02 * row + 0.005 * column, 3)
                    Next
                Next
            Next
            book.SaveAs(file)
        End Using
    End Sub

    ' The older model differs in its inputs and keeps the layout of its version: before 3.0.42 the
    ' debonded strand counts sat one column right of NmbrStrands2.
    Private Sub BuildSyreRo(file As String, version As String)
        Dim older = version <> CurrentVersion
        Using book As New XLWorkbook()
            Dim info = Printable(book, "INFO")
            Put(info, "B3", "Project", If(older, "Old Creek Bridge", "Example Creek Bridge"), "EX-2026", "Example County", "Example Engineering", "A. Designer", "2026-12-01", version)
            info.Cell("A9").Value = "SyreRo Version:"
            FreeRow(info) = 12
            Add(info, "Materials", 0.95, 0.75, 0.85, If(older, 1760, 1860), 195000, 400, 200000, 35, If(older, 45, 50), 0, 0)
            ' Without temporary prestressing Prop12 holds 0 and Prop13 the strength at transfer.
            Add(info, "Prop12", 0)
            Add(info, "Prop13", 35)
            Add(info, "Prop14", 1)
            Add(info, "_Geo1", 30.5)
            Add(info, "_Geo2", 29.5, 0.5, 0.5, 0.5)
            Add(info, "Ginfo", 5, 0.51, 0.61)
            Add(info, "GirderSpacing", 2.4)
            Add(info, "LgthtoBrg", 0.5)
            Add(info, "TSMofI", 0.45)
            Add(info, "DLforLoads", "1+0.500")
            Add(info, "AnalysisTimeStamp", 46371.5)

            Dim ws1 = book.AddWorksheet("WS1")
            Add(ws1, "Span", 1)
            Add(ws1, "SpanLength", 30)
            Add(ws1, "F2Pos", 30)
            Add(ws1, "F2NegL", 6)
            Add(ws1, "F2NegR", 6)
            Add(ws1, "Location", 0.5)
            Add(ws1, "Location3", 0.5)
            Add(ws1, "Location4", Nothing, Nothing, 1)
            Add(ws1, "LeftInt", 0, Nothing, Nothing, Nothing, 0)
            Add(ws1, "RightInt", 1, 0.8)
            Add(ws1, "CodeExc", "BC")
            Add(ws1, "Prestressed", "Yes")
            Add(ws1, "Bint", 0.7)
            Add(ws1, "Bext", 0.7)
            Add(ws1, "DistGEtoCS", 1)
            Add(ws1, "Sidewalks", If(older, 2, 1))
            Add(ws1, "CheckArea2", 300)
            Add(ws1, "CheckArea", 400)
            Add(ws1, "obEpoxy", 2)
            Add(ws1, "ExpCat", "A")
            Add(ws1, "ob5D", 1)
            Add(ws1, "StrandsL", 4, 100)
            Add(ws1, "StrandsR", 4, 100)
            Add(ws1, "cb5D1", 1)
            Add(ws1, "cb5D3", 1)
            Add(ws1, "Stage1", "")
            Add(ws1, "DesignFor", 1)
            Add(ws1, "_cbI1", "")
            Add(ws1, "GirderLorR2", "L")
            Add(ws1, "GirderLorR", "L")
            Add(ws1, "DeckInfo", 0, 0, 0, 0)
            ' Design location bounds: Stage 2 in the first column, Stage 4 in the second.
            Put(ws1, "D3", "LStage2", 0, 0.5)
            Put(ws1, "E3", "", 0.7, 1)
            Put(ws1, "G3", "Factors")

            Dim sections = book.AddWorksheet("Sections")
            Put(sections, "A3", "", "I-1400", "I-1600", "I-1900")
            Put(sections, "B3", "", 100, 100, 120)
            Put(sections, "C3", "", 15, 15, 18)
            Put(sections, "D3", "", 20, 20, 20)
            Put(sections, "E3", "", 60, 60, 70)
            Put(sections, "F3", "", 20, 20, 22)
            Put(sections, "G3", "", 140, 160, 190)
            Put(sections, "H3", "", 5800, 6400, 7600)
            Put(sections, "I3", "", 14500000, 20500000, 33000000)
            Put(sections, "J3", "", -72, -82, -97)

            Dim sect1 = Printable(book, "SECT1")
            Add(sect1, "", If(older, "Interior", "Exterior"))
            Add(sect1, "Girder", 100, 15, 60, 20, 20, If(older, 160, 140), 5800, 14500000, -72)
            Add(sect1, "NakedGirder", If(older, "I-1600", "I-1400"))
            Add(sect1, "DeckH", 5)
            Add(sect1, "DECKbe", 240)
            Add(sect1, "DeckT", 225)
            Add(sect1, "DCdensity", 24)
            Add(sect1, "GCdensity", 24.5)
            Dim sect2 = Printable(book, "SECT2")
            Add(sect2, "GirderEnd", 100, 15, 60, 20, 30, Nothing, 7000, 16000000, -70)
            Add(sect2, "tbSE9", 0)

            Dim strMid = Printable(book, "STR MID")
            Add(strMid, "Strand", 12.7, 98.7, 100)
            Add(strMid, "", 0.75)
            Add(strMid, "JackingForce", 0.7)
            Add(strMid, "NmbrStrands", If(older, 12, 10), 6, 0, 4, 0, 0)
            Add(strMid, "DistStrands", 6, 11, 0, 100, 0, 0)
            Add(strMid, "RH", 70)
            Add(strMid, "SpStrands", 5, 0, 0)
            Add(strMid, "Assume1", 120)
            Add(strMid, "Assume2", 260)
            Dim strEnds = Printable(book, "STR ENDS")
            Put(strEnds, "B3", "NmbrStrands2")
            Put(strEnds, If(older, "C3", "B3"), "", If(older, 4, 2), 0, 0)
            FreeRow(strEnds) = 7
            Add(strEnds, "DistStrands2", 110, 0, 0)
            Add(strEnds, "SpStrands2", 5, 0, 0)
            Add(strEnds, "AssumeENDS", 0)
            Dim strGr1 = Printable(book, "STR GR1")
            Add(strGr1, "DistHDP", 12, 0, 0)
            Add(strGr1, "AssumeGR1", 0)
            Add(Printable(book, "STR GR2"), "AssumeGR2", 0)
            Add(Printable(book, "STR GR3"), "AssumeGR3", 0)
            Dim bonded = Printable(book, "STR BONDED")
            Add(bonded, "tb2D11", 2)
            Add(bonded, "FullyBonded", 1.5)
            Add(bonded, "AssumeBONDED", 0)
            Dim bonded2 = Printable(book, "STR BONDED2")
            Add(bonded2, "tb2D12", 0)
            Add(bonded2, "STRBONDED", 0)
            Dim bonded3 = Printable(book, "STR BONDED3")
            Add(bonded3, "tb2D13", 0)
            Add(bonded3, "STRBONDED3", 0)
            Add(Printable(book, "STR SECT 1-2"), "AssumeVOID", 0)
            Add(Printable(book, "STR SUPPORT"), "AssumeSUPPORT", 0)
            Add(Printable(book, "HOLD DOWN"), "HDForce", 200)
            Add(Printable(book, "ANCH ZONE"), "Stirrup", 2)
            Dim ulsP = Printable(book, "ULS P")
            Add(ulsP, "tb3D1", 1000)
            Add(ulsP, "tb3D2", 5)
            Add(ulsP, "tb3D3", 0.0035)
            Add(ulsP, "AssumeULS", 0)
            ' The transfer-stage sheets, used with temporary prestressing.
            Dim ends2 = Printable(book, "STR ENDS (2)")
            Add(ends2, "", 0.75)
            Add(ends2, "JackingForce2", 0.7)
            Add(ends2, "NmbrStrands3", 4)
            Add(ends2, "DistStrands3", 120)
            Add(ends2, "AssumeENDS2", 0)
            Add(Printable(book, "STR GR1 (2)"), "AssumeGR12", 0)
            Add(Printable(book, "STR GR2 (2)"), "AssumeGR22", 0)
            Add(Printable(book, "STR GR3 (2)"), "AssumeGR32", 0)
            Add(Printable(book, "STR BONDED (2)"), "AssumeBONDED2", 0)
            Add(Printable(book, "STR BONDED2 (2)"), "STRBONDED2", 0)
            Add(Printable(book, "STR BONDED3 (2)"), "STRBONDED_3", 0)
            Add(Printable(book, "STR SECT 1-2 (2)"), "AssumeVOID2", 0)
            Add(Printable(book, "STR SUPPORT (2)"), "AssumeSUPPORT2", 0)
            Dim vibr = Printable(book, "VIBR")
            Add(vibr, "tb3D7", 0.5)
            Add(vibr, "tb3D8", 1)
            Dim strxP = Printable(book, "STRX P")
            Add(strxP, "tb4D3a", 20)
            Add(strxP, "tb4D3b", 500)
            Add(strxP, "tb5D4", 100)
            Add(strxP, "Assume1X", 120)
            Add(strxP, "Assume2X", 260)
            Dim ulsxP = Printable(book, "ULSX P")
            Add(ulsxP, "tb4D2", 10)
            Add(ulsxP, "AssumeULS1", 0)
            Dim strxN = Printable(book, "STRX ULSX N")
            Add(strxN, "tb4D5", 5)
            Add(strxN, "tb4D6", 1000)
            Add(strxN, "tb4D7", 15)
            Add(strxN, "tb4D8", 15)
            Add(strxN, "barsp", 200)
            Add(strxN, "topBars", 100)
            Add(strxN, "bottBars", 100)
            Add(strxN, "Assume1XN", 120)
            Add(strxN, "Assume2XN", 260)
            Dim shear1 = Printable(book, "SHEAR1 X")
            For Each entry In {("tb5D1", 10), ("tb5D2", 20), ("tb5D5", 1), ("tb5D6", 0), ("tb5D7", 0), ("tb5D8", 0)}
                Add(shear1, entry.Item1, entry.Item2)
            Next
            Dim shear2 = Printable(book, "SHEAR2")
            Add(shear2, "DevShear", 100)
            Add(shear2, "tb6D1", 600)
            Add(shear2, "tb6D2", 0.3)
            Add(shear2, "tb6D3", 20)
            Add(shear2, "tb6D4", 8)
            Add(shear2, "cb6D1", 1)
            Add(shear2, "cb6D2", 0.5)
            Printable(book, "DWG DATA")
            Printable(book, "DISPL")

            ' Load sheets: factors and the forces brought from BRIDGframe.
            Dim constr = book.AddWorksheet("CONSTR")
            Put(constr, "B5", "MaxMoment", 0, Nothing, 0, 0)
            Put(constr, "C5", "", Nothing, Nothing, 0, 0)
            Put(constr, "D5", "", 1.2, 1.2, 1.2)
            Put(constr, "B12", "UseLLF", 1.5)
            Dim deadSidl = book.AddWorksheet("DEAD-SIDL")
            Put(deadSidl, "B5", "DSmom", Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, 0)
            Put(deadSidl, "C5", "DSshear", Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, 0)
            Put(deadSidl, "D5", "DSaxial", Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, 0)
            Put(deadSidl, "E5", "", 1.2, 1.2, 1.2, Nothing, Nothing, 1.5, 1.5, 1.5, 1.5, 1.25)
            Put(deadSidl, "D22", "", 0.9, 0.9, 0.9, Nothing, Nothing, 0.65, 0.65, 0.65, 0.65, 0.8)
            Put(deadSidl, "H5", "LperMeter")
            Dim live = book.AddWorksheet("LIVE")
            Put(live, "B3", "LiveLFactors", 1)
            Put(live, "F3", "", 1.7, 1.6, 1.4)
            FreeRow(live) = 8
            For Each name In {"MaxMtruck", "MaxMtruck2", "MaxMtruck3", "LLnegM", "PedPM", "PedNM"}
                Add(live, name, 0, 0, 0, 0)
            Next
            For Each name In {"BPos", "BNeg", "ShearULS", "LLnegS", "ShearFLS", "LLnegS2", "BrakPS", "BrakNS", "PedPS", "PedNS"}
                Add(live, name, 0, 0, 0)
            Next
            ' The pedestrian case's corresponding shears and axials lie in the rows below its force.
            For Each name In {("PedPMcS", "PedPM", 1), ("PedPMcA", "PedPM", 3), ("PedNMcS", "PedNM", 1), ("PedNMcA", "PedNM", 3),
                              ("PedPScM", "PedPS", 1), ("PedPScA", "PedPS", 2), ("PedNScM", "PedNS", 1), ("PedNScA", "PedNS", 2)}
                book.DefinedNames.Add(name.Item1, NamedCell(book, name.Item2, name.Item3).AsRange())
            Next
            ' K, WIND, DSETT, EQ and SOIL: three girders' results, 10, 5 or 8 rows apart.
            Dim k = book.AddWorksheet("K")
            Put(k, "B3", "KLFactors", 1)
            Put(k, "F3", "", 1.25, 1.15, 1.05)
            Dim column = 3
            For Each name In {"ThExp", "ThCont", "ThGsummer", "ThGwinterP", "ThGwinterN", "DCRP", "PCRP", "Shrinkage", "DShrink"}
                Dim top = k.Cell(8, column)
                Put(k, top.Address.ToStringRelative(), name, 0)
                top.CellBelow(10).Value = 0
                top.CellBelow(20).Value = 0
                column += 1
            Next
            Put(k, "L28", "", 0)
            Put(k, "L37", "", 0)
            For Each loadSheet In {("WIND", "WLFactors", {"WindDn", "WindDnS", "WindUp", "WindUpS"}, 5),
                                   ("DSETT", "DSLFactor", {"DSettP", "DSettN"}, 8),
                                   ("EQ", "EQLFactor", {"EQP", "EQN"}, 8),
                                   ("SOIL", "SLFactors", {"SoilExp", "SoilCont", "SoilNoTemp"}, 8)}
                Dim sheet = book.AddWorksheet(loadSheet.Item1)
                Put(sheet, "B3", loadSheet.Item2, 1.4, 1.2, Nothing, 0.8)
                For i = 0 To loadSheet.Item3.Length - 1
                    Put(sheet, sheet.Cell(8, 3 + i).Address.ToStringRelative(), loadSheet.Item3(i))
                    For girder = 0 To 2
                        sheet.Cell(8 + girder * loadSheet.Item4, 3 + i).Value = 0
                    Next
                Next
            Next

            ' WS: load switches, the debonding checks of Design 2 and the sheet visibility table.
            Dim ws = book.AddWorksheet("WS")
            Put(ws, "B3", "UsingMaxMin", 1, 1)
            Put(ws, "C3", "", 0, 0)
            FreeRow(ws) = 6
            Add(ws, "IncludeWing", 0)
            Add(ws, "IncludeSoil", "")
            Add(ws, "IncludeCrp", "")
            Add(ws, "IncludeDShr", "")
            Add(ws, "Ecd", 28000)
            Add(ws, "SuperW1", 1200)
            ' Debonded strands per layer against half that layer's straight strands.
            For layer = 0 To 2
                ws.Cell(36, 12 + 2 * layer).FormulaA1 = "=" & Ref(book, "NmbrStrands2", layer)
                ws.Cell(37, 11 + 2 * layer).FormulaA1 = "=INT(" & Ref(book, "NmbrStrands", layer) & "/2)"
            Next
            Put(ws, "M28", "", 1, 2)
            Put(ws, "Q27", "", 0.5)
            Put(ws, "Q31", "", 1)
            Put(ws, "R35", "", 4, Nothing, 0)
            ws.Cell("S39").Value = 0.2
            Dim shown = {"SECT1", "SECT2", "STR MID", "STR ENDS", "STR GR1", "STR GR2", "STR GR3", "ULS P", "HOLD DOWN",
                         "STR BONDED", "STR BONDED2", "STR BONDED3", "STR SECT 1-2", "STR SUPPORT", "VIBR", "STRX P", "ULSX P", "STRX ULSX N", "SHEAR1 X",
                         "SHEAR2", "ANCH ZONE", "DWG DATA", "DISPL", "STR ENDS (2)", "STR GR1 (2)", "STR GR2 (2)", "STR GR3 (2)", "STR BONDED (2)", "STR BONDED2 (2)",
                         "STR BONDED3 (2)", "STR SECT 1-2 (2)", "STR SUPPORT (2)", "CONSTR", "DEAD-SIDL", "LIVE", "K", "WIND", "DSETT", "EQ"}
            Put(ws, "A42", "Visibility")
            For i = 0 To shown.Length - 1
                ' Nine names from column C in row 41, then rows 45, 49 and 53 from column A; each
                ' flag sits below its name. The transfer-stage sheets show only with temporary
                ' prestressing, which leaves a strength in Prop12.
                Dim cell = If(i < 9, ws.Cell(41, 3 + i), ws.Cell(45 + 4 * ((i - 9) \ 10), 1 + (i - 9) Mod 10))
                cell.Value = shown(i)
                If shown(i).EndsWith("(2)") Then
                    cell.CellBelow().FormulaA1 = "=IF(" & Ref(book, "Prop12") & ">0,1,0)"
                Else
                    cell.CellBelow().Value = 1
                End If
            Next

            ' Results the Design tabs iterate on. Each "Check" is what the sheet calculates from the
            ' value assumed on its own sheet; the error flags are 0 once the design holds.
            Converging(book, ws1, "Check1", "Assume1", 180)
            Converging(book, ws1, "Check2", "Assume2", 300)
            Add(ws1, "Error", "=IF(" & Ref(book, "JackingForce") & "<0.72,1,0)")
            Add(ws1, "ErrorB", 0)
            For Each sheet In {("ENDS", "AssumeENDS"), ("GR1", "AssumeGR1"), ("GR2", "AssumeGR2"), ("GR3", "AssumeGR3"), ("BONDED", "AssumeBONDED"),
                               ("2BONDED", "STRBONDED"), ("3BONDED", "STRBONDED3"), ("SUPPORT", "AssumeSUPPORT"), ("VOID", "AssumeVOID"),
                               ("ENDS2", "AssumeENDS2"), ("GR12", "AssumeGR12"), ("GR22", "AssumeGR22"), ("GR32", "AssumeGR32"), ("BONDED2", "AssumeBONDED2"),
                               ("2BONDED2", "STRBONDED2"), ("3BONDED2", "STRBONDED_3"), ("VOID2", "AssumeVOID2"), ("SUPPORT2", "AssumeSUPPORT2")}
                Converging(book, ws1, "Check" & sheet.Item1, sheet.Item2, 100)
                ' The transfer stage errs below 72 % jacking force, as Design 2's check does.
                Add(ws1, "Err" & sheet.Item1, If(sheet.Item1 = "ENDS2", "=IF(" & Ref(book, "JackingForce2") & "<0.72,1,0)", CObj(0)))
                Add(ws1, "Err" & sheet.Item1 & "B", 0)
            Next
            Add(ws1, "CheckULS", "=1700+0.05*(" & Ref(book, "AssumeULS") & "-1700)")
            Add(ws1, "ErrULS", 0)
            Add(ws1, "ErrVIBR", 0)
            Add(ws1, "ErrHOLDDOWN", 0)
            Converging(book, ws1, "Check1X", "Assume1X", 180)
            Converging(book, ws1, "Check2X", "Assume2X", 300)
            Add(ws1, "ErrorX", 0)
            Add(ws1, "CheckULS1", "=1650+0.05*(" & Ref(book, "AssumeULS1") & "-1650)")
            ' The flag three rows above ErrULS1 stops the area search at its maximum.
            Add(ws1, "", "=IF(" & Ref(book, "CheckArea2") & ">5000,1,0)", Nothing, Nothing)
            Add(ws1, "ErrULS1", "=IF(" & Ref(book, "CheckArea2") & "<300,1,0)")
            Add(ws1, "ErrorX2", 0)
            Add(ws1, "ErrorX3", 0)
            Add(ws1, "ErrorXB", "=IF(" & Ref(book, "CheckArea2") & "<300,1,0)")
            Converging(book, ws1, "Check1XN", "Assume1XN", 180)
            Converging(book, ws1, "Check2XN", "Assume2XN", 300)
            Add(ws1, "ErrorXN", 0)
            Add(ws1, "ErrorXNB", 0)
            ' The flag two rows above ErrArea stops the area search at its maximum.
            Add(ws1, "", "=IF(" & Ref(book, "CheckArea") & ">20000,1,0)", Nothing)
            Add(ws1, "ErrArea", "=IF(" & Ref(book, "CheckArea") & "<400,1,0)")
            Add(ws1, "ErrSLS", 0)
            Add(ws1, "ErrFLS", 0)
            Add(ws1, "Error1X", 0)
            Add(ws1, "Error2", "=IF(" & Ref(book, "tb6D1") & "<500,1,0)")
            book.SaveAs(file)
        End Using
    End Sub

    ' A check that settles on fixedPoint as its assumed value is written back to it.
    Private Sub Converging(book As XLWorkbook, ws1 As IXLWorksheet, check As String, assume As String, fixedPoint As Double)
        Add(ws1, check, "=0.1*" & Ref(book, assume) & "+" & (0.9 * fixedPoint))
    End Sub
End Module
