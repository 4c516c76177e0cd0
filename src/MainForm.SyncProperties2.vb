' Copies the girder and deck section properties entered on the Properties 2 tab into named ranges
' on the INFO, SECT1 and WS1 worksheets of the open workbook in xlBook. It first requires the
' Properties 1 tab to be synchronized when Stage 1 is selected, and it runs the load validity
' check unless ValidIgnore is set. Each numeric field is range-checked through an error helper
' that returns a flag. The value is written to the sheet even when the check fails. The sheets are
' unprotected for the writes and protected again afterwards.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub cmdSyncP2_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdSyncP2.Click
        On Error GoTo ErrorHandler
        ' A still-enabled cmdSyncP1 means Properties 1 has not been synchronized, so this sync
        ' stops and shows that tab.
        If obStage1.Checked And cmdSyncP1.Enabled Then
            MsgBox("The Properties 1 Tab is Not Synchronized", MsgBoxStyle.Exclamation, "SyreRo")
            SSTab1.SelectedIndex = 2
            Exit Sub
        End If
        ' BackTo1 is read after LoadsValidCheck runs; when it is set, the user is sent back to tab
        ' 1 and nothing is written.
        If Not ValidIgnore Then
            Call LoadsValidCheck()
            If BackTo1 Then
                SSTab1.SelectTab(1)
                Exit Sub
            End If
        End If
        wi = xlBook.Worksheets("INFO")
        wi.Unprotect("<sheet-password>")
        ws = xlBook.Worksheets("SECT1")
        ws.Unprotect("<sheet-password>")
        ww = xlBook.Worksheets("WS1")
        ww.Unprotect("<sheet-password>")
        ' The girder type label goes in the cell one row above the Girder range, and the flange
        ' and web values fill the rows below it.
        If obExtGirder.Checked Then
            ws.Range("Girder").Offset(-1, 0).Value = "Exterior"
        Else
            ws.Range("Girder").Offset(-1, 0).Value = "Interior"
        End If
        ws.Range("NakedGirder").Value = comboNG.Text
        If cbPrestressed.Checked Then
            ww.Range("Prestressed").Value = "Yes"
        Else
            ww.Range("Prestressed").Value = "No"
        End If
        ' bChanged starts False and becomes True when any field fails its check. Invalid text is
        ' still written: Val takes only the leading number, so "12abc" is written as "12.0" and
        ' "abc" as "0.0".
        Dim bChanged As Boolean
        Dim myError As String = "Width of Girder Top Flange is INVALID"
        If Not IsNumeric(tbSM1.Text) Or Val(tbSM1.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Value = Format(Val(tbSM1.Text), "####0.0")
        myError = "Depth of Girder Top Flange is INVALID"
        If Not IsNumeric(tbSM2.Text) Or Val(tbSM2.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(1, 0).Value = Format(Val(tbSM2.Text), "####0.0")
        myError = "Width of Girder Bottom Flange is INVALID"
        If Not IsNumeric(tbSM12.Text) Or Val(tbSM12.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(2, 0).Value = Format(Val(tbSM12.Text), "####0.0")
        myError = "Depth of Girder Bottom Flange is INVALID"
        If Not IsNumeric(tbSM13.Text) Or Val(tbSM13.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(3, 0).Value = Format(Val(tbSM13.Text), "####0.0")
        myError = "Total Width of Webs is INVALID"
        If Not IsNumeric(tbSM3.Text) Or Val(tbSM3.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(4, 0).Value = Format(Val(tbSM3.Text), "####0.0")
        myError = "Depth of Girder is INVALID"
        If Not IsNumeric(tbSM4.Text) Or Val(tbSM4.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(5, 0).Value = Format(Val(tbSM4.Text), "####0.0")
        myError = "Area of Girder is INVALID"
        If Not IsNumeric(tbSM5.Text) Or Val(tbSM5.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(6, 0).Value = Format(Val(tbSM5.Text), "####0.0")
        myError = "Inertia of Girder is INVALID"
        If Not IsNumeric(tbSM6.Text) Or Val(tbSM6.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(7, 0).Value = Format(Val(tbSM6.Text), "####0.0")
        myError = "N.A. to Bottom of Girder is INVALID"
        ' The sign test is reversed here, so this distance must be zero or negative: "-15.2"
        ' passes and "3" is flagged.
        If Not IsNumeric(tbSM7.Text) Or Val(tbSM7.Text) > 0 Then bChanged = SyncP2Error(myError)
        ws.Range("Girder").Offset(8, 0).Value = Format(Val(tbSM7.Text), "####0.0")
        myError = "Effective Deck Width, B Interior is INVALID"
        ' The deck width and haunch fields may be left blank. Val("") is 0, so a blank Bint is
        ' written as "0.000", with three decimals instead of one.
        If Not (IsNumeric(tbSM8.Text) Or tbSM8.Text = "") Or Val(tbSM8.Text) < 0 Then bChanged = SyncP2Error(myError)
        ww.Range("Bint").Value = Format(Val(tbSM8.Text), "####0.000")
        ' The exterior deck width is checked only for an exterior girder, but Bext is written in
        ' both cases.
        If obExtGirder.Checked Then
            myError = "Effective Deck Width, B Exterior is INVALID"
            If Not (IsNumeric(tbSM9.Text) Or tbSM9.Text = "") Or Val(tbSM9.Text) < 0 Then bChanged = SyncP2Error(myError)
        End If
        ww.Range("Bext").Value = Format(Val(tbSM9.Text), "####0.000")
        myError = "Height of Deck Haunch is INVALID"
        If Not (IsNumeric(tbSM11.Text) Or tbSM11.Text = "") Or Val(tbSM11.Text) < 0 Then bChanged = SyncP2Error(myError)
        ws.Range("DeckH").Value = Format(Val(tbSM11.Text), "####0.0")
        ' On success the button is disabled, which marks this tab as synchronized in the same way
        ' cmdSyncP1.Enabled is tested at the top; on failure the tab stays open with SyncError
        ' shown.
        If bChanged Then
            lb3_3.Text = SyncError
        Else
            SSTab1.SelectTab(4)
            cmdSyncP2.Enabled = False
            lb3_3.Text = ""
        End If
        wi.Protect("<sheet-password>")
        ws.Protect("<sheet-password>")
        ww.Protect("<sheet-password>")
        SSTab1.Focus()
        Cursor.Current = Cursors.Default
        Exit Sub
ErrorHandler:
        Cursor.Current = Cursors.Default
        Me.Show()
        ' Error 13, a type mismatch, shows myError, which names the field being handled when it
        ' was raised, and then falls through to protect the sheets again. Unlisted errors report
        ' their number and end the program.
        Select Case Err.Number
            Case -2147417848
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub
            Case 13
                MsgBox(myError, MsgBoxStyle.Exclamation, "SyreRo")
            Case Else
                Dim errmsg As String
                errmsg = "Error Number (cmdSyncP2) " & Err.Number & " " & Err.Description
                errmsg &= vbCr & "SyreRo will now End"
                MsgBox(errmsg, MsgBoxStyle.Exclamation, "SyreRo")
                End
        End Select
        wi.Protect("<sheet-password>")
        ws.Protect("<sheet-password>")
        ww.Protect("<sheet-password>")
    End Sub
    ''' <summary>
    ''' Shows the message and returns True so that a caller can assign the result straight to its
    ''' error flag.
    ''' </summary>
    Public Function SyncP3Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "SyreRo")
        Return True
    End Function
End Class
