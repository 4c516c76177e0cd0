' Opens a BRIDGframe Excel workbook and connects it to the form, then hands over to LoadData.
' LoadFile takes the folder from settings, or asks for one and saves it, and lets the user choose
' an .xlsm file. It shows the file's folder and name in labels. It then attaches to an Excel
' process whose window title contains the file name, or starts a new Excel, and takes the DEFINE
' sheet into wd. Any error is handled at FileExit, which puts the form back and reports by error
' number; some errors end the program.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Interop
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

	Public WithEvents Label301 As Label
	Public WithEvents Label173 As Label
	Public WithEvents lb3_10 As Label
	Public WithEvents Label91 As Label
	Public WithEvents cmdSyncL5 As Button
	Public WithEvents lbL5Status As Label
	Public WithEvents cmdSyncD2 As Button
	Public WithEvents cbStr3Bonded As CheckBox
	Public WithEvents cbStr3Bonded2 As CheckBox
	Public WithEvents Label311 As Label

	''' <summary>
	''' When FileStatus is "Loaded", OK falls through to End and closes the whole program, and
	''' Cancel changes nothing. Any other status opens a file. Errors jump to an empty label, so
	''' they are ignored.
	''' </summary>
	Private Sub cmdLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoad.Click
		On Error GoTo FileExit
		Dim FileOld As String
		Dim Message As String
		Dim Ans As Short
		FileOld = lbFilename.Text
		If FileStatus = "Loaded" Then
			Message = "Press OK to End SyreRo (required to load new BRIDGframe file)"
			Message = Message & vbCr & "Press Cancel to continue with " & FileOld
			Ans = MsgBox(Message, vbOKCancel, "SyreRo")
			If Ans = vbCancel Then Exit Sub
		Else
			LoadFile()
			Exit Sub
		End If
		End


FileExit:

	End Sub

	Private Sub LoadFile()
		Dim SlashLast, SlashNext, Length As Short
		Dim ErrStr, Message As String
		On Error GoTo FileExit
		' The folder depends on whether RealSerial equals either of two fixed values.
		If RealSerial = "ACE4_2E81_7027_EBB7." Or RealSerial = "170668801124" Then
			FilePath = "C:\Users\Default\Documents\BRIDGframe\ "
		Else
			FilePath = My.Settings.BRIDGframePath
		End If
		' The folder browser appears only when the path is exactly this default, and the chosen
		' folder is saved for later runs.
		If FilePath = "C:\Users\Default\Documents\" Then
			Dim MyFolder As New FolderBrowserDialog
			MyFolder.Description = "BRIDGframe --- Select Folder where BRIDGframe Excel Model Files are Saved"
			Dim Ans As DialogResult = MyFolder.ShowDialog()
			If Ans = System.Windows.Forms.DialogResult.OK Then
				FilePath = MyFolder.SelectedPath
				My.Settings.BRIDGframePath = FilePath
				My.Settings.Save()
				lbPath.Text = FilePath
			End If
		End If
		CommonDialog1Open.Title = "Open BRIDGframe Excel Model"
		CommonDialog1Open.InitialDirectory = FilePath
		CommonDialog1Open.Filter = "Excel Files (*.xlsm)|*.xlsm"
		CommonDialog1Open.FilterIndex = 2
		If CommonDialog1Open.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			MyFile = CommonDialog1Open.FileName
		Else
			Exit Sub
		End If
		' SlashLast ends one past the last separator. For "C:\M\a.xlsm" (length 11) it ends at 6,
		' so the path is Left(4) = "C:\M" and the name is Right(6) = "a.xlsm".
		SlashLast = 1
		Length = Len(MyFile)
		Do
			SlashNext = InStr(SlashLast, MyFile, IO.Path.DirectorySeparatorChar)
			If SlashNext = 0 Then Exit Do
			SlashLast = SlashNext + 1
		Loop
		' This is only true when the name holds at least one separator; otherwise nothing is
		' opened.
		If SlashLast > 1 Then
			lbPath.Text = Strings.Left(MyFile, SlashLast - 2)
			lbFilename.Text = Strings.Right(MyFile, (Length - SlashLast) + 1)

			' While the processes are searched errors are skipped and execution goes on with the
			' next line; a failure while opening the workbook or finding its DEFINE sheet jumps to
			' FileExit again.
			On Error Resume Next
			Dim FileSpec, FileTitle As String
			Dim WinExistFlag As Boolean
			WinExistFlag = False
			FileTitle = IO.Path.GetFileName(MyFile)
			' A match needs only the file name inside some window title, and a process whose title
			' cannot be read is skipped because of Resume Next.
			For Each pControl As Process In Process.GetProcesses
				FileSpec = pControl.MainWindowTitle
				If FileSpec.Contains(FileTitle) Then
					WinExistFlag = True
					Exit For
				End If
			Next
			' FileExit turns these back, re-enabling the form and resetting the cursor after a
			' failure.
			Me.Enabled = False
			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

			On Error GoTo FileExit
			If WinExistFlag = True Then
				' GetObject with a path binds to the workbook that is already open instead of
				' opening a second copy.
				xlFrame = GetObject(MyFile)
			Else
				Dim xlApp As Excel.Application = New Excel.Application
				xlFrame = xlApp.Workbooks.Open(MyFile)
			End If

			' If the workbook has no DEFINE sheet this raises error 9, which is reported below as
			' not being a BRIDGframe file.
			wd = xlFrame.Worksheets("DEFINE")

			Me.Hide()
			xlFrame.Application.Visible = True
			xlFrame.Windows(1).Visible = True
			wd.Activate()
			Me.Show()
			' LoadData is reached only after xlFrame and wd have been set.
			LoadData()
		End If
		Exit Sub
FileExit:
		Cursor.Current = System.Windows.Forms.Cursors.Default
		Me.Show()
		Me.Enabled = True
		' Errors 429 and any unlisted number end the program. Error 432 clears the file name and
		' FileStatus. Error 9 leaves both as they are.
		Select Case Err.Number
			Case 429
				'Workbook is already open and locked (set to read only)
				MsgBox("File is Locked (Read Only) - SyreRo will now end", MsgBoxStyle.Exclamation, "SyreRo")
				lbFilename.Text = ""
				FileStatus = ""
				End
			Case 432
				'File not found
				MsgBox("File Not Found", MsgBoxStyle.Exclamation, "SyreRo")
				lbFilename.Text = ""
				FileStatus = ""
			Case 9
				MsgBox("File Loaded is NOT a BRIDGframe File", MsgBoxStyle.Exclamation, "SyreRo")
			Case Else
				ErrStr = "Error Number " & Err.Number & " " & Err.Description
				ErrStr = ErrStr & vbCr & "SyreRo will now end"
				MsgBox(ErrStr, MsgBoxStyle.Exclamation, "SyreRo")
				End
		End Select

	End Sub

	''' <summary>
	''' Only OK stores the path now shown in lbPath, updating both FilePath and the saved setting.
	''' </summary>
	Private Sub cmdPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPath.Click
		Dim Message As String
		Dim iAns As Short
		Message = "Press OK to Change Default BRIDGframe Path to:"
		Message = Message & vbCr & lbPath.Text
		iAns = MsgBox(Message, vbOKCancel, "SyreRo")
		If iAns = vbOK Then
			FilePath = lbPath.Text
			My.Settings.BRIDGframePath = FilePath
			My.Settings.Save()
		End If
	End Sub

End Class
