' Prints a user-chosen set of worksheets from the open Excel workbook through Excel's own page
' setup and print engine. The print button handler reads a project line from the INFO sheet and
' hides the form. For each ticked check box it calls PrintSheet, which reads the print extent from
' cells P1 and P2 of that sheet and passes it to PrintTable. PrintTable builds the range, fills
' headers and footers from the form's text boxes and licence state, then prints or previews and
' clears the print area. The methods share the module-level workbook and sheet references xlBook,
' ws and wi, so a sheet must be activated before PrintTable checks the active sheet's name.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts consecutive non-empty cells going down from Start on the named sheet and returns the
    ''' count through MyRows. For example, values in A5, A6 and A7 with A8 blank give 3. It also
    ''' repoints the shared ws at that sheet and selects Start.
    ''' </summary>
    Private Sub CountRows(ByRef MySheet As String, ByRef Start As String, ByRef MyRows As Integer)
        ws = xlBook.Worksheets(MySheet)
        ws.Range(Start).Select()
        MyRows = 0
        ' An empty first cell returns 0 without entering the loop.
        If ws.Range(Start).Offset(0, 0).Value Is Nothing Then Exit Sub
        Do
            ' The first pass reads Start itself because MyRows is still 0. CStr turns an empty
            ' cell into "", which stops the count, while a number is turned into text and counted.
            Dim MyString As String = CStr(ws.Range(Start).Offset(MyRows, 0).Value)
            If MyString = "" Then Exit Do
            MyRows = MyRows + 1
        Loop
    End Sub

    ''' <summary>
    ''' Prints one block of cells on ws whose body begins at Start, with TitleHeight rows above it,
    ''' BodyHeight rows in the body and TitleWidth columns. Errors are handled here and not passed
    ''' to the caller, so a failed sheet does not stop the caller's loop over sheets.
    ''' </summary>
    Private Sub PrintTable(ByRef MyProject As String, ByRef Start As String, ByRef TitleWidth As Short,
                           ByRef TitleHeight As Short, ByRef BodyHeight As Short,
                           ByRef TitleRows As String, ByRef TitleCols As String,
                           ByRef Sheet As String)

        ' A failing Excel call jumps to ErrHandler, which only shows a message. Any page setup
        ' values already written stay on the sheet.
        On Error GoTo ErrHandler

        ws = xlBook.ActiveSheet
        ' The caller must have activated the sheet named Sheet. PrintSheet does this with
        ' ws.Activate, and any other active sheet gives a message and nothing is printed.
        If ws.Name <> Sheet Then
            MsgBox(Sheet & " Not Open", MsgBoxStyle.Exclamation, "SyreRo")
            Exit Sub
        End If
        ' MyRow is a shared field, not a local. Start "A1" gives row 1.
        MyRow = ws.Range(Start).Row

        Dim TitleCol As Short = ws.Range(Start).Column
        ' A zero BodyHeight or TitleWidth, or a TitleHeight larger than the rows above Start,
        ' gives a row or column index of 0. Excel rejects that index, and the error ends up in
        ' ErrHandler below.
        Dim TopLeftCorner As Excel.Range = ws.Cells(MyRow - TitleHeight, TitleCol)
        ' Worked example: Start A1, TitleHeight 0, BodyHeight 40 and TitleWidth 9 give corners
        ' (1,1) and (40,9), which is the range A1:I40.
        Dim BottomRightCorner As Excel.Range = ws.Cells(MyRow + BodyHeight - 1, TitleCol + TitleWidth - 1)
        Dim range As Excel.Range = ws.Range(TopLeftCorner, BottomRightCorner)
        range.Select()

        Dim PS As PageSettings
        PS = New PageSettings
        Dim PaperSize1 As PaperSize
        ' A new PageSettings takes its values from the default printer.
        PaperSize1 = PS.PaperSize
        ' PaperSize is measured in hundredths of an inch, so a paper size of 850 by 1100 gives 8.5
        ' by 11 inches.
        Dim Width As Double = PaperSize1.Width / 100
        Dim Height As Double = PaperSize1.Height / 100
        Dim t1, t2, t3, t4, t5, MyStr2 As String
        ' The left header takes tbProject2, tbProject3 and tbProject4 in that order. The centre
        ' header takes tbProject0 and tbProject1.
        t1 = tbProject0.Text
        t2 = tbProject1.Text
        t5 = tbProject2.Text
        t3 = tbProject3.Text
        t4 = tbProject4.Text
        ' Only Valid values "Y" and "R" count as licensed and show ExpDate. Any other value,
        ' including an empty one, prints the unlicensed line.
        If Valid = "Y" Or Valid = "R" Then
            MyStr2 = "Licensed (" & ExpDate & ")"
        Else
            MyStr2 = "NOT Licensed"
        End If
        ' The A1-style address is absolute, such as "$A$1:$I$40", and that is the form PrintArea
        ' expects.
        Dim PA As String = range.Address(, , Excel.XlReferenceStyle.xlA1)
        With ws.PageSetup

            .PrintArea = PA
            ' vbLf breaks one header section into separate lines. The centre header starts with a
            ' blank line.
            .LeftHeader = t5 & vbLf & t3 & vbLf & t4
            .CenterHeader = vbLf & t1 & vbLf & t2
            .RightHeader = "Sample Structures Inc." & vbLf & "555-0100" & vbLf & MyStr2
            ' These are Excel header and footer codes: &10 sets a 10-point font, &F inserts the
            ' file name, and &P and &N insert the page number and the page count.
            .LeftFooter = "&10&F"
            .CenterFooter = "&10" & Sheet
            .RightFooter = "&10Page &P of &N"
            ' Margins are in points, so InchesToPoints(0.5) gives 36.
            .RightMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .TopMargin = ExcelGlobal_definst.Application.InchesToPoints(1.15)
            .BottomMargin = ExcelGlobal_definst.Application.InchesToPoints(0.75)
            .HeaderMargin = ExcelGlobal_definst.Application.InchesToPoints(0.4)
            .FooterMargin = ExcelGlobal_definst.Application.InchesToPoints(0.4)
            .LeftMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .Orientation = Excel.XlPageOrientation.xlPortrait
            ' Zoom must be False for the FitTo settings to apply. One page wide with
            ' FitToPagesTall False lets a long range run down as many pages as it needs at a
            ' single scale.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
            .BlackAndWhite = True
        End With
        ' PrintOut's positional arguments are From, To, Copies, Preview, ActivePrinter,
        ' PrintToFile and Collate. This call prints one collated copy, and Preview True opens
        ' Excel's preview first.
        If cbPrintPreview.Checked Then
            xlBook.Windows(1).SelectedSheets.PrintOut(, , 1, True, , , True)
        Else
            xlBook.Windows(1).SelectedSheets.PrintOut(, , 1, , , , True)
        End If
        ' Only the print area and centre header are reset. The other header, footer and margin
        ' values stay on the sheet until the next print overwrites them.
        ws.PageSetup.PrintArea = ""
        ws.PageSetup.CenterHeader = ""
        ws.DisplayPageBreaks = False
        ws.Range("A1").Select()
        Exit Sub

