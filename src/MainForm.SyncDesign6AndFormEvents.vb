' Copies shear-friction inputs for the Design 6 tab from the form into the SHEAR2 worksheet of an
' open Excel workbook, searches for a minimum reinforcing area and marks the stage as done. The
' same file also handles form load and close, and turns the per-tab synchronize buttons on and
' off. The Design 6 click checks the Design 3 and Design 5 sync buttons before it proceeds, and
' EnableTab and DisableTab set those same buttons. SyncError holds the last error text, which
' lb3_12 shows. The worksheets are unprotected before writing and protected again on the normal
' path and after a type-mismatch error.
Option Strict Off
Option Explicit On
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the message in a warning box, stores it in the shared SyncError field for the tab
    ''' label and returns True so the caller can flag an input error.
    ''' </summary>
    Function SyncD6Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "SyreRo")
        SyncD6Error = True
        SyncError = EM
    End Function
	
    ''' <summary>
    ''' Each input is checked and then written to a named SHEAR2 cell. The minimum area is then
    ''' found by trial against the WS1 Error2 cell, and the stage is marked complete only when no
    ''' input error was flagged.
    ''' </summary>
    Private Sub cmdSyncD6_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSyncD6.Click
        Dim ST1 As String
        Dim ST2 As String
        Dim newinputerror As Boolean
        Dim Count As Integer
        Dim errext As Short
        ' If leaving design on page 1 - Require a re-validation of model loads
        ' Error handler

        On Error GoTo ErrorHandler

        ' Return if Design has not been done on Tab 13
        If obStage1.Checked = True And cmdSyncD3.Enabled = True Then
            MsgBox("The Design 3 Tab Is Not Synchronized", MsgBoxStyle.Exclamation, "SyreRo")
            SSTab1.SelectedIndex = 11
            Exit Sub
        End If
        If obStage2.Checked = True And cmdSyncD5.Enabled = True Then
            MsgBox("The Design 5 Tab Is Not Synchronized", MsgBoxStyle.Exclamation, "SyreRo")
            SSTab1.SelectedIndex = 13
            Exit Sub
        End If
        ' BackTo1 is read after the load check; when it is set, the user is sent to tab index 1
        ' and nothing is written.
        If ValidIgnore = False Then
            LoadsValidCheck()
            If BackTo1 = True Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If
        Cursor.Current = Cursors.WaitCursor
        ' The form stays disabled while Excel is written to, and both exit paths enable it again.
        Me.Enabled = False

        ' Open Spreadsheet model
        ww = xlBook.Worksheets("WS1")
        ww.Unprotect("SHEET_PASSWORD_PLACEHOLDER")
        ws = xlBook.Worksheets("SHEAR2")
        ws.Unprotect("SHEET_PASSWORD_PLACEHOLDER")

        ' Percentage of Developed Shear
        ST1 = "Percentage of Developed Shear Friction Reinforcing... Is INVALID"
        ' A blank entry passes the check, and Val turns it into 0. Negative or non-numeric text
        ' flags an error, but the value is still written.
        If Not (IsNumeric(tb6D0.Text) Or tb6D0.Text = "") Or Val(tb6D0.Text) < 0 Then newinputerror = SyncD5Error(ST1)
        ws.Range("DevShear").Value = Format$(Val(tb6D0.Text), "####0.00")
        ' Area of Shear Friction Reinforcing
        ST1 = "Area Of Shear Friction Reinforcing... Is INVALID"
        If Not (IsNumeric(tb6D1.Text) Or tb6D1.Text = "") Or Val(tb6D1.Text) < 0 Then newinputerror = SyncD5Error(ST1)
        ws.Range("tb6D1").Value = Format$(Val(tb6D1.Text), "####0.00")
        ' Contact area between girder and deck 
        ST1 = "Contact Area Between Girder & Deck... Is INVALID"
        If Not (IsNumeric(tb6D2.Text) Or tb6D2.Text = "") Or Val(tb6D2.Text) < 0 Then newinputerror = SyncD5Error(ST1)
        ws.Range("tb6D2").Value = Format$(Val(tb6D2.Text), "####0.00")
        'Unfactored Permanent Load
        ST1 = "Unfactored Permanent Load... Is INVALID"
        If Not (IsNumeric(tb6D3.Text) Or tb6D3.Text = "") Or Val(tb6D3.Text) < 0 Then newinputerror = SyncD5Error(ST1)
        ws.Range("tb6D3").Value = Format$(Val(tb6D3.Text), "####0.0")
        ' yield strength steel Reinf
        ws.Range("cb6D1").Value = Format$(Val(cb6D1.Text), "####0.00")
        'type of diaphragm
        ws.Range("cb6D2").Value = cb6D2.Text
        ' dist from 0 to max moment
        ST1 = "Distance from Zero Moment To Max. Moment... Is INVALID"
        If Not (IsNumeric(tb6D4.Text) Or tb6D4.Text = "") Or Val(tb6D4.Text) < 0 Then newinputerror = SyncD5Error(ST1)
        ws.Range("tb6D4").Value = Format$(Val(tb6D4.Text), "####0.0")
        ' The entered area is overwritten with 0 to start the search. The user's value is still in
        ' tb6D1.Text and is put back later if they choose it.
        ws.Range("tb6D1").Value = 0
        Count = 0
        ' Find minimum shear reinforcing - calculate
        Do Until ww.Range("Error2").Value = 0
            ws.Range("tb6D1").Value = ws.Range("tb6D1").Value + 100
            Count = Count + 1
            ' The search stops after 3000 steps (an area of 300000), and the user's entry is
            ' restored.
            If Count > 3000 Then
                ws.Range("tb6D1").Value = tb6D1.Text
                Exit Do
            End If
        Loop
        ' The failure message appears only when the step limit was hit and the sheet still reports
        ' an error. Otherwise the user chooses between the calculated area and their own.
        If Count > 3000 And ww.Range("Error2").Value > 0 Then
            MsgBox("Unable To Calculate Minimum Area", MsgBoxStyle.Information, "SyreRo")
        Else
            ST2 = "Minimum Area Of Shear Friction Reinforcing " & ws.Range("tb6D1").Value
            ST2 = ST2 + Chr(13) + "Click OK to Use Calculated Minimum"
            ST2 = ST2 + Chr(13) + "Click Cancel to Use Area Entered (" + tb6D1.Text + ")"
            errext = MsgBox(ST2, MsgBoxStyle.OkCancel, "SyreRo")
            If errext = MsgBoxResult.Ok Then
                tb6D1.Text = ws.Range("tb6D1").Value
            Else
                ws.Range("tb6D1").Value = tb6D1.Text
            End If
        End If
        ' Check if error in input
        If ww.Range("Error2").Value > 0 Then
            ST2 = "Error on SHEAR2 Worksheet"
            ST2 = ST2 + Chr(13) + "Press OK to Fix Design, Press Cancel to Ignore"
            errext = MsgBox(ST2, MsgBoxStyle.OkCancel, "SyreRo")
            If errext = MsgBoxResult.Ok Then
                ST1 = "Correct Errors Reported"
                newinputerror = True
            End If
        End If

        ' When an input error is flagged, the stage is not marked and the button stays enabled, so
        ' the user can fix the inputs and synchronize again.
        If newinputerror = True Then
            lb3_12.Text = SyncError
        Else
            ww.Range("Stage1").Value = "1"
            cmdSyncD6.Enabled = False
            lb3_12.Text = ""
            SSTab1.SelectTab(16)
        End If

        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")
        ww.Protect("SHEET_PASSWORD_PLACEHOLDER")
        SSTab1.Focus()
        Cursor.Current = Cursors.Default
        Me.Enabled = True
        Exit Sub
ErrorHandler:
        Cursor.Current = Cursors.Default
        Me.Enabled = True
        ' The handler re-enables the form first. A disconnected-workbook error exits without
        ' re-protecting the sheets, and any unexpected error ends the program.
        Select Case Err.Number
            Case -2147417848
                MsgBox("Model Speadsheet Not Found")
                Exit Sub
            Case 13
                MsgBox(ST1, MsgBoxStyle.Exclamation, "SyreRo")
            Case Else
                ST2 = "Error Number (cmdSyncD6) " & Err.Number & " " & Err.Description
                ST2 = ST2 + Chr(13) + "SyreRo will now End"
                MsgBox(ST2, MsgBoxStyle.Exclamation, "SyreRo")
                End
        End Select
        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")
        ww.Protect("SHEET_PASSWORD_PLACEHOLDER")
    End Sub
	
    ''' <summary>
    ''' Loading is set before shutdown. Handing Excel's UserControl back to False lets the
    ''' automation instance close when released, and any failure there is ignored because the
    ''' workbook may never have been opened.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        Loading = True

        Try
            xlBook.Application.UserControl = False
        Catch ex As Exception
        End Try
        Me.Dispose()
        End
    End Sub
    Private Sub MainForm_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' Access Level
        Dim ST1 As String

        ' Builds the license text from the serial number and status, and includes the expiry date
        ' only while it has not passed.
        ST1 = "Harbourline Engineering Software Inc." + Chr(13) + Chr(13)
        ST1 = ST1 + "Computer ID " & SerialNum & Chr(13)
        If ExpDate >= Today Then ST1 = ST1 + "Expiry Date " & ExpDate & Chr(13)
        ST1 = ST1 + "License Status " & RegStatus
        Label7.Text = ST1
        FileStatus = ""
        lbPath.Text = FilePath + " "
        AcceptButton = cmdLoadPretension
        MainLocation = Me.DesktopLocation
        SSTab1.SelectedIndex = 0
        ProgressBar1.Visible = False
        lbProgress.Visible = False
        SplashScreen.Close()
        Me.Show()
        Dim ctl As Control
        Dim gb As Control
        ' Adds auto-select handlers to text boxes that sit directly on a tab page or inside a
        ' group box on one. Text boxes nested any deeper get no handler.
        For Each ctl In SSTab1.Controls

            If TypeOf ctl Is System.Windows.Forms.TabPage Then
                For Each gb In ctl.Controls
                    If TypeOf gb Is System.Windows.Forms.TextBox Then
                        AddHandler gb.Enter, AddressOf AutoSelectEnter
                        AddHandler gb.Click, AddressOf AutoSelectClick
                    End If
                    If TypeOf gb Is System.Windows.Forms.GroupBox Then
                        For Each tb As Control In gb.Controls
                            If TypeOf tb Is System.Windows.Forms.TextBox Then
                                AddHandler tb.Enter, AddressOf AutoSelectEnter
                                AddHandler tb.Click, AddressOf AutoSelectClick

                            End If
                        Next
                    End If
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Fills rows 1 to 5 of LFTable with Y or N flags. The columns used (2 to 4 and 10 to 15) are
    ''' the same tab numbers that EnableTab and DisableTab accept.
    ''' </summary>
    Private Sub BuildTable()
        ' Fix to LFTable
        LFTable(1, 2) = "Y"
        LFTable(1, 3) = "Y"
        LFTable(1, 4) = "Y"
        LFTable(1, 10) = "Y"
        LFTable(1, 11) = "Y"
        LFTable(1, 12) = "Y"
        LFTable(1, 13) = "N"
        LFTable(1, 14) = "N"
        LFTable(1, 15) = "Y"

        LFTable(2, 2) = "N"
        LFTable(2, 3) = "N"
        LFTable(2, 4) = "N"
        LFTable(2, 10) = "N"
        LFTable(2, 11) = "N"
        LFTable(2, 12) = "N"
        LFTable(2, 13) = "Y"
        LFTable(2, 14) = "Y"
        LFTable(2, 15) = "Y"

        LFTable(3, 2) = "N"
        LFTable(3, 3) = "N"
        LFTable(3, 4) = "N"
        LFTable(3, 10) = "N"
        LFTable(3, 11) = "N"
        LFTable(3, 12) = "N"
        LFTable(3, 13) = "Y"
        LFTable(3, 14) = "Y"
        LFTable(3, 15) = "N"

        LFTable(4, 2) = "N"
        LFTable(4, 3) = "N"
        LFTable(4, 4) = "N"
        LFTable(4, 10) = "N"
        LFTable(4, 11) = "Y"
        LFTable(4, 12) = "Y"
        LFTable(4, 13) = "N"
        LFTable(4, 14) = "N"
        LFTable(4, 15) = "N"

        LFTable(5, 2) = "N"
        LFTable(5, 3) = "N"
        LFTable(5, 4) = "N"
        LFTable(5, 10) = "N"
        LFTable(5, 11) = "N"
        LFTable(5, 12) = "N"
        LFTable(5, 13) = "Y"
        LFTable(5, 14) = "Y"
        LFTable(5, 15) = "N"
    End Sub
    ''' <summary>
    ''' Tab is compared as a string, and any value not listed does nothing. Tabs "13" and "14" both
    ''' enable the Design 5 button but write to different labels.
    ''' </summary>
    Private Sub EnableTab(ByVal Tab As String)
        If Tab = "2" Then
            cmdSyncP1.Enabled = True
            lb3_2.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "3" Then
            cmdSyncP2.Enabled = True
            lb3_3.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "4" Then
            cmdSyncP3.Enabled = True
            lb3_4.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "10" Then
            cmdSyncD1.Enabled = True
            lb3_7.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "11" Then
            cmdSyncD2.Enabled = True
            lb3_8.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "12" Then
            cmdSyncD3.Enabled = True
            lb3_9.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "13" Then
            cmdSyncD5.Enabled = True
            lb3_10.Text = "Click Synchronize on the Design 5 tab to Update " + lbPretensionFilename.Text
        ElseIf Tab = "14" Then
            cmdSyncD5.Enabled = True
            lb3_11.Text = "Click to Update " + lbPretensionFilename.Text
        ElseIf Tab = "15" Then
            cmdSyncD6.Enabled = True
            lb3_12.Text = "Click to Update " + lbPretensionFilename.Text
        End If
    End Sub
    ''' <summary>
    ''' This mirrors EnableTab: it clears the label and disables the button for each tab string it
    ''' handles, so the sync check in cmdSyncD6 sees that tab as synchronized.
    ''' </summary>
    Private Sub DisableTab(ByVal Tab As String)
        If Tab = "2" Then
            cmdSyncP1.Enabled = False
            lb3_2.Text = ""
        ElseIf Tab = "3" Then
            cmdSyncP2.Enabled = False
            lb3_3.Text = ""
        ElseIf Tab = "4" Then
            cmdSyncP3.Enabled = False
            lb3_4.Text = ""
        ElseIf Tab = "10" Then
            cmdSyncD1.Enabled = False
            lb3_7.Text = ""
        ElseIf Tab = "12" Then
            cmdSyncD3.Enabled = False
            lb3_9.Text = ""
        ElseIf Tab = "13" Then
            cmdSyncD5.Enabled = False
            lb3_10.Text = ""
        ElseIf Tab = "14" Then
            cmdSyncD5.Enabled = False
            lb3_11.Text = ""
        ElseIf Tab = "15" Then
            cmdSyncD6.Enabled = False
            lb3_12.Text = ""
        End If
    End Sub
End Class
