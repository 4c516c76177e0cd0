' STAND-IN, NOT EXCEL. Excel is a host program that cannot run here (no Windows, no COM), so this
' assembly takes the name and namespace of Excel's interop library and holds only the members
' SyreRo calls. The spreadsheet work (opening, reading, writing and recalculating .xlsx/.xlsm
' files) is handed to ClosedXML; the printer is a device, so a printed sheet goes to standard
' output as plain text. See README.md.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Public Enum XlSheetVisibility
    xlSheetVisible = -1
    xlSheetHidden = 0
    xlSheetVeryHidden = 2
End Enum

Public Enum XlReferenceStyle
    xlA1 = 1
    xlR1C1 = -4150
End Enum

Public Enum XlPageOrientation
    xlPortrait = 1
    xlLandscape = 2
End Enum

Friend Module Failures
    ' Excel raises a bad reference as run-time error 1004 (HRESULT 0x800A03EC).
    Friend Function Error1004(message As String) As Exception
        Return New COMException(message, &H800A03EC)
    End Function

    ' A missing member of a collection is run-time error 9.
    Friend Function Error9() As Exception
        Return New IndexOutOfRangeException("Subscript out of range")
    End Function
End Module

Public Class Application
    Public Property Visible As Boolean
    Public Property UserControl As Boolean
    Public ReadOnly Property Workbooks As Workbooks

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    Public Function InchesToPoints(Inches As Double) As Double
        Return Inches * 72
    End Function

    ' Quitting closes this instance's workbooks without saving them.
    Public Sub Quit()
        Workbooks.CloseAll()
    End Sub
End Class

Public Class [Global]
    Public ReadOnly Property Application As New Application
End Class

