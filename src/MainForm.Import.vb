' Copies input values from another workbook with the same layout into the model workbook that is
' already open. A click on the import button checks that a model is loaded and a model version is
' known, then opens the chosen .xlsx file through COM and reads the source's version text. That
' text becomes a number that decides which cells are copied and, for some cells, where they are
' read from. For each target sheet in xlBook, the code unprotects it, copies named ranges and rows
' offset from them out of the same-named sheet in xlImport, and then protects it again. Finally it
' closes the source without saving, calls LoadData and then LoadPretensionData, and re-enables the
' form.
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is written to xlBook until both guards pass, the user picks a file, and the source
    ''' version passes the age check. Until then the current model stays untouched.
    ''' </summary>
    Private Sub cmdImport_Click(sender As System.Object, e As System.EventArgs) Handles cmdImport.Click

        Dim Mess As String

        ' Import needs a loaded pretension model as its target. Any other status stops here with a
        ' warning and changes nothing.
        If PretensionStatus <> "Loaded" Then
            Mess = "A Current Version of Model Must be Loaded to Receive Import"
            MsgBox(Mess, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            Exit Sub
        End If

        ' The model version must already be known before import is allowed. When it is Nothing the
        ' user is told why and the procedure returns.
        If ModelVersion = Nothing Then
            Mess = "Connection with vendor-site.example NOT Made"
            Mess &= vbCr & "Import NOT Allowed"
            MsgBox(Mess, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            Exit Sub
        End If

        CommonDialog1Open.InitialDirectory = lbPath.Text
        CommonDialog1Open.Filter = "Excel Files (*.xlsx)|*.xlsx"
        CommonDialog1Open.FilterIndex = 2

        ' Cancelling the dialog sets MyImport back to Nothing, so no earlier path is reused.
        If CommonDialog1Open.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MyImport = CommonDialog1Open.FileName
        Else
            MyImport = Nothing
            Exit Sub
        End If

        Dim stp As Short
        Dim sfp As Short = 1
        Do
            stp = InStr(sfp, MyImport, "\")
            If stp = 0 Then Exit Do
            sfp = stp + 1
        Loop

        ' The form is hidden while GetObject opens the workbook and makes its first window
        ' visible, and shown again afterwards.
        Me.Hide()

        ' Turns off any active error handler in this procedure. A failure while opening the file
        ' or reading a missing sheet or named range is therefore raised to the caller instead of
        ' being skipped.
        On Error GoTo 0

        ' GetObject with a file path returns the workbook for that file, and later reads are taken
        ' from it.
        xlImport = GetObject(MyImport)
        xlImport.Windows.Item(1).Visible = True

        Me.Show()

        ' The form stays disabled during the copy so the user cannot start another action. Both
        ' the age-check exit and the normal end enable it again.
        Me.Enabled = False

        ' Populate Worksheet with Materials and Project Data
        wi = xlBook.Worksheets("INFO")
        wimp = xlImport.Worksheets("INFO")

        ' The source's version text sits six rows below its Project cell. That row is left out of
        ' the INFO copy below, so the target keeps its own version.
        Dim ImportVersion As String = wimp.Range("Project").Offset(6, 0).Text
        ' Only the first character is tested. For example, "0.9.5" gives Val("0") = 0, so the
        ' import is refused and the source is closed without saving.
        If Val(Mid(ImportVersion, 1, 1)) < 1.0 Then
            Mess = "Model is Too Old to Import"
            MsgBox(Mess, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            xlImport.Close(False)
            Me.Enabled = True
            Exit Sub
        End If

        Dim pp1, pp2, a1, a2, a3 As Short
        ' Builds one comparable number from the major.minor.build version text, which needs two
        ' dots. For example, "3.0.42" gives pp1 = 2 and pp2 = 4, so a1 = Val("3.") = 3, a2 = 0 and
        ' a3 = 42, and vint = 3*10000 + 0*100 + 42 = 30042. The later thresholds 10029, 30000,
        ' 30002, 30039 and 30042 are read the same way.
        pp1 = InStr(ImportVersion, ".")
        pp2 = InStr(pp1 + 1, ImportVersion, ".")
        a1 = Val(Mid(ImportVersion, 1, pp1))
        a2 = Val(Mid(ImportVersion, pp1 + 1, pp2 - pp1 - 1))
        a3 = Val(Mid(ImportVersion, pp2 + 1, Len(ImportVersion)))
        Dim vint As Integer = (a1 * 10000) + (a2 * 100) + a3

        FileStatus = "Loading"
        Cursor.Current = Cursors.WaitCursor
        ' Every sheet follows the same pattern: unprotect it with the shared password, write its
        ' cells, and protect it again. Writes to locked cells on a protected sheet would fail.
        wi.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Rows 0 through 5 under Project are copied. Row 6, the version, is not.
        wi.Range("Project").Value = wimp.Range("Project").Value
        wi.Range("Project").Offset(1, 0).Value = wimp.Range("Project").Offset(1, 0).Value
        wi.Range("Project").Offset(2, 0).Value = wimp.Range("Project").Offset(2, 0).Value
        wi.Range("Project").Offset(3, 0).Value = wimp.Range("Project").Offset(3, 0).Value
        wi.Range("Project").Offset(4, 0).Value = wimp.Range("Project").Offset(4, 0).Value
        wi.Range("Project").Offset(5, 0).Value = wimp.Range("Project").Offset(5, 0).Value

        wi.Range("_Geo1").Value = wimp.Range("_Geo1").Value
        wi.Range("_Geo2").Value = wimp.Range("_Geo2").Value
        wi.Range("GInfo").Value = wimp.Range("GInfo").Value
        wi.Range("GInfo").Offset(1, 0).Value = wimp.Range("GInfo").Offset(1, 0).Value
        wi.Range("Materials").Value = wimp.Range("Materials").Value
        wi.Range("Materials").Offset(1, 0).Value = wimp.Range("Materials").Offset(1, 0).Value
        wi.Range("Materials").Offset(2, 0).Value = wimp.Range("Materials").Offset(2, 0).Value
        wi.Range("Materials").Offset(3, 0).Value = wimp.Range("Materials").Offset(3, 0).Value
        wi.Range("Materials").Offset(4, 0).Value = wimp.Range("Materials").Offset(4, 0).Value
        wi.Range("Materials").Offset(5, 0).Value = wimp.Range("Materials").Offset(5, 0).Value
        wi.Range("Materials").Offset(8, 0).Value = wimp.Range("Materials").Offset(8, 0).Value
        wi.Range("Materials").Offset(9, 0).Value = wimp.Range("Materials").Offset(9, 0).Value
        wi.Range("Materials").Offset(10, 0).Value = wimp.Range("Materials").Offset(10, 0).Value
        ' The Prop cells are copied between Materials rows 5 and 6. Together, the Materials
        ' statements cover offsets 0 through 10.
        wi.Range("Prop13").Value = wimp.Range("Prop13").Value
        wi.Range("Prop12").Value = wimp.Range("Prop12").Value
        wi.Range("Prop14").Value = wimp.Range("Prop14").Value
        wi.Range("Materials").Offset(6, 0).Value = wimp.Range("Materials").Offset(6, 0).Value
        wi.Range("Materials").Offset(7, 0).Value = wimp.Range("Materials").Offset(7, 0).Value
        wi.Range("TSMofI").Value = wimp.Range("TSMofI").Value
        ' The extra _Geo2 rows are read only from sources at version 3.0.0 or later. For older
        ' sources the target keeps its current values there.
        If vint >= 30000 Then
            wi.Range("_Geo2").Offset(1, 0).Value = wimp.Range("_Geo2").Offset(1, 0).Value
            wi.Range("_Geo2").Offset(2, 0).Value = wimp.Range("_Geo2").Offset(2, 0).Value
            wi.Range("_Geo2").Offset(3, 0).Value = wimp.Range("_Geo2").Offset(3, 0).Value
            wi.Range("_Geo2").Offset(1, 0).Value = wimp.Range("_Geo2").Offset(1, 0).Value
        End If

        wi.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate SECT1 Worksheet
        wi = xlBook.Worksheets("SECT1")
        wi.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wimp = xlImport.Worksheets("SECT1")

        ' Girder also has a row directly above it (offset -1) that is copied. It is followed by
        ' rows 0 through 8 below it.
        wi.Range("Girder").Offset(-1, 0).Value = wimp.Range("Girder").Offset(-1, 0).Value
        wi.Range("DCdensity").Value = wimp.Range("DCdensity").Value
        wi.Range("GCdensity").Value = wimp.Range("GCdensity").Value
        wi.Range("NakedGirder").Value = wimp.Range("NakedGirder").Value
        wi.Range("Girder").Value = wimp.Range("Girder").Value
        wi.Range("Girder").Offset(1, 0).Value = wimp.Range("Girder").Offset(1, 0).Value
        wi.Range("Girder").Offset(2, 0).Value = wimp.Range("Girder").Offset(2, 0).Value
        wi.Range("Girder").Offset(3, 0).Value = wimp.Range("Girder").Offset(3, 0).Value
        wi.Range("Girder").Offset(4, 0).Value = wimp.Range("Girder").Offset(4, 0).Value
        wi.Range("Girder").Offset(5, 0).Value = wimp.Range("Girder").Offset(5, 0).Value
        wi.Range("Girder").Offset(6, 0).Value = wimp.Range("Girder").Offset(6, 0).Value
        wi.Range("Girder").Offset(7, 0).Value = wimp.Range("Girder").Offset(7, 0).Value
        wi.Range("Girder").Offset(8, 0).Value = wimp.Range("Girder").Offset(8, 0).Value
        ' DeckT is taken only from sources older than 3.0.0. From 3.0.0 on, the target's own DeckT
        ' value is kept.
        If vint < 30000 Then wi.Range("DeckT").Value = wimp.Range("DeckT").Value
        wi.Range("DeckH").Value = wimp.Range("DeckH").Value

        wi.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate SECT2 Worksheet
        wi = xlBook.Worksheets("SECT2")
        wi.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wimp = xlImport.Worksheets("SECT2")

        ' GirderEnd offset 5 is skipped, so the target keeps its own value in that row.
        wi.Range("GirderEnd").Value = wimp.Range("GirderEnd").Value
        wi.Range("GirderEnd").Offset(1, 0).Value = wimp.Range("GirderEnd").Offset(1, 0).Value
        wi.Range("GirderEnd").Offset(2, 0).Value = wimp.Range("GirderEnd").Offset(2, 0).Value
        wi.Range("GirderEnd").Offset(3, 0).Value = wimp.Range("GirderEnd").Offset(3, 0).Value
        wi.Range("GirderEnd").Offset(4, 0).Value = wimp.Range("GirderEnd").Offset(4, 0).Value
        wi.Range("GirderEnd").Offset(6, 0).Value = wimp.Range("GirderEnd").Offset(6, 0).Value
        wi.Range("GirderEnd").Offset(7, 0).Value = wimp.Range("GirderEnd").Offset(7, 0).Value
        wi.Range("GirderEnd").Offset(8, 0).Value = wimp.Range("GirderEnd").Offset(8, 0).Value
        wi.Range("tbSE9").Value = wimp.Range("tbSE9").Value

        wi.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STR MID Worksheet
        ws = xlBook.Worksheets("STR MID")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        ' Only wsi is declared in this procedure. wi, wimp and ws belong to the form and are
        ' reassigned for each sheet.
        Dim wsi As Excel.Worksheet
        wsi = xlImport.Worksheets("STR MID")

        ws.Range("Strand").Value = wsi.Range("Strand").Value
        ws.Range("Strand").Offset(1, 0).Value = wsi.Range("Strand").Offset(1, 0).Value
        ' The third Strand row is copied only from sources at 3.0.39 (vint 30039) or later.
        If vint >= 30039 Then
            ws.Range("Strand").Offset(2, 0).Value = wsi.Range("Strand").Offset(2, 0).Value
        End If
        ws.Range("JackingForce").Value = wsi.Range("JackingForce").Value
        ws.Range("JackingForce").Offset(-1, 0).Value = wsi.Range("JackingForce").Offset(-1, 0).Value
        ws.Range("NmbrStrands").Value = wsi.Range("NmbrStrands").Value
        ws.Range("NmbrStrands").Offset(1, 0).Value = wsi.Range("NmbrStrands").Offset(1, 0).Value
        ws.Range("NmbrStrands").Offset(2, 0).Value = wsi.Range("NmbrStrands").Offset(2, 0).Value
        ws.Range("NmbrStrands").Offset(3, 0).Value = wsi.Range("NmbrStrands").Offset(3, 0).Value
        ws.Range("NmbrStrands").Offset(4, 0).Value = wsi.Range("NmbrStrands").Offset(4, 0).Value
        ws.Range("NmbrStrands").Offset(5, 0).Value = wsi.Range("NmbrStrands").Offset(5, 0).Value
        ws.Range("DistStrands").Value = wsi.Range("DistStrands").Value
        ws.Range("DistStrands").Offset(1, 0).Value = wsi.Range("DistStrands").Offset(1, 0).Value
        ws.Range("DistStrands").Offset(2, 0).Value = wsi.Range("DistStrands").Offset(2, 0).Value
        ws.Range("DistStrands").Offset(3, 0).Value = wsi.Range("DistStrands").Offset(3, 0).Value
        ws.Range("DistStrands").Offset(4, 0).Value = wsi.Range("DistStrands").Offset(4, 0).Value
        ws.Range("DistStrands").Offset(5, 0).Value = wsi.Range("DistStrands").Offset(5, 0).Value
        ws.Range("RH").Value = wsi.Range("RH").Value
        ws.Range("SpStrands").Value = wsi.Range("SpStrands").Value
        ws.Range("SpStrands").Offset(1, 0).Value = wsi.Range("SpStrands").Offset(1, 0).Value
        ws.Range("SpStrands").Offset(2, 0).Value = wsi.Range("SpStrands").Offset(2, 0).Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STR ENDS Worksheet
        ws = xlBook.Worksheets("STR ENDS")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("STR ENDS")

        ' Before 3.0.42 the source keeps these two values one column to the right of NmbrStrands2,
        ' so they are read with Offset(…, 1). The third row did not exist then and is set to 0.
        ' For example, a 3.0.41 source gives vint = 30041 and takes this branch.
        If vint < 30042 Then
            ws.Range("NmbrStrands2").Value = wsi.Range("NmbrStrands2").Offset(0, 1).Value
            ws.Range("NmbrStrands2").Offset(1, 0).Value = wsi.Range("NmbrStrands2").Offset(1, 1).Value
            ws.Range("NmbrStrands2").Offset(2, 0).Value = 0
        Else
            ws.Range("NmbrStrands2").Value = wsi.Range("NmbrStrands2").Value
            ws.Range("NmbrStrands2").Offset(1, 0).Value = wsi.Range("NmbrStrands2").Offset(1, 0).Value
            ws.Range("NmbrStrands2").Offset(2, 0).Value = wsi.Range("NmbrStrands2").Offset(2, 0).Value
        End If
        ws.Range("DistStrands2").Value = wsi.Range("DistStrands2").Value
        ws.Range("DistStrands2").Offset(1, 0).Value = wsi.Range("DistStrands2").Offset(1, 0).Value
        ws.Range("DistStrands2").Offset(2, 0).Value = wsi.Range("DistStrands2").Offset(2, 0).Value
        ws.Range("SpStrands2").Value = wsi.Range("SpStrands2").Value
        ws.Range("SpStrands2").Offset(1, 0).Value = wsi.Range("SpStrands2").Offset(1, 0).Value
        ws.Range("SpStrands2").Offset(2, 0).Value = wsi.Range("SpStrands2").Offset(2, 0).Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STR GR1 Worksheet
        ws = xlBook.Worksheets("STR GR1")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("STR GR1")

        ws.Range("DistHDP").Value = wsi.Range("DistHDP").Value
        ws.Range("DistHDP").Offset(1, 0).Value = wsi.Range("DistHDP").Offset(1, 0).Value
        ws.Range("DistHDP").Offset(2, 0).Value = wsi.Range("DistHDP").Offset(2, 0).Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STR BONDED Worksheet
        If vint >= 30002 Then

            ws = xlBook.Worksheets("STR BONDED")
            ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
            wsi = xlImport.Worksheets("STR BONDED")

            ws.Range("tb2D11").Value = wsi.Range("tb2D11").Value

            ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

            ' Populate STR BONDED2 Worksheet
            ws = xlBook.Worksheets("STR BONDED2")
            ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
            wsi = xlImport.Worksheets("STR BONDED2")

            ws.Range("tb2D12").Value = wsi.Range("tb2D12").Value

            ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        End If

        ' Populate STR BONDED3 Worksheet
        If vint >= 30042 Then
            ws = xlBook.Worksheets("STR BONDED3")
            ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
            wsi = xlImport.Worksheets("STR BONDED3")

            ws.Range("tb2D13").Value = wsi.Range("tb2D13").Value

            ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
        End If

        ' Populate HOLD DOWN Worksheet
        ws = xlBook.Worksheets("HOLD DOWN")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("HOLD DOWN")

        ws.Range("HDForce").Value = wsi.Range("HDForce").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate ANCH ZONE Worksheet
        ws = xlBook.Worksheets("ANCH ZONE")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("ANCH ZONE")

        ws.Range("Stirrup").Value = wsi.Range("Stirrup").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate ULS P Worksheet
        ws = xlBook.Worksheets("ULS P")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("ULS P")

        ws.Range("tb3D1").Value = wsi.Range("tb3D1").Value
        ws.Range("tb3D2").Value = wsi.Range("tb3D2").Value
        ws.Range("tb3D3").Value = wsi.Range("tb3D3").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STR ENDS (2) Worksheet
        ws = xlBook.Worksheets("STR ENDS (2)")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("STR ENDS (2)")

        ' As on STR MID, the row above the jacking force cell is copied as well.
        ws.Range("JackingForce2").Value = wsi.Range("JackingForce2").Value
        ws.Range("JackingForce2").Offset(-1, 0).Value = wsi.Range("JackingForce2").Offset(-1, 0).Value

        ws.Range("NmbrStrands3").Value = wsi.Range("NmbrStrands3").Value
        ws.Range("DistStrands3").Value = wsi.Range("DistStrands3").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate VIBR Worksheet
        ws = xlBook.Worksheets("VIBR")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("VIBR")

        ws.Range("tb3D7").Value = wsi.Range("tb3D7").Value
        ws.Range("tb3D8").Value = wsi.Range("tb3D8").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate WS1 Worksheet
        ws = xlBook.Worksheets("WS1")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("WS1")

        ' Stage1 is cleared rather than copied, so whatever value it held before the import is
        ' removed.
        ws.Range("Stage1").Value = ""
        ws.Range("DesignFor").Value = wsi.Range("DesignFor").Value
        ws.Range("Sidewalks").Value = wsi.Range("Sidewalks").Value
        ws.Range("CheckArea").Value = wsi.Range("CheckArea").Value
        ws.Range("obEpoxy").Value = wsi.Range("obEpoxy").Value
        ws.Range("ob5D").Value = wsi.Range("ob5D").Value
        ws.Range("cb5D1").Value = wsi.Range("cb5D1").Value
        ws.Range("cb5D3").Value = wsi.Range("cb5D3").Value

        ws.Range("StrandsL").Value = wsi.Range("StrandsL").Value
        ws.Range("StrandsL").Offset(1, 0).Value = wsi.Range("StrandsL").Offset(1, 0).Value
        ws.Range("StrandsR").Value = wsi.Range("StrandsR").Value
        ws.Range("StrandsR").Offset(1, 0).Value = wsi.Range("StrandsR").Offset(1, 0).Value
        ' Sources at 3.0.0 or later supply Bint, Bext and the LeftInt/RightInt rows. Older sources
        ' supply the four DeckInfo rows instead, and the 3.x cells keep their current values.
        If vint >= 30000 Then
            ws.Range("Bint").Value = wsi.Range("Bint").Value
            ws.Range("Bext").Value = wsi.Range("Bext").Value
            ws.Range("LeftInt").Offset(1, 0).Value = wsi.Range("LeftInt").Offset(1, 0).Value
            ws.Range("RightInt").Offset(1, 0).Value = wsi.Range("RightInt").Offset(1, 0).Value

            ws.Range("LeftInt").Offset(4, 0).Value = wsi.Range("LeftInt").Offset(4, 0).Value
        Else
            ws.Range("DeckInfo").Value = wsi.Range("DeckInfo").Value
            ws.Range("DeckInfo").Offset(1, 0).Value = wsi.Range("DeckInfo").Offset(1, 0).Value
            ws.Range("DeckInfo").Offset(2, 0).Value = wsi.Range("DeckInfo").Offset(2, 0).Value
            ws.Range("DeckInfo").Offset(3, 0).Value = wsi.Range("DeckInfo").Offset(3, 0).Value
        End If
        ' Prestressed is copied from 1.0.29 (vint 10029) onward. Older sources have it forced to
        ' "No".
        If vint >= 10029 Then
            ws.Range("Prestressed").Value = wsi.Range("Prestressed").Value
        Else
            ws.Range("Prestressed").Value = "No"
        End If

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate ULSX P Worksheet
        ws = xlBook.Worksheets("ULSX P")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("ULSX P")

        ws.Range("tb4D2").Value = wsi.Range("tb4D2").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STRX P Worksheet
        ws = xlBook.Worksheets("STRX P")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("STRX P")

        ws.Range("tb4D3a").Value = wsi.Range("tb4D3a").Value
        ws.Range("tb4D3b").Value = wsi.Range("tb4D3b").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate STRX ULSX N Worksheet
        ws = xlBook.Worksheets("STRX ULSX N")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("STRX ULSX N")

        ws.Range("tb4D5").Value = wsi.Range("tb4D5").Value
        ws.Range("tb4D8").Value = wsi.Range("tb4D8").Value
        ws.Range("tb4D6").Value = wsi.Range("tb4D6").Value
        ws.Range("tb4D7").Value = wsi.Range("tb4D7").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Populate Shear1 X Worksheet
        ws = xlBook.Worksheets("SHEAR1 X")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("SHEAR1 X")

        ws.Range("tb5D1").Value = wsi.Range("tb5D1").Value
        ws.Range("tb5D2").Value = wsi.Range("tb5D2").Value
        ws.Range("tb5D5").Value = wsi.Range("tb5D5").Value
        ws.Range("tb5D6").Value = wsi.Range("tb5D6").Value
        ws.Range("tb5D7").Value = wsi.Range("tb5D7").Value
        ws.Range("tb5D8").Value = wsi.Range("tb5D8").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' STRX P was already protected after tb4D3a and tb4D3b were copied, so it is unprotected
        ' again here. This second pass adds tb5D4 only for sources at 3.0.0 or later.
        If vint >= 30000 Then

            ' Populate STRX P Worksheet
            ws = xlBook.Worksheets("STRX P")
            ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
            wsi = xlImport.Worksheets("STRX P")

            ws.Range("tb5D4").Value = wsi.Range("tb5D4").Value

            ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")
        End If

        ' Populate Shear2 Worksheet
        ws = xlBook.Worksheets("SHEAR2")
        ws.Unprotect(Password:="X1ol0O{Abz2TdQ%72mD")
        wsi = xlImport.Worksheets("SHEAR2")

        ws.Range("tb6D1").Value = wsi.Range("tb6D1").Value
        ws.Range("tb6D2").Value = wsi.Range("tb6D2").Value
        ws.Range("tb6D3").Value = wsi.Range("tb6D3").Value
        ws.Range("cb6D1").Value = wsi.Range("cb6D1").Value
        ws.Range("cb6D2").Value = wsi.Range("cb6D2").Value
        ws.Range("tb6D4").Value = wsi.Range("tb6D4").Value

        ws.Protect(Password:="X1ol0O{Abz2TdQ%72mD")

        ' Return disabled options to enabled
        xlImport.Application.UserControl = False

        ' Close the input workbook
        Me.Hide()
        ' INFO is made the active sheet of the model workbook while the form is hidden, before the
        ' source is closed.
        xlBook.Worksheets("INFO").Activate()
        Me.Show()
        ' The source is closed with SaveChanges False, so the import never changes the chosen
        ' file.
        xlImport.Close(False)

        ' These two loads run only after every sheet has been written and protected again, and
        ' after the source is closed. LoadData runs before LoadPretensionData.
        LoadData()

        LoadPretensionData()

        Me.Enabled = True

        ' The import is only the first step. The message tells the user to synchronize every tab
        ' and to use Excel SaveAs if the result should be kept under a new name.
        Mess = "File Imported - All Tabs Must be Synchronized to Finalize"
        Mess &= vbCr & "Rename with Excel SaveAs before Closing if Required"
        MsgBox(Mess, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SyreRo")

    End Sub

End Class
