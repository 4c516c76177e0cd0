Option Strict Off
Option Explicit On

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form


    Private Sub cmdSyncL4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncL4.Click
        ' ErrFlag starts False. Only a failed check assigns it, taking the return value of
        ' SyncL4Error, and a later passing check never clears it, so one bad box decides the final
        ' status.
        Dim ErrFlag As Boolean
        ' An error in any write jumps straight to ErrHandler, so the sheet unprotected at that
        ' moment is only reprotected at the end of the handler.
        On Error GoTo ErrHandler
        Dim errMessage As String
        errMessage = "Non-numeric value entered"

        ' Sheet K is written in two passes, here and again for drying shrinkage, with Soil and
        ' Wind in between. Each sheet is protected again before ws is pointed at the next one.
        ws = xlBook.Worksheets("K")
        ws.Unprotect("SHEET_PASSWORD_PLACEHOLDER")

        'Thermal expansion values
        If Not IsNumeric(tb4L11.Text) Then 'Check that input is numeric
            ' A failed check does not skip the write below. The text is still put into the cell,
            ' and ErrFlag is only read once every sheet has been written.
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("ThExp").Value = tb4L11.Text
        '
        If Not IsNumeric(tb4L12.Text) Then ErrFlag = SyncL4Error(errMessage)
        ' Girder blocks on sheet K are 10 rows apart. With ThExp at row 5, the three girders go to
        ' rows 5, 15 and 25.
        ws.Range("ThExp").Offset(10, 0).Value = tb4L12.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L13.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThExp").Offset(20, 0).Value = tb4L13.Text

        'Thermal diffusivity
        If Not IsNumeric(tb4L21.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("ThCont").Value = tb4L21.Text
        '
        If Not IsNumeric(tb4L22.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThCont").Offset(10, 0).Value = tb4L22.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L23.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThCont").Offset(20, 0).Value = tb4L23.Text

        'Inc Solar/gross area
        If Not IsNumeric(tb4L31.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("ThGsummer").Value = tb4L31.Text
        '
        If Not IsNumeric(tb4L32.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThGsummer").Offset(10, 0).Value = tb4L32.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L33.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThGsummer").Offset(20, 0).Value = tb4L33.Text

        'Incr groundtemp (prestress area)
        If Not IsNumeric(tb4L41.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("ThGwinterP").Value = tb4L41.Text
        '
        If Not IsNumeric(tb4L42.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThGwinterP").Offset(10, 0).Value = tb4L42.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L43.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThGwinterP").Offset(20, 0).Value = tb4L43.Text

        'Incr groundtemp (non-prestress area)
        If Not IsNumeric(tb4L51.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("ThGwinterN").Value = tb4L51.Text
        '
        If Not IsNumeric(tb4L52.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThGwinterN").Offset(10, 0).Value = tb4L52.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L53.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("ThGwinterN").Offset(20, 0).Value = tb4L53.Text

        'Day creep rate prestress
        If Not IsNumeric(tb4L61.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("DCRP").Value = tb4L61.Text
        '
        If Not IsNumeric(tb4L62.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("DCRP").Offset(10, 0).Value = tb4L62.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L63.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("DCRP").Offset(20, 0).Value = tb4L63.Text

        'Day creep rate continuity
        If Not IsNumeric(tb4L71.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("PCRP").Value = tb4L71.Text
        '
        If Not IsNumeric(tb4L72.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("PCRP").Offset(10, 0).Value = tb4L72.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L73.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("PCRP").Offset(20, 0).Value = tb4L73.Text

        'Shrinkage
        If Not IsNumeric(tb4L81.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("Shrinkage").Value = tb4L81.Text
        '
        If Not IsNumeric(tb4L82.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("Shrinkage").Offset(10, 0).Value = tb4L82.Text 'Adjust these values for large number of girders
        '
        If Not IsNumeric(tb4L83.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("Shrinkage").Offset(20, 0).Value = tb4L83.Text
        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")

        'SOIL SPREADSHEET
        ws = xlBook.Worksheets("Soil")
        ws.Unprotect("SHEET_PASSWORD_PLACEHOLDER")

        'Incr Solar
        If Not IsNumeric(tb4L91.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("SoilExp").Value = tb4L91.Text
        '
        If Not IsNumeric(tb4L92.Text) Then ErrFlag = SyncL4Error(errMessage)
        ' Soil blocks are 8 rows apart, so the offsets are 0, 8 and 16.
        ws.Range("SoilExp").Offset(8, 0).Value = tb4L92.Text
        '
        If Not IsNumeric(tb4L93.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("SoilExp").Offset(16, 0).Value = tb4L93.Text

        'Contraction
        If Not IsNumeric(tb4L101.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("SoilCont").Value = tb4L101.Text
        '
        If Not IsNumeric(tb4L102.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("SoilCont").Offset(8, 0).Value = tb4L102.Text
        '
        If Not IsNumeric(tb4L103.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("SoilCont").Offset(16, 0).Value = tb4L103.Text

        'soil temp unknown (non gasket temps)
        If Not IsNumeric(tb4L111.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("SoilNoTemp").Value = tb4L111.Text
        '
        If Not IsNumeric(tb4L112.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("SoilNoTemp").Offset(8, 0).Value = tb4L112.Text
        '
        If Not IsNumeric(tb4L113.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("SoilNoTemp").Offset(16, 0).Value = tb4L113.Text

        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")
        'WIND SPREADSHEET
        ws = xlBook.Worksheets("Wind")
        ws.Unprotect("SHEET_PASSWORD_PLACEHOLDER")

        'Down wind
        If Not IsNumeric(tb4L121.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("WindDn").Value = tb4L121.Text
        '
        If Not IsNumeric(tb4L122.Text) Then ErrFlag = SyncL4Error(errMessage)
        ' Wind blocks are 5 rows apart, so the offsets are 0, 5 and 10. WindDnS and WindUpS use
        ' the same spacing from their own named cells.
        ws.Range("WindDn").Offset(5, 0).Value = tb4L122.Text
        '
        If Not IsNumeric(tb4L123.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindDn").Offset(10, 0).Value = tb4L123.Text
        '
        If Not IsNumeric(tb4L124.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindDnS").Value = tb4L124.Text
        '
        If Not IsNumeric(tb4L125.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindDnS").Offset(5, 0).Value = tb4L125.Text
        '
        If Not IsNumeric(tb4L126.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindDnS").Offset(10, 0).Value = tb4L126.Text

        'Up wind
        If Not IsNumeric(tb4L131.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("WindUp").Value = tb4L131.Text
        '
        If Not IsNumeric(tb4L132.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindUp").Offset(5, 0).Value = tb4L132.Text
        '
        If Not IsNumeric(tb4L133.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindUp").Offset(10, 0).Value = tb4L133.Text
        '
        If Not IsNumeric(tb4L134.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindUpS").Value = tb4L134.Text
        '
        If Not IsNumeric(tb4L135.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindUpS").Offset(5, 0).Value = tb4L135.Text
        '
        If Not IsNumeric(tb4L136.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("WindUpS").Offset(10, 0).Value = tb4L136.Text
        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")

        ' This is the second pass over sheet K, so it has to be unprotected again.
        ws = xlBook.Worksheets("K")
        ws.Unprotect("SHEET_PASSWORD_PLACEHOLDER")
        'Drying Shrinkage
        If Not IsNumeric(tb4L161.Text) Then 'Check that input is numeric
            ErrFlag = SyncL4Error(errMessage)
        End If
        ws.Range("DShrink").Value = tb4L161.Text
        '
        If Not IsNumeric(tb4L162.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("DShrink").Offset(10, 0).Value = tb4L162.Text
        '
        If Not IsNumeric(tb4L163.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("DShrink").Offset(20, 0).Value = tb4L163.Text
        '
        If Not IsNumeric(tb4L164.Text) Then ErrFlag = SyncL4Error(errMessage)
        ' These two values go one column right of DShrink. The first shares row offset 20 with the
        ' third girder's value, and the second is 29 rows down.
        ws.Range("DShrink").Offset(20, 1).Value = tb4L164.Text
        '
        If Not IsNumeric(tb4L165.Text) Then ErrFlag = SyncL4Error(errMessage)
        ws.Range("DShrink").Offset(29, 1).Value = tb4L165.Text
        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")

        'if errors were caught display Error message
        If ErrFlag Then
            ' The error path skips disabling the sync button, so the user can correct the input
            ' and sync again.
            lbL4Status.Text = SyncError
            GoTo Cleanup
        End If

        'Actions if sync was successful
        cmdSyncL4.Enabled = False
        lbL4Status.Text = ""
        ' Only the first checked stage option is acted on. Stages 2 and 4 both go to tab 13.
        If obStage1.Checked Then
            SSTab1.SelectTab(10) 'Jump to Stress History
        ElseIf obStage2.Checked Then
            SSTab1.SelectTab(13) 'Live loads
        ElseIf obStage3.Checked Then
            SSTab1.SelectTab(11) 'Jump to Stage 2
        ElseIf obStage4.Checked Then
            SSTab1.SelectTab(13) 'Jump to Service
        End If
' Both the error-flag path and the success path arrive here with ws still pointing at sheet K.
Cleanup:
        'section for code to execute whether or not and error occurs

        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")

        SSTab1.Focus()
        ' The cursor is reset here and in the handler, so every exit except the two MsgBox exits
        ' in the handler passes through a reset.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub
ErrHandler:
        'section for code to respond to error conditions
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Show()
        ' Err 13 is the VB type-mismatch error. It shows the non-numeric message and then falls
        ' through to the reprotect below.
        Select Case Err.Number
            Case -2147417848
                MsgBox("Model Speadsheet NOT Found")
                ' This returns without reaching the Protect call at the end of the handler.
                Exit Sub
            Case 13
                MsgBox(errMessage, MsgBoxStyle.Exclamation, "SyreRo")
            Case Else
                ' Any other error is reported with its number and description, then End terminates
                ' the whole application.
                Dim msg As String = "Error Number (cmdSyncL4) " & Err.Number & " " & Err.Description
                msg += vbCr & "SyreRo will now End"
                MsgBox(msg, MsgBoxStyle.Exclamation, "SyreRo")
                End
        End Select

        ws.Protect("SHEET_PASSWORD_PLACEHOLDER")

    End Sub

End Class
