' Validates the girder end-region section entries on tab 3 and writes them into the "SECT2"
' worksheet of the open workbook. Properties 2 must already be synchronized. Each text box is
' checked and then written, starting at the "GirderEnd" cell, so one bad field does not stop the
' rest from being written. Cross-checks against span length and midspan inertia follow. Only if no
' check fails is the button disabled and the user moved on to the next tab.
Partial Friend Class MainForm
  Inherits System.Windows.Forms.Form
#Region "Tab 3 Properties 3"
  Private Sub cmdSyncP3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncP3.Click
    Dim bSyncP3Error As Boolean

    Dim Text1 As String
    On Error GoTo ErrHand

    ' An enabled sync button means that tab still holds unsynchronized edits, the same signal this
    ' method sets for itself when it disables cmdSyncP3.
    If cmdSyncP2.Enabled Then
      MsgBox("The Properties 2 Tab is Not Synchronized", MsgBoxStyle.Exclamation, "SyreRo")
      SSTab1.SelectedIndex = 3
      Exit Sub
    End If

    If Not ValidIgnore Then
      LoadsValidCheck()
      If BackTo1 Then Call SSTab1.SelectTab(1) : Exit Sub
    End If

    ww = xlBook.Worksheets("WS1")
    ws = xlBook.Worksheets("SECT2")
    ' The sheet must be unprotected before any cell is written, and it is protected again once all
    ' fields are stored.
    ws.Unprotect(Password:="SHEET_PASSWORD_PLACEHOLDER")

    Text1 = "Width of Girder Top Flange is INVALID"
    'TOP FLANGE WIDTH
    If Not IsNumeric(tbSE1.Text) Or Val(tbSE1.Text) < 0 Then
      ' bSyncP3Error takes the result of SyncP3Error only when a check fails, so a later passing
      ' field leaves an earlier failure in place.
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ' Val keeps any leading number, so text such as "12.345abc" is written as "12.3" even when
    ' flagged.
    ws.Range("GirderEnd").Value = Format(Val(tbSE1.Text), "####0.0")
    Text1 = "Depth of Girder Top Flange is INVALID"
    'TOP FLANGE DEPTH
    If Not IsNumeric(tbSE2.Text) Or Val(tbSE2.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(1, 0).Value = Format(Val(tbSE2.Text), "####0.0")
    Text1 = "Width of Girder Bottom Flange is INVALID"
    'BOTTOM FLANGE WIDTH
    If Not IsNumeric(tbSE3.Text) Or Val(tbSE3.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(2, 0).Value = Format(Val(tbSE3.Text), "####0.0")
    Text1 = "Depth of Girder Bottom Flange is INVALID"
    'BOTTOM FLANGE DEPTH
    If Not IsNumeric(tbSE4.Text) Or Val(tbSE4.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(3, 0).Value = Format(Val(tbSE4.Text), "####0.0")
    Text1 = "Total Width of Webs is INVALID"
    'TOTAL WEB WIDTH
    If Not IsNumeric(tbSE5.Text) Or Val(tbSE5.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(4, 0).Value = Format(Val(tbSE5.Text), "####0.0")
    Text1 = "Area of Girder is INVALID"
    'AREA OF GIRDER
    If Not IsNumeric(tbSE6.Text) Or Val(tbSE6.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(6, 0).Value = Format(Val(tbSE6.Text), "####0.0")
    Text1 = "Inertia of Girder is INVALID"
    'INERTIA OF GIRDER
    If Not IsNumeric(tbSE7.Text) Or Val(tbSE7.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(7, 0).Value = Format(Val(tbSE7.Text), "####0.0")
    Text1 = "N.A. to Bottom of Girder is INVALID"
    'NEUTRAL AXIS TO BOTTOM OF GIRDER
    If Not IsNumeric(tbSE8.Text) Or Val(tbSE8.Text) > 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("GirderEnd").Offset(8, 0).Value = Format(Val(tbSE8.Text), "####0.0")
    Text1 = "Length of End Region... is INVALID"
    'LENGTH OF THE END REGION
    If Not (IsNumeric(tbSE9.Text) Or tbSE9.Text = "") Or Val(tbSE9.Text) < 0 Then
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ws.Range("tbSE9").Value = Format(Val(tbSE9.Text), "####0.00")
    wi = xlBook.Worksheets("INFO")
    ' For example, a span length of 100 sets a limit of 50, so an end region of 60 fails.
    If Val(tbSE9.Text) > (ww.Range("SpanLength").Value / 2) Then
      Text1 = "End Region Length Must Be <= Span Length / 2 (" & (ww.Range("SpanLength").Value / 2) & ")"
      bSyncP3Error = SyncP3Error(Text1)
    End If
    ' The end-region inertia (tbSE7) is compared with the midspan value in tbSM6 and must not be
    ' smaller.
    If Val(tbSE7.Text) < Val(tbSM6.Text) Then
      Text1 = "End Region Girder Properties must be"
      Text1 = Text1 & vbCr & ">= Midspan Region Girder Properties"
      bSyncP3Error = SyncP3Error(Text1)
      Text1 = "Correct Errors Reported"
    End If
    ws.Protect(Password:="SHEET_PASSWORD_PLACEHOLDER")
    ws = xlBook.Worksheets("SECT1")
    ' The label is refreshed from SECT1 after the SECT2 writes, so it shows the workbook's result
    ' for DECKbe.
    lb4D1.Text = Format((ws.Range("DECKbe").Value), "####0.0")
    If bSyncP3Error Then
      lb3_4.Text = "Synchronization Failed - Correct Errors Reported"
    Else
      cmdSyncP3.Enabled = False
      lb3_4.Text = ""
      SSTab1.SelectTab(5)
      SetVis()
    End If

    ws.Protect(Password:="SHEET_PASSWORD_PLACEHOLDER")
    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    Exit Sub
ErrHand:
    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    Me.Show()
    Select Case Err.Number
      Case -2147417848
        MsgBox("Model Speadsheet Not Found")
        Exit Sub
      ' Error 13 is a type mismatch, and Text1 still holds the message for the field being
      ' processed when it occurred.
      Case 13
        MsgBox(Text1, MsgBoxStyle.Exclamation, "SyreRo")
      Case Else
        Dim msg As String
        msg = "Error Number (cmdSyncP3) " & Err.Number & " " & Err.Description
        msg = msg & vbCr & "SyreRo will now End"
        MsgBox(msg, MsgBoxStyle.Exclamation, "SyreRo")
        End
    End Select
    ws.Protect(Password:="SHEET_PASSWORD_PLACEHOLDER")
  End Sub
#End Region
End Class
