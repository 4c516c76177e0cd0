' Copies the material-property entries from this form into named cells of the workbook's "INFO"
' sheet, checking each entry as it goes, and reads loss coefficients from a frame workbook by
' linear interpolation. The click handler checks a field, writes it, and moves to the next field.
' Each failed check goes through SyncP1Error, which sets the shared SyncError and lets the handler
' latch ErrorF. The "INFO" and "SECT1" sheets are unprotected before any writes and protected
' again on the normal exit and after a handled error.
Option Strict Off
Option Explicit On

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Reads the cell at row MyRow and column Off from the named range, then the cell one row
    ''' below, and blends them by IFactor. MyRow, IFactor and xlFrame must already be set before
    ''' this is called.
    ''' </summary>
    Function Interpolate(ByVal WSheet As String, ByVal Rng As String, ByVal Off As Integer) As Single
        'Interpolates Prestress Loss Coefficients from Frame using IFactor
        wf = xlFrame.Worksheets(WSheet)
        Interpolate = wf.Range(Rng).Offset(MyRow, Off).Value 'PJ8
        Dim M1 As Single = wf.Range(Rng).Offset(MyRow + 1, Off).Value
        ' For example, with values 10 and 14 and IFactor 0.25, the result is 10 + (14 - 10) * 0.25
        ' = 11.
        Interpolate += (M1 - Interpolate) * IFactor
    End Function
    ''' <summary>
    ''' Returns True so callers can write "ErrorF = SyncP1Error(...)" to latch a failure. SyncError
    ''' keeps only the latest message, and that message is what ends up in lb3_2.
    ''' </summary>
    Function SyncP1Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
        SyncP1Error = True
        SyncError = EM
    End Function
    Private Sub cmdSyncP1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncP1.Click
        Dim ErrorF As Boolean
        On Error GoTo L0
        ' If the input sync button is still enabled, the input stage has not been synced yet, so
        ' the user is sent to tab index 1 before anything is written.
        If cmdSyncI.Enabled = True Then
            MsgBox("The Input is Not Synchronized", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            SSTab1.SelectedIndex = 1 'Tab "GirderTendons"
            Exit Sub
        End If
        ' When ValidIgnore is False, the load check runs, and a True BackTo1 afterwards returns
        ' the user to tab 1.
        If ValidIgnore = False Then
            Call LoadsValidCheck()
            If BackTo1 = True Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If
        ' Both sheets stay unprotected from here until the Protect calls at the end or in the
        ' handler.
        wi = xlBook.Worksheets("INFO")
        wi.Unprotect("SHEET_PASSWORD_PLACEHOLDER")
        ws = xlBook.Worksheets("SECT1")
        ws.Unprotect("SHEET_PASSWORD_PLACEHOLDER")
        Dim M1 As String
        M1 = "Prestressing Resistance Factor is INVALID"
        ' A failed check only latches ErrorF. The Val result is still written, so every field is
        ' checked and each bad one gets its own message box.
        If Not IsNumeric(tbProp1.Text) Or Val(tbProp1.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Value = Format(Val(tbProp1.Text), "####0.00")
        M1 = "Concrete Resistance Factor is INVALID"
        If Not IsNumeric(tbProp2.Text) Or Val(tbProp2.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Offset(1, 0).Value = Format(Val(tbProp2.Text), "####0.00")
        M1 = "Rebar Resistance Factor is INVALID"
        If Not IsNumeric(tbProp3.Text) Or Val(tbProp3.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Offset(2, 0).Value = Format(Val(tbProp3.Text), "####0.00")
        wi.Range("Materials").Offset(3, 0).Value = comboProp4.Text
        M1 = "Young's Modulus of Prestressing is INVALID"
        If Not IsNumeric(tbProp5.Text) Or Val(tbProp5.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Offset(4, 0).Value = Format(Val(tbProp5.Text), "####0.0")
        M1 = "Yield Strength of Rebar is INVALID"
        If Not IsNumeric(tbProp6.Text) Or Val(tbProp6.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Offset(5, 0).Value = Format(Val(tbProp6.Text), "####0.0")
        M1 = "Young's Modulus of Rebar is INVALID"
        If Not IsNumeric(tbProp7.Text) Or Val(tbProp7.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Offset(6, 0).Value = Format(Val(tbProp7.Text), "####0.0")
        M1 = "Girder Concrete Strength is INVALID"
        If Not IsNumeric(tbProp10.Text) Or Val(tbProp10.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Materials").Offset(8, 0).Value = Format(Val(tbProp10.Text), "####0.0")
        M1 = "Concrete Strength at Transfer is INVALID"
        If Not IsNumeric(tbProp12.Text) Or Val(tbProp12.Text) < 0 Then ErrorF = SyncP1Error(M1)
        M1 = "Concrete Strength at Cutting of Temporary Prestressing is INVALID"
        ' A blank tbProp13 passes this check, and its Val of 0 is used below to mean there is no
        ' temporary prestressing.
        If Not (IsNumeric(tbProp13.Text) Or tbProp13.Text = "") Or Val(tbProp13.Text) < 0 Then ErrorF = SyncP1Error(M1)
        M1 = "Age of Concrete at Transfer is INVALID"
        If Not IsNumeric(tbProp14.Text) Or Val(tbProp14.Text) < 0 Then ErrorF = SyncP1Error(M1)
        wi.Range("Prop14").Value = Format(Val(tbProp14.Text), "####0.00")
        ' These limits apply only when comboCodeExc reads "BC".
        If Val(tbProp10.Text) > 55 And comboCodeExc.Text = "BC" Then 'PJ4
            M1 = "Girder Concrete Strength is INVALID for BC (exceeds 55 MPa)"
            ErrorF = SyncP1Error(M1)
        End If
        If Val(tbProp12.Text) > 37.5 And comboCodeExc.Text = "BC" Then 'PJ4
            M1 = "Concrete Strength at Transfer is INVALID for BC (exceeds 37.5 MPa)"
            ErrorF = SyncP1Error(M1)
        End If
        ' For example, 25 at cutting with 30 at transfer raises the error, while a blank or 0 at
        ' cutting skips the check.
        If Val(tbProp13.Text) > 0 And Val(tbProp13.Text) < Val(tbProp12.Text) Then 'PJ8
            M1 = "Concrete Strength at Cutting of Temporary Strands"
            M1 += vbCr + "must be > than Concrete Strength at Transfer"
            ErrorF = SyncP1Error(M1)
        End If
        ' The temporary-prestressing group box is shown only when a positive cutting strength is
        ' entered.
        If Val(tbProp13.Text) > 0 Then
            wi.Range("Prop13").Value = Format(Val(tbProp13.Text), "####0.00")
            wi.Range("Prop12").Value = Format(Val(tbProp12.Text), "####0.00")
            gbTempPre.Visible = True
        Else
            wi.Range("Prop12").Value = Format(Val(tbProp13.Text), "####0.00")
            wi.Range("Prop13").Value = Format(Val(tbProp12.Text), "####0.00")
            gbTempPre.Visible = False
        End If 'PJ8
        ' On success the sync button is disabled to mark this stage as done, the form moves to tab
        ' 3, and SetVis runs.
        If ErrorF = True Then
            lb3_2.Text = SyncError
        Else
            cmdSyncP1.Enabled = False : lb3_2.Text = ""
            SSTab1.SelectTab(3)
            SetVis() 'PJ7
        End If
        wi.Protect("SHEET_PASSWORD_PLACEHOLDER")
        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")
        SSTab1.Focus() : System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub
' This handler runs for any runtime error raised after the On Error line above.
L0:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default : Me.Show()
        Select Case Err.Number
            Case -2147417848
                MsgBox("Model Speadsheet NOT Found") : Exit Sub
            ' Case 13 shows M1, which holds the message for the field most recently checked, then
            ' continues on to reprotect the sheets.
            Case 13
                MsgBox(M1, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
            ' Any other error shows its number and description, then ends the program.
            Case Else
                Dim ErrorString As String
                ErrorString = "Error Number (cmdSyncP1) " & Err.Number & " " & Err.Description
                ErrorString += vbCr & "SyreRo will now End"
                MsgBox(ErrorString, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
                End
        End Select
        wi.Protect("SHEET_PASSWORD_PLACEHOLDER")
        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")
    End Sub
    ''' <summary>
    ''' Follows the same pattern as SyncP1Error: it shows EM, returns True, and records EM in
    ''' SyncError.
    ''' </summary>
    Function SyncP2Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
        SyncP2Error = True
        SyncError = EM
    End Function
End Class