ErrHandler:
        ' Errors from setup and from printing both arrive here. Control then returns to the
        ' caller, which goes on to the next sheet.
        MsgBox("Error Number " & Err.Number & " " & Err.Description, MsgBoxStyle.Exclamation, "SyreRo")

    End Sub

    Private Sub ConfirmPrint(ByRef PStatus As String)

    End Sub

    ''' <summary>
    ''' Saves the path shown in lbPretensionPath as the default after the user confirms it. It
    ''' updates the shared PretensionPath and stores the path in user settings so it persists across
    ''' runs.
    ''' </summary>
    Private Sub cmdPretensionPath_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdPretensionPath.Click
        Dim MyMsg As String
        MyMsg = "Press OK to Change Default SyreRo Path to:"
        MyMsg = MyMsg & vbCr & lbPretensionPath.Text
        Dim MyButton As Short
        ' The MsgBoxResult is stored in a Short and compared with MsgBoxResult.Ok.
        MyButton = MsgBox(MyMsg, MsgBoxStyle.OkCancel, "SyreRo")
        ' Cancel leaves both the field and the saved setting unchanged.
        If MyButton = MsgBoxResult.Ok Then
            PretensionPath = lbPretensionPath.Text
            My.MySettingsProperty.Settings.MyPretensionPath = PretensionPath
            My.MySettingsProperty.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Prints every ticked sheet, then clears all the boxes. The order of the If lines below sets
    ''' the print order.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdPrint.Click
        Dim PStatus As Short = 0
        Dim Project As String = ""
        Dim MyProject As String = ""
        ' An error raised outside PrintTable, such as an unknown sheet name or an unreadable P1 or
        ' P2, stops the remaining sheets. It also skips the clearing of the boxes below, so the
        ' selection stays in place for another attempt.
        On Error GoTo ErrHandler

        Cursor.Current = Cursors.WaitCursor
        wi = xlBook.Worksheets("INFO")
        ' The project line is the cell named Project, eight spaces, and then the cell directly
        ' below it.
        Project = wi.Range("Project").Value & "        "
        Project = Project & wi.Range("Project").Offset(1, 0).Value
        ' The form stays hidden until the whole run finishes. Both the normal exit and the error
        ' exit show it again.
        Me.Hide()
        ' Each name must match a worksheet tab exactly, because PrintSheet looks it up with
        ' xlBook.Worksheets.
        If cbInfo.Checked Then PrintSheet(Project, "INFO")
        If cbSect1.Checked Then PrintSheet(Project, "SECT1")
        If cbSect2.Checked Then PrintSheet(Project, "SECT2")
        If cbStrMid.Checked Then PrintSheet(Project, "STR MID")
        If cbStrEnds.Checked Then PrintSheet(Project, "STR ENDS")
        If cbStrGr1.Checked Then PrintSheet(Project, "STR GR1")
        If cbStrGr2.Checked Then PrintSheet(Project, "STR GR2")
        If cbStrGr3.Checked Then PrintSheet(Project, "STR GR3")
        If cbStrEnds2.Checked Then PrintSheet(Project, "STR ENDS (2)")
        If cbStrGr12.Checked Then PrintSheet(Project, "STR GR1 (2)")
        If cbStrGr22.Checked Then PrintSheet(Project, "STR GR2 (2)")
        If cbStrGr32.Checked Then PrintSheet(Project, "STR GR3 (2)")
        If cbUlsP.Checked Then PrintSheet(Project, "ULS P")
        If cbHoldDown.Checked Then PrintSheet(Project, "HOLD DOWN")
        If cbStrBonded.Checked Then PrintSheet(Project, "STR BONDED")
        If cbStr2Bonded.Checked Then PrintSheet(Project, "STR BONDED2")
        If cbStr3Bonded.Checked Then PrintSheet(Project, "STR BONDED3")
        If cbStrSect12.Checked Then PrintSheet(Project, "STR SECT 1-2")
        If cbStrSupport.Checked Then PrintSheet(Project, "STR SUPPORT")
        If cbStrBonded2.Checked Then PrintSheet(Project, "STR BONDED (2)")
        If cbStr2Bonded2.Checked Then PrintSheet(Project, "STR BONDED2 (2)")
        If cbStr3Bonded2.Checked Then PrintSheet(Project, "STR BONDED3 (2)")
        If cbStrSect122.Checked Then PrintSheet(Project, "STR SECT 1-2 (2)")
        If cbStrSupport2.Checked Then PrintSheet(Project, "STR SUPPORT (2)")
        If cbVibr.Checked Then PrintSheet(Project, "VIBR")
        If cbStrxP.Checked Then PrintSheet(Project, "STRX P")
        If cbUlsxP.Checked Then PrintSheet(Project, "ULSX P")
        If cbStrxUlsxN.Checked Then PrintSheet(Project, "STRX ULSX N")
        If cbShear1X.Checked Then PrintSheet(Project, "SHEAR1 X")
        If cbShear2.Checked Then PrintSheet(Project, "SHEAR2")
        If cbAnchZone.Checked Then PrintSheet(Project, "ANCH ZONE")
        If cbDwgData.Checked Then PrintSheet(Project, "DWG DATA")
        If cbDISPL.Checked Then PrintSheet(Project, "DISPL")

        ' A successful run clears every box whether or not it is enabled. The caption is reset so
        ' the toggle is in step with the cleared boxes.
        cbInfo.CheckState = CheckState.Unchecked
        cbSect1.CheckState = CheckState.Unchecked
        cbSect2.CheckState = CheckState.Unchecked
        cbStrMid.CheckState = CheckState.Unchecked
        cbStrEnds.CheckState = CheckState.Unchecked
        cbStrGr1.CheckState = CheckState.Unchecked
        cbStrGr2.CheckState = CheckState.Unchecked
        cbStrGr3.CheckState = CheckState.Unchecked
        cbStrEnds2.CheckState = CheckState.Unchecked
        cbStrGr12.CheckState = CheckState.Unchecked
        cbStrGr22.CheckState = CheckState.Unchecked
        cbStrGr32.CheckState = CheckState.Unchecked
        cbUlsP.CheckState = CheckState.Unchecked
        cbHoldDown.CheckState = CheckState.Unchecked
        cbStrBonded.CheckState = CheckState.Unchecked
        cbStr2Bonded.CheckState = CheckState.Unchecked
        cbStr3Bonded.CheckState = CheckState.Unchecked
        cbStrSect12.CheckState = CheckState.Unchecked
        cbStrSupport.CheckState = CheckState.Unchecked
        cbStrBonded2.CheckState = CheckState.Unchecked
        cbStr2Bonded2.CheckState = CheckState.Unchecked
        cbStr3Bonded2.CheckState = CheckState.Unchecked
        cbStrSect122.CheckState = CheckState.Unchecked
        cbStrSupport2.CheckState = CheckState.Unchecked
        cbVibr.CheckState = CheckState.Unchecked
        cbStrxP.CheckState = CheckState.Unchecked
        cbUlsxP.CheckState = CheckState.Unchecked
        cbStrxUlsxN.CheckState = CheckState.Unchecked
        cbShear1X.CheckState = CheckState.Unchecked
        cbShear2.CheckState = CheckState.Unchecked
        cbAnchZone.CheckState = CheckState.Unchecked
        cbDwgData.CheckState = CheckState.Unchecked
        cbDISPL.CheckState = CheckState.Unchecked
        cmdSelectAll.Text = "Select All"
        Me.Show()

        Cursor.Current = Cursors.Default
        Exit Sub