Public Class Workbooks
    ' Every workbook open in this process, by full path: opening one that is open gives it back,
    ' which is also what GetObject(path) binds to.
    Private Shared ReadOnly OpenBooks As New Dictionary(Of String, Workbook)(StringComparer.Ordinal)
    Private ReadOnly _application As Application

    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf SaveAll
    End Sub

    Friend Sub New(application As Application)
        _application = application
    End Sub

    Public Function Open(Filename As String) As Workbook
        Dim path = IO.Path.GetFullPath(Filename.Replace("\"c, IO.Path.DirectorySeparatorChar))
        SyncLock OpenBooks
            Dim book As Workbook = Nothing
            If Not OpenBooks.TryGetValue(path, book) Then
                book = New Workbook(path, New XLWorkbook(path), _application)
                OpenBooks(path) = book
            End If
            Return book
        End SyncLock
    End Function

    Friend Sub CloseAll()
        SyncLock OpenBooks
            For Each book In OpenBooks.Values.Where(Function(b) b.Application Is _application).ToList()
                OpenBooks.Remove(book.Path)
            Next
        End SyncLock
    End Sub

    Friend Shared Sub Forget(book As Workbook)
        SyncLock OpenBooks
            OpenBooks.Remove(book.Path)
        End SyncLock
    End Sub

    ' As the user saves a changed workbook in Excel before leaving it, each one still open is
    ' written back to its file when the program ends.
    Private Shared Sub SaveAll(sender As Object, e As EventArgs)
        SyncLock OpenBooks
            For Each book In OpenBooks.Values
                book.SaveChanges()
            Next
        End SyncLock
    End Sub
End Class

Public Class Workbook
    Friend ReadOnly Path As String
    Friend ReadOnly Book As XLWorkbook
    Friend Changed As Boolean
    Public ReadOnly Property Application As Application
    Public ReadOnly Property Worksheets As Sheets
    Public ReadOnly Property Windows As Windows
    Public Property ActiveSheet As Object

    Friend Sub New(path As String, book As XLWorkbook, application As Application)
        Me.Path = path
        Me.Book = book
        Me.Application = application
        Worksheets = New Sheets(book.Worksheets.Select(Function(s) New Worksheet(Me, s)).ToList())
        Windows = New Windows(New Window(Me))
        ActiveSheet = Worksheets(1)
    End Sub

    ' Close(False) drops the changes made since the file was opened.
    Public Sub Close(Optional SaveChanges As Boolean = False)
        If SaveChanges Then Me.SaveChanges()
        Workbooks.Forget(Me)
    End Sub

    Friend Sub SaveChanges()
        If Changed Then
            Book.Save()
            Changed = False
        End If
    End Sub
End Class

Public Class Sheets
    Private ReadOnly _sheets As List(Of Worksheet)

    Friend Sub New(sheets As List(Of Worksheet))
        _sheets = sheets
    End Sub

    ' By name, matched without regard to case as Excel does, or by 1-based position.
    Default Public ReadOnly Property Item(Index As Object) As Worksheet
        Get
            If TypeOf Index Is String Then
                Dim found = _sheets.FirstOrDefault(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If found IsNot Nothing Then Return found
            ElseIf CInt(Index) >= 1 AndAlso CInt(Index) <= _sheets.Count Then
                Return _sheets(CInt(Index) - 1)
            End If
            Throw Error9()
        End Get
    End Property

    Public Sub PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing,
                        Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing,
                        Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing)
        For Each sheet In _sheets
            sheet.Print(Preview IsNot Nothing AndAlso CBool(Preview))
        Next
    End Sub
End Class

Public Class Windows
    Private ReadOnly _window As Window

    Friend Sub New(window As Window)
        _window = window
    End Sub

    ' A workbook opened here has one window.
    Default Public ReadOnly Property Item(Index As Object) As Window
        Get
            If CInt(Index) <> 1 Then Throw Error9()
            Return _window
        End Get
    End Property
End Class

Public Class Window
    Private ReadOnly _book As Workbook
    Public Property Visible As Boolean

    Friend Sub New(book As Workbook)
        _book = book
    End Sub

    Public ReadOnly Property SelectedSheets As Sheets
        Get
            Return New Sheets(New List(Of Worksheet) From {CType(_book.ActiveSheet, Worksheet)})
        End Get
    End Property
End Class

Public Class Worksheet
    Friend ReadOnly Book As Workbook
    Friend ReadOnly Sheet As IXLWorksheet
    Private _protected As Boolean
    Public Property Visible As XlSheetVisibility = XlSheetVisibility.xlSheetVisible
    Public Property DisplayPageBreaks As Boolean
    Public ReadOnly Property PageSetup As New PageSetup

    Friend Sub New(book As Workbook, sheet As IXLWorksheet)
        Me.Book = book
        Me.Sheet = sheet
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return Sheet.Name
        End Get
    End Property

    ' As in Excel, a hidden sheet cannot be activated.
    Public Sub Activate()
        If Visible <> XlSheetVisibility.xlSheetVisible Then Throw Error1004("Activate method of Worksheet class failed")
        Book.ActiveSheet = Me
    End Sub

    ' The protection state is kept; no password is checked.
    Public Sub Protect(Optional Password As Object = Nothing, Optional DrawingObjects As Object = Nothing,
                       Optional Contents As Object = Nothing, Optional Scenarios As Object = Nothing,
                       Optional UserInterfaceOnly As Object = Nothing, Optional AllowFormattingCells As Object = Nothing,
                       Optional AllowFormattingColumns As Object = Nothing, Optional AllowFormattingRows As Object = Nothing)
        _protected = True
    End Sub

    Public Sub Unprotect(Optional Password As Object = Nothing)
        _protected = False
    End Sub

    ' A cell address or area ("P1", "A1:H50"), a defined name of this sheet or of the workbook
    ' that lies on this sheet (matched without regard to case), or the area spanning two ranges.
    Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        Get
            Dim first = If(TypeOf Cell1 Is Range, CType(Cell1, Range), Find(CStr(Cell1)))
            If Cell2 Is Nothing Then Return first
            Dim last = If(TypeOf Cell2 Is Range, CType(Cell2, Range), Find(CStr(Cell2)))
            Return New Range(Me, Math.Min(first.Row, last.Row), Math.Min(first.Column, last.Column),
                             Math.Max(first.LastRow, last.LastRow), Math.Max(first.LastColumn, last.LastColumn))
        End Get
    End Property

    Public ReadOnly Property Cells(RowIndex As Object, ColumnIndex As Object) As Range
        Get
            Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
        End Get
    End Property

    Private Function Find(reference As String) As Range
        Dim key = reference.Trim()
        ' An address is one or two cells of the sheet; "YMS1", past column XFD, is a name.
        Dim corners = key.Replace("$", "").Split(":"c)
        If corners.Length <= 2 AndAlso corners.All(AddressOf XLHelper.IsValidA1Address) Then Return Span(Sheet.Range(key).RangeAddress)
        Dim name As IXLDefinedName = Nothing
        If Sheet.DefinedNames.TryGetValue(key, name) OrElse Sheet.Workbook.DefinedNames.TryGetValue(key, name) Then
            Dim area = name.Ranges.FirstOrDefault()
            If area IsNot Nothing AndAlso area.Worksheet Is Sheet Then Return Span(area.RangeAddress)
        End If
        Throw Error1004("Method 'Range' of object '_Worksheet' failed: " & reference)
    End Function

    Private Function Span(address As IXLRangeAddress) As Range
        Return New Range(Me, address.FirstAddress.RowNumber, address.FirstAddress.ColumnNumber,
                         address.LastAddress.RowNumber, address.LastAddress.ColumnNumber)
    End Function

    ' The print area as plain text: the headers, each row's cell texts, then the footers.
    Friend Sub Print(preview As Boolean)
        Dim area = Range(PageSetup.PrintArea)
        Console.WriteLine("=== " & If(preview, "Preview", "Print") & " " & Name & " " & area.Address() & " ===")
        Console.WriteLine(String.Join(" | ", PageSetup.LeftHeader, PageSetup.CenterHeader, PageSetup.RightHeader).Replace(vbLf, " / "))
        For Each line In Sheet.Range(area.Row, area.Column, area.LastRow, area.LastColumn).Rows()
            Console.WriteLine(String.Join(vbTab, line.Cells().Select(Function(c) c.GetFormattedString())))
        Next
        Console.WriteLine(String.Join(" | ", PageSetup.LeftFooter, PageSetup.CenterFooter, PageSetup.RightFooter).Replace(vbLf, " / "))
    End Sub
End Class

Public Class PageSetup
    Public Property PrintArea As String = ""
    Public Property LeftHeader As String = ""
    Public Property CenterHeader As String = ""
    Public Property RightHeader As String = ""
    Public Property LeftFooter As String = ""
    Public Property CenterFooter As String = ""
    Public Property RightFooter As String = ""
    Public Property LeftMargin As Double
    Public Property RightMargin As Double
    Public Property TopMargin As Double
    Public Property BottomMargin As Double
    Public Property HeaderMargin As Double
    Public Property FooterMargin As Double
    Public Property Orientation As XlPageOrientation = XlPageOrientation.xlPortrait
    Public Property Zoom As Object = 100
    Public Property FitToPagesWide As Object = 1
    Public Property FitToPagesTall As Object = 1
    Public Property BlackAndWhite As Boolean
End Class

Public Class Range
    Private ReadOnly _sheet As Worksheet
    Public ReadOnly Property Row As Integer
    Public ReadOnly Property Column As Integer
    Friend ReadOnly LastRow As Integer
    Friend ReadOnly LastColumn As Integer

    Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, lastRow As Integer, lastColumn As Integer)
        If row < 1 OrElse column < 1 OrElse lastRow > XLHelper.MaxRowNumber OrElse lastColumn > XLHelper.MaxColumnNumber Then
            Throw Error1004("Application-defined or object-defined error")
        End If
        _sheet = sheet
        Me.Row = row
        Me.Column = column
        Me.LastRow = lastRow
        Me.LastColumn = lastColumn
    End Sub

    Private ReadOnly Property Cell As IXLCell
        Get
            Return _sheet.Sheet.Cell(Row, Column)
        End Get
    End Property

    Public Function Offset(Optional RowOffset As Object = 0, Optional ColumnOffset As Object = 0) As Range
        Return New Range(_sheet, Row + CInt(RowOffset), Column + CInt(ColumnOffset), LastRow + CInt(RowOffset), LastColumn + CInt(ColumnOffset))
    End Function

    ' A Double, String, Boolean or Date, or Nothing for an empty cell; formulas are calculated.
    ' Written text that reads as a number is stored as that number, as typing it into Excel
    ' would; "" or Nothing empties the cell.
    Public Property Value As Object
        Get
            Dim content = Cell.Value
            Select Case content.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Number : Return content.GetNumber()
                Case XLDataType.Boolean : Return content.GetBoolean()
                Case XLDataType.DateTime : Return content.GetDateTime()
                Case Else : Return content.ToString()
            End Select
        End Get
        Set(value As Object)
            Dim content As XLCellValue
            Dim number As Double
            If value Is Nothing OrElse TypeOf value Is String AndAlso CStr(value) = "" Then
                content = Blank.Value
            ElseIf TypeOf value Is String AndAlso Double.TryParse(CStr(value), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, number) Then
                content = number
            ElseIf TypeOf value Is String Then
                content = CStr(value)
            ElseIf TypeOf value Is Boolean Then
                content = CBool(value)
            ElseIf TypeOf value Is Date Then
                content = CDate(value)
            Else
                content = CDbl(value)
            End If
            _sheet.Sheet.Range(Row, Column, LastRow, LastColumn).Value = content
            _sheet.Book.Changed = True
        End Set
    End Property

    ' The cell's displayed text.
    Public ReadOnly Property Text As String
        Get
            Return Cell.GetFormattedString()
        End Get
    End Property

    ' In points, taking a character of column width as 5.25 points.
    Public ReadOnly Property Width As Double
        Get
            Return Enumerable.Range(Column, LastColumn - Column + 1).Sum(Function(c) _sheet.Sheet.Column(c).Width * 5.25)
        End Get
    End Property

    ' Selecting only moves the cursor in Excel's window, which this stand-in does not have.
    Public Sub [Select]()
    End Sub

    Public ReadOnly Property Address(Optional RowAbsolute As Boolean = True, Optional ColumnAbsolute As Boolean = True,
                                     Optional ReferenceStyle As XlReferenceStyle = XlReferenceStyle.xlA1) As String
        Get
            Dim first = CellAddress(Row, Column, RowAbsolute, ColumnAbsolute)
            If LastRow = Row AndAlso LastColumn = Column Then Return first
            Return first & ":" & CellAddress(LastRow, LastColumn, RowAbsolute, ColumnAbsolute)
        End Get
    End Property

    Private Shared Function CellAddress(row As Integer, column As Integer, rowAbsolute As Boolean, columnAbsolute As Boolean) As String
        Return If(columnAbsolute, "$", "") & XLHelper.GetColumnLetterFromNumber(column) & If(rowAbsolute, "$", "") & row
    End Function
End Class
