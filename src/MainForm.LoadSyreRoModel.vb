' Opens a SyreRo pretension workbook in Excel alongside a loaded BRIDGframe model, and can
' download an example workbook. The button handler checks FileStatus and PretensionStatus, then
' LoadPretensionFile picks a folder, opens the chosen .xlsx, checks the INFO sheet's version
' against ModelVersion, shows Excel, disables the form and calls LoadPretensionData.
' GetExampleFile and its two event handlers run an asynchronous download, passing the received
' byte count through the shared MyBytes field. LoadData fills project fields, the span list and
' load labels from the wd, ws and wf sheets, sets FileStatus to "Loaded" and re-enables the form.
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

    Private Sub cmdLoadPretension_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdLoadPretension.Click

        ' LoadPretensionFile has no handler of its own, so any error raised inside it lands here
        ' and is reported as the file not being a SyreRo model, whatever the cause.
        On Error GoTo ErrHandler

        Dim MyMsg As String
        Dim OK As Short

        'if Model is not loaded then Exit Sub
        If FileStatus <> "Loaded" Then
            MyMsg = "BRIDGframe Model Must Be Loaded"
            MyMsg += vbCr & "Before Loading a SyreRo Model"
            OK = MsgBox(MyMsg, vbOKOnly + vbApplicationModal + vbDefaultButton1, "SyreRo")
            Exit Sub
        End If

        ' Only the exact status "Loaded" triggers the warning, and Cancel leaves the current
        ' design untouched.
        If PretensionStatus = "Loaded" Then
            MyMsg = "CAUTION, Currently Open Pretension Design Will Be Replaced"
            MyMsg += vbCr & "Press OK to Continue"
            OK = MsgBox(MyMsg, vbOKCancel + vbApplicationModal + vbDefaultButton1, "SyreRo")
            If OK = vbCancel Then Exit Sub
        End If

        LoadPretensionFile()

        Exit Sub

        ErrHandler:
        MsgBox("File Loaded is Not a SyreRo Model", MsgBoxStyle.Information + vbApplicationModal + vbDefaultButton1, "SyreRo")
        Exit Sub

    End Sub

    Private Sub LoadPretensionFile()

        Dim mySub As Short
        Dim BlenLen As Short
        Dim FileLen As Short
        Dim PretensionModelVrsn As String
        Dim mm As String
        Dim rl As String
        Dim ans As String

        ' These two RealSerial values set a fixed folder that differs from the default checked
        ' below, so the folder dialog is skipped for them.
        If RealSerial = "ACE4_2E81_7027_EBB7." Or RealSerial = "170668801124" Then
            PretensionPath = "C:\Users\Default\Documents\BRIDGframe\ "
        Else
            PretensionPath = My.Settings.MyPretensionPath
        End If

        ' The folder dialog appears only while the saved setting is still the default Documents
        ' folder; the choice is saved, so later runs skip it. If the dialog is cancelled,
        ' PretensionPath stays at the default and the open dialog starts there.
        If PretensionPath = "C:\Users\Default\Documents\" Then

            Dim dlg = New FolderBrowserDialog()
            dlg.Description = "SyreRo --- Select / Create Folder to Save Excel Model Files"
            Dim result As DialogResult = dlg.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                PretensionPath = dlg.SelectedPath
                My.Settings.MyPretensionPath = PretensionPath
                My.Settings.Save()
                lbPretensionPath.Text = PretensionPath
                ans = MsgBox("Click OK to Download Example Workbook (SyreRo Example v" & ModelVersion & ".zip)", vbOKCancel, "SyreRo")
                ' Choosing download returns without opening a workbook.
                If ans = MsgBoxResult.Ok Then
                    GetExampleFile()
                    Exit Sub
                End If
            End If
        Else
            lbPretensionPath.Text = PretensionPath
        End If

        ' open SyreRo Model
        CommonDialog1Open.Reset()
        CommonDialog1Open.Title = "Open SyreRo Excel Model"
        CommonDialog1Open.InitialDirectory = PretensionPath
        CommonDialog1Open.Filter = "Excel Files (*.xlsx)|*.xlsx"
        CommonDialog1Open.FilterIndex = 2
        ' Cancelling the open dialog returns with MyPreFile unchanged.
        If CommonDialog1Open.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MyPreFile = CommonDialog1Open.FileName
        Else
            Exit Sub
        End If

        ' extract PretensionPath from  MyPreFile
        mySub = 1
        ' mySub ends one past the last separator. For "C:\a\b.xlsx" (11 chars) the last "\" is at
        ' 5, so mySub is 6, the path is Left(…, 4) = "C:\a" with no trailing backslash, and the
        ' file name is Right(…, 6) = "b.xlsx".
        FileLen = Len(MyPreFile)
        Do
            ' InStr returns 0 once no separator lies at or after mySub, and each pass restarts one
            ' past the last match.
            BlenLen = InStr(mySub, MyPreFile, IO.Path.DirectorySeparatorChar)
            If BlenLen = 0 Then Exit Do
            mySub = BlenLen + 1
        Loop
        ' mySub stays 1 when the name holds no separator, and then the labels keep their previous
        ' text.
        If mySub > 1 Then
            PretensionPath = Microsoft.VisualBasic.Left(MyPreFile, mySub - 2)
            lbPretensionPath.Text = PretensionPath
            lbPretensionFilename.Text = Microsoft.VisualBasic.Right(MyPreFile, FileLen - mySub + 1)
        End If

        Dim isOpen As Boolean = False

        Dim pretensionfilename As String
        Dim activePreFile As String = ""

        pretensionfilename = System.IO.Path.GetFileName(MyPreFile)

        ' Any process whose main window title contains the file name counts as having it open.
        ' GetObject then binds to that workbook instead of opening it in a second Excel instance.
        For Each Process As Process In Process.GetProcesses

            activePreFile = Process.MainWindowTitle
            If activePreFile.Contains(pretensionfilename) Then
                isOpen = True
                Exit For
            End If

        Next

        If isOpen = True Then
            xlBook = GetObject(MyPreFile)
        Else
            ' A new Excel application started through interop is hidden until Visible is set
            ' further down.
            xlBook = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(MyPreFile)
        End If

        ' A workbook without an INFO sheet raises an error here, which reaches the click handler's
        ' message.
        wi = xlBook.Worksheets("INFO")

        ' The INFO sheet must have a "Project" named range. The cell six rows below it and one
        ' column left must show the label "SyreRo Version:", and the cell six rows below
        ' "Project" holds the version. The displayed Text is compared, not the underlying value.
        If wi.Range("Project").Offset(6, -1).Text <> "SyreRo Version:" Then
            MsgBox("File Loaded is Not a SyreRo Model", MsgBoxStyle.Information + vbApplicationModal + vbDefaultButton1, "SyreRo")
            ' With UserControl off, the Excel instance is not left under the user's control once
            ' the program releases it. An instance started here is quit.
            xlBook.Application.UserControl = False
            If isOpen = False Then xlBook.Application.Quit()
            Exit Sub
        End If

        ' pickup and check SyreRo model version number
        PretensionModelVrsn = wi.Range("Project").Offset(6, 0).Text

        ' An empty ModelVersion skips the check, and "OK" only shows an informational note. Any
        ' other value must equal the workbook's version text exactly.
        If ModelVersion = vbNullString Then
            '  do nothing
        ElseIf ModelVersion = "OK" Then
            mm = "Hey Sam - Model Version: " & PretensionModelVrsn
            mm += vbCr & "this version has NOT been confirmed to be current"
            MsgBox(mm, vbOKOnly + vbInformation + vbApplicationModal + vbDefaultButton1, "SyreRo")
        ElseIf PretensionModelVrsn <> ModelVersion Then
            ' On a mismatch Excel is shown and the file name label cleared, but LoadPretensionData
            ' is never called. Choosing OK starts the example download.
            Me.Hide()
            xlBook.Application.Visible = True
            Me.Show()
            xlBook.Application.UserControl = False
            lbPretensionFilename.Text = ""
            mm = "Model is Obsolete - Version " & ModelVersion & " Required"
            mm += vbCr & "Click OK Download"
            mm += vbCr & "or Click Cancel"
            rl = MsgBox(mm, vbOKCancel + vbApplicationModal + vbDefaultButton1, "SyreRo")
            If rl = 1 Then
                lbPath.Text = FilePath
                GetExampleFile()
            End If
            Exit Sub
        End If

        ' Excel and the workbook's first window are made visible with INFO active before the form
        ' reappears.
        Me.Hide()
        xlBook.Application.Visible = True

        xlBook.Windows(1).Visible = True
        wi.Activate()
        Me.Show()

        ' Re-enabling the form is left to later code; in this file only LoadData sets Enabled back
        ' to True.
        Me.Enabled = False
        LoadPretensionData()

    End Sub

    Private Sub GetExampleFile()
        '  provides for Online download of example workbook

        Dim Client As Net.WebClient
        Client = New Net.WebClient
        Dim blnAnswer As String

        Dim dFileZip As String
        ' The zip path uses FilePath and the same name as the download target. A failed delete
        ' returns before any download starts, while declining the delete still goes on to download
        ' to the same path.
        dFileZip = FilePath & "/SyreRo Example v" & ModelVersion & ".zip"
        If System.IO.File.Exists(dFileZip) Then
            blnAnswer = MsgBox("Click OK to Delete Existing Copy of SyreRo Example v" & ModelVersion & ".zip", vbOKCancel + vbApplicationModal + vbDefaultButton1, "SyreRo")
            If blnAnswer = vbOK Then
                Try
                    System.IO.File.Delete(dFileZip)
                Catch eX As System.IO.IOException
                    MsgBox("Unable to Delete", MsgBoxStyle.Exclamation + vbApplicationModal + vbDefaultButton1, "SyreRo")
                    Exit Sub
                Catch eX As System.Exception
                    MsgBox(eX.Message, MsgBoxStyle.Exclamation + vbApplicationModal + vbDefaultButton1, "SyreRo")
                    Exit Sub
                End Try
            End If
        End If

        ' A new WebClient is built on each call. DownloadFileAsync returns at once, and progress
        ' and completion arrive only through these two handlers.
        AddHandler Client.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler Client.DownloadFileCompleted, AddressOf client_DownloadCompleted
        ProgressBar1.Visible = True
        lbProgress.Visible = True

        ' The URL is the DownloadAddress setting followed directly by the file name, so the
        ' setting must end with its own separator.
        Client.DownloadFileAsync(New Uri(My.Settings.DownloadAddress & "SyreRo Example v" & ModelVersion & ".zip"), FilePath & "/SyreRo Example v" & ModelVersion & ".zip")

    End Sub

    Private Sub client_ProgressChanged(sender As Object, e As Net.DownloadProgressChangedEventArgs)

        ' show progress of file download
        Dim bytesIn As Double = Double.Parse(e.BytesReceived.ToString())
        Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        Dim percentage As Double = bytesIn / totalBytes * 100
        ' The last count is kept so the completion handler can tell whether anything arrived.
        MyBytes = e.BytesReceived

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        If totalBytes > 0 Then ProgressBar1.Value = Integer.Parse(Math.Truncate(percentage).ToString())

    End Sub

    Private Sub client_DownloadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)

        Dim MyMsg As String
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        ProgressBar1.Visible = False
        lbProgress.Visible = False
        ' Completion fires for failed or cancelled downloads too; those are not a success, even
        ' when some bytes were received.
        If MyBytes > 0 And e.Error Is Nothing And Not e.Cancelled Then
            ' Success only reveals cmdUnzip; extracting the archive is left to that button.
            cmdUnzip.Visible = True
            MyMsg = "Download Complete"
            MyMsg += vbCr & "Click the Unzip Button"
        Else
            MyMsg = "File NOT Downloaded - check Internet Connection, turn off Firewall or"
            MyMsg += vbCr & "download from SyreRo Downloads page"
        End If

        MsgBox(MyMsg, vbOKOnly + vbInformation + vbApplicationModal + vbDefaultButton1, "SyreRo")

    End Sub

    ''' <summary>
    ''' Reads from the wd, ws and xlFrame workbook objects, so those must be set before this runs.
    ''' FileStatus is set first and stays "Loaded" even if a later read fails.
    ''' </summary>
    Private Sub LoadData()

        On Error GoTo ErrHandler

        Dim NmbrSpans As Short
        Dim mm As String

        FileStatus = "Loaded"

        ' identify # spans

        tbProject0.Text = wd.Range("PName").Value
        tbProject1.Text = wd.Range("PNumber").Value
        tbProject2.Text = wd.Range("PClient").Value
        tbProject3.Text = wd.Range("PFirm").Value
        tbProject4.Text = wd.Range("PDesigner").Value
        tbProject5.Text = wd.Range("PDate").Value

        DivSuper = wd.Range("DivSuper").Value
        NmbrSpans = wd.Range("NmbrSpans").Value

        ws = xlFrame.Worksheets("ws")

        coSpan.Items.Clear()

        ' Cells D3 to D5 of ws hold one entry per span, and only spans whose value is "3" are
        ' offered in coSpan. NmbrSpans limits the rows read: with 2 spans only D3 and D4 are
        ' checked, and D5 is checked only when it equals 3.
        If ws.Range("D3").Value = "3" Then coSpan.Items.Add("1")
        If NmbrSpans > 1 Then
            If ws.Range("D4").Value = "3" Then coSpan.Items.Add("2")
        End If
        If NmbrSpans = 3 Then
            If ws.Range("D5").Value = "3" Then coSpan.Items.Add("3")
        End If

        ' With no eligible span the whole program ends through End right after the message.
        If coSpan.Items.Count = 0 Then
            mm = "At least 1 Span must be Concrete Deck on Pretensioned Girders"
            mm += vbCr & "Design Not Possible - SyreRo will now End"
            Call MsgBox(mm, vbOKOnly + vbInformation + vbApplicationModal + vbDefaultButton1, "SyreRo")
            End
        End If

        ' add Dead Load titles for by Side
        wf = xlFrame.Worksheets("DEAD")

        ' The DEAD sheet names the three dead loads. The SIDL sheet's four names fill two sets of
        ' labels, so both tabs show the same titles.
        lb1LD1.Text = wf.Range("DeadD1").Value
        lb1LD2.Text = wf.Range("DeadD2").Value
        lb1LD3.Text = wf.Range("DeadD3").Value

        wf = xlFrame.Worksheets("SIDL")

        lb1LU1.Text = wf.Range("SIDL1").Value
        lb1LU2.Text = wf.Range("SIDL2").Value
        lb1LU3.Text = wf.Range("SIDL3").Value
        lb1LU4.Text = wf.Range("SIDL4").Value

        lb2L2.Text = wf.Range("SIDL1").Value
        lb2L3.Text = wf.Range("SIDL2").Value
        lb2L4.Text = wf.Range("SIDL3").Value
        lb2L5.Text = wf.Range("SIDL4").Value

        SSTab1.Focus()

        Me.Enabled = True
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        Exit Sub

        ' Any error in LoadData restores the cursor and shows the form without re-enabling it,
        ' then reports the error number and description.
        ErrHandler:
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Me.Show()
        MsgBox("Error Number - LoadData() " & Err.Number & " " & Err.Description, vbExclamation + vbApplicationModal + vbDefaultButton1, "BRIDGsteel")

    End Sub

End Class