ErrHandler:
        Me.Show()
        Cursor.Current = Cursors.Default
        ' Error 1004 is reported as an unset print range and ends the handler. Every other error
        ' falls through to the general message.
        Select Case Err.Number
            Case 1004
                MsgBox("Print Range Not Set", MsgBoxStyle.Exclamation, "SyreRo")
                Exit Sub
        End Select

        MsgBox("Error Number " & Err.Number & " " & Err.Description, MsgBoxStyle.Exclamation, "SyreRo")

    End Sub
    ''' <summary>
    ''' Prints one sheet with fixed layout choices: the body starts at A1, there are no title rows,
    ''' the column count comes from P1 and the row count from P2. For example, P1 = 9 and P2 = 40
    ''' print A1:I40.
    ''' </summary>
    Private Sub PrintSheet(ByVal MyProject As String, ByVal Sheet As String)

        Dim TitleWidth As Short
        Dim TitleHead As Short
        Dim BodyHeight As Short
        Dim Start As String
        Dim TitleRows As String
        Dim TitleCols As String

        ' Activating the sheet is what lets the active-sheet check in PrintTable pass.
        ws = xlBook.Worksheets(Sheet)
        ws.Activate()
        Start = "A1"
        ' With Option Strict Off, an empty cell converts to 0, which leads to the zero-index case
        ' described in PrintTable. Text that is not a number, or a value beyond the Short range,
        ' raises an error here, and cmdPrint_Click handles it.
        TitleWidth = ws.Range("P1").Value
        TitleHead = 0
        BodyHeight = ws.Range("P2").Value
        TitleRows = "No"
        TitleCols = ""
        PrintTable(MyProject, Start, TitleWidth, TitleHead, BodyHeight, TitleRows, TitleCols, Sheet)

    End Sub

    ''' <summary>
    ''' The button's caption holds the toggle state and flips on every click. Only enabled boxes
    ''' change, so a disabled box keeps its current state in both directions.
    ''' </summary>
    Private Sub cmdSelectAll_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSelectAll.Click
        If cmdSelectAll.Text = "Select All" Then
            If cbInfo.Enabled = True Then cbInfo.CheckState = CheckState.Checked
            If cbSect1.Enabled = True Then cbSect1.CheckState = CheckState.Checked
            If cbSect2.Enabled = True Then cbSect2.CheckState = CheckState.Checked
            If cbStrMid.Enabled = True Then cbStrMid.CheckState = CheckState.Checked
            If cbStrEnds.Enabled = True Then cbStrEnds.CheckState = CheckState.Checked
            If cbStrGr1.Enabled = True Then cbStrGr1.CheckState = CheckState.Checked
            If cbStrGr2.Enabled = True Then cbStrGr2.CheckState = CheckState.Checked
            If cbStrGr3.Enabled = True Then cbStrGr3.CheckState = CheckState.Checked
            If cbStrEnds2.Enabled = True Then cbStrEnds2.CheckState = CheckState.Checked
            If cbStrGr12.Enabled = True Then cbStrGr12.CheckState = CheckState.Checked
            If cbStrGr22.Enabled = True Then cbStrGr22.CheckState = CheckState.Checked
            If cbStrGr32.Enabled = True Then cbStrGr32.CheckState = CheckState.Checked
            If cbUlsP.Enabled = True Then cbUlsP.CheckState = CheckState.Checked
            If cbHoldDown.Enabled = True Then cbHoldDown.CheckState = CheckState.Checked
            If cbStrBonded.Enabled = True Then cbStrBonded.CheckState = CheckState.Checked
            If cbStr2Bonded.Enabled = True Then cbStr2Bonded.CheckState = CheckState.Checked
            If cbStr3Bonded.Enabled = True Then cbStr3Bonded.CheckState = CheckState.Checked
            If cbStrSect12.Enabled = True Then cbStrSect12.CheckState = CheckState.Checked
            If cbStrSupport.Enabled = True Then cbStrSupport.CheckState = CheckState.Checked
            If cbStrBonded2.Enabled = True Then cbStrBonded2.CheckState = CheckState.Checked
            If cbStr2Bonded2.Enabled = True Then cbStr2Bonded2.CheckState = CheckState.Checked
            If cbStr3Bonded2.Enabled = True Then cbStr3Bonded2.CheckState = CheckState.Checked
            If cbStrSect122.Enabled = True Then cbStrSect122.CheckState = CheckState.Checked
            If cbStrSupport2.Enabled = True Then cbStrSupport2.CheckState = CheckState.Checked
            If cbVibr.Enabled = True Then cbVibr.CheckState = CheckState.Checked
            If cbStrxP.Enabled = True Then cbStrxP.CheckState = CheckState.Checked
            If cbUlsxP.Enabled = True Then cbUlsxP.CheckState = CheckState.Checked
            If cbStrxUlsxN.Enabled = True Then cbStrxUlsxN.CheckState = CheckState.Checked
            If cbShear1X.Enabled = True Then cbShear1X.CheckState = CheckState.Checked
            If cbShear2.Enabled = True Then cbShear2.CheckState = CheckState.Checked
            If cbAnchZone.Enabled = True Then cbAnchZone.CheckState = CheckState.Checked
            If cbDwgData.Enabled = True Then cbDwgData.CheckState = CheckState.Checked
            If cbDISPL.Enabled = True Then cbDISPL.CheckState = CheckState.Checked
            cmdSelectAll.Text = "Select None"
        Else
            If cbInfo.Enabled = True Then cbInfo.CheckState = CheckState.Unchecked
            If cbSect1.Enabled = True Then cbSect1.CheckState = CheckState.Unchecked
            If cbSect2.Enabled = True Then cbSect2.CheckState = CheckState.Unchecked
            If cbStrMid.Enabled = True Then cbStrMid.CheckState = CheckState.Unchecked
            If cbStrEnds.Enabled = True Then cbStrEnds.CheckState = CheckState.Unchecked
            If cbStrGr1.Enabled = True Then cbStrGr1.CheckState = CheckState.Unchecked
            If cbStrGr2.Enabled = True Then cbStrGr2.CheckState = CheckState.Unchecked
            If cbStrGr3.Enabled = True Then cbStrGr3.CheckState = CheckState.Unchecked
            If cbStrEnds2.Enabled = True Then cbStrEnds2.CheckState = CheckState.Unchecked
            If cbStrGr12.Enabled = True Then cbStrGr12.CheckState = CheckState.Unchecked
            If cbStrGr22.Enabled = True Then cbStrGr22.CheckState = CheckState.Unchecked
            If cbStrGr32.Enabled = True Then cbStrGr32.CheckState = CheckState.Unchecked
            If cbUlsP.Enabled = True Then cbUlsP.CheckState = CheckState.Unchecked
            If cbHoldDown.Enabled = True Then cbHoldDown.CheckState = CheckState.Unchecked
            If cbStrBonded.Enabled = True Then cbStrBonded.CheckState = CheckState.Unchecked
            If cbStr2Bonded.Enabled = True Then cbStr2Bonded.CheckState = CheckState.Unchecked
            If cbStr3Bonded.Enabled = True Then cbStr3Bonded.CheckState = CheckState.Unchecked
            If cbStrSect12.Enabled = True Then cbStrSect12.CheckState = CheckState.Unchecked
            If cbStrSupport.Enabled = True Then cbStrSupport.CheckState = CheckState.Unchecked
            If cbStrBonded2.Enabled = True Then cbStrBonded2.CheckState = CheckState.Unchecked
            If cbStr2Bonded2.Enabled = True Then cbStr2Bonded2.CheckState = CheckState.Unchecked
            If cbStr3Bonded2.Enabled = True Then cbStr3Bonded2.CheckState = CheckState.Unchecked
            If cbStrSect122.Enabled = True Then cbStrSect122.CheckState = CheckState.Unchecked
            If cbStrSupport2.Enabled = True Then cbStrSupport2.CheckState = CheckState.Unchecked
            If cbVibr.Enabled = True Then cbVibr.CheckState = CheckState.Unchecked
            If cbStrxP.Enabled = True Then cbStrxP.CheckState = CheckState.Unchecked
            If cbUlsxP.Enabled = True Then cbUlsxP.CheckState = CheckState.Unchecked
            If cbStrxUlsxN.Enabled = True Then cbStrxUlsxN.CheckState = CheckState.Unchecked
            If cbShear1X.Enabled = True Then cbShear1X.CheckState = CheckState.Unchecked
            If cbShear2.Enabled = True Then cbShear2.CheckState = CheckState.Unchecked
            If cbAnchZone.Enabled = True Then cbAnchZone.CheckState = CheckState.Unchecked
            If cbDwgData.Enabled = True Then cbDwgData.CheckState = CheckState.Unchecked
            If cbDISPL.Enabled = True Then cbDISPL.CheckState = CheckState.Unchecked
            cmdSelectAll.Text = "Select All"
        End If
    End Sub

End Class
