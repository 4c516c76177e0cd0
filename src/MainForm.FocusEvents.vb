' Handles focus and position events of the main form. When the tab control loses focus after a
' model is loaded, it reads design settings from the workbook's WS1 sheet, picks a row of LFTable
' from them, sets the synchronize buttons for the selected tab, and enables or disables that tab
' and every later one by the row's "Y" flags. Two text box handlers share EnterTime so that a
' click soon after entering still selects all the text. Each move of the form is recorded in
' MainLocation.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub SSTab1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SSTab1.LostFocus
        Dim Tab As Short
        Dim ActiveControl As String
        Dim SheetICF As String = ""
        Dim CB_I1 As String
        Dim msg As String = ""

        On Error GoTo ErrorHandler


        ' Nothing is done before the BRIDGframe model is loaded or while loading. If xlBook is
        ' Nothing, error 91 follows and is reported as a missing spreadsheet.
        If Loading = False And FileStatus = "Loaded" Then
            Tab = SSTab1.SelectedIndex

            ' Clicks on the pretension path and filename labels and the browse and load buttons
            ' leave tab state untouched.
            ActiveControl = Me.ActiveControl.Name


            '.....Exit subs for unique button clicks
            If ActiveControl = "lbPretensionPath" Or ActiveControl = "lbPretensionFilename" Then Exit Sub
            If ActiveControl = "cmdBrowse" Or ActiveControl = "cmdLoad" Then Exit Sub
        Else
            Exit Sub
        End If

        ws1 = xlBook.Worksheets("WS1")
        SheetICF = ws1.Range("DesignFor").Value
        CB_I1 = ws1.Range("_cbI1").Value


        ' SheetICF is a string, so VB converts it for these numeric comparisons. For example,
        ' SheetICF "2" with CB_I1 "1" gives MyRow 3. If no case matches, MyRow keeps its earlier
        ' value.
        If SheetICF = 1 Then MyRow = 1                  '...2000
        If SheetICF = 2 And CB_I1 = "" Then MyRow = 2  '...2007
        If SheetICF = 2 And CB_I1 = "1" Then MyRow = 3  '...2010  No Huge Strands
        If SheetICF = 3 Then MyRow = 4                  '...2012
        If SheetICF = 4 Then MyRow = 5                  '...2015

        '.....Set Synchronize Buttons based on Lo Rel
        If Tab = 1 Or Tab = 0 Then
            cmdSyncI.Enabled = True
        ElseIf Tab = 5 Then
            cmdSyncL1.Enabled = True
        ElseIf Tab = 6 Then
            cmdSyncL2.Enabled = True
        ElseIf Tab = 7 Then
            cmdSyncL3.Enabled = True
        ElseIf Tab = 8 Then
            cmdSyncL4.Enabled = True
        ElseIf Tab = 9 Then
            cmdSyncL5.Enabled = True
        Else
            cmdSyncL1.Enabled = False
            cmdSyncL2.Enabled = False
            cmdSyncL3.Enabled = False
            cmdSyncL4.Enabled = False
            cmdSyncL5.Enabled = False
        End If

        '4/26/2014 - Added for Loading Tabs with N/A (grayed out on Gen info page)
        '4/30/2014 - Added for LRFD Tab selectively turn on/off
        Dim TabLFD As Short
        ' Only the selected tab and the tabs after it, up to 15, are updated. Tabs before it keep
        ' their state.
        For TabLFD = Tab To 15
            If LFTable(MyRow, TabLFD) = "Y" Then
                EnableTab(CStr(CInt(TabLFD)))
            Else
                DisableTab(CStr(CInt(TabLFD)))
            End If
        Next TabLFD


        Exit Sub
ErrorHandler:
        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Brings the form to the front before the message box.
        Me.Show()   '2/16/2016 - For some emsg boxes, form pops to back
        Select Case Err.Number
            Case -2147417848
                msg = "Looks like you closed the BP Example file (Case -2147417848)"
                msg = msg & vbCr & "Please Load new XL files BEFORE closing old ones"
                msg = msg & vbCr & "Click the Load button again to Load a new file"
                MsgBox(msg, MsgBoxStyle.Exclamation, "SyreRo")
            Case 462
                msg = "Looks like you closed the BP Example file (Case 462)"
                msg = msg & vbCr & "Please Load new XL files BEFORE closing old ones"
                msg = msg & vbCr & "Click the Load button again to Load a new file"
                MsgBox(msg, MsgBoxStyle.Exclamation, "SyreRo")
            Case 91
                MsgBox("SyreRo Model Speadsheet NOT Found (Case 91)")
            Case Else
                msg = "Error Number (SSTab1 LostFocus) " & Err.Number & " " & Err.Description
                msg = msg & vbCr & "SyreRo will now End"
                MsgBox(msg, MsgBoxStyle.Exclamation, "SyreRo")
                End
        End Select
    End Sub

    Private Sub AutoSelectEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' EnterTime is seconds since midnight. AutoSelectClick compares against it.
        EnterTime = DateAndTime.Timer
        CType(sender, TextBox).SelectionStart = 0
        CType(sender, TextBox).SelectionLength = Len(CType(sender, TextBox).Text)
    End Sub

    Private Sub AutoSelectClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DeltaTime As Double
        Dim ClickTime As Double

        ClickTime = DateAndTime.Timer
        DeltaTime = ClickTime - EnterTime

        ' A click within 0.25 s of entering would otherwise move the caret and drop the selection
        ' made on Enter, so the whole text is selected again.
        If DeltaTime < 0.25 Then
            CType(sender, TextBox).SelectionStart = 0
            CType(sender, TextBox).SelectionLength = Len(CType(sender, TextBox).Text)
        End If
    End Sub

    Private Sub MainForm_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps the form's current desktop position in MainLocation.
        MainLocation = Me.DesktopLocation
    End Sub
End Class
