Imports System.Reflection

''' <summary>
''' Drives MainForm as a user does, in the child process: opens a control's tab, clicks, types,
''' and answers the modal windows the program opens (message boxes, the folder and file dialogs)
''' from a timer, which keeps ticking inside their modal loops. Each window met is written to the
''' output as "DIALOG text".
''' </summary>
Friend Class Ui
    Private Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Class Answer
        Public Match As String
        Public Act As Action(Of Form)
    End Class

    Private Shared ReadOnly Answers As New List(Of Answer)
    Private Shared ReadOnly Unexpected As New List(Of String)
    Private Shared ReadOnly Answered As New HashSet(Of Form)
    Private Shared Watcher As Timer
    Public Shared Main As SyreRo.MainForm

    Friend Shared Sub Start(form As SyreRo.MainForm)
        Main = form
        Watcher = New Timer With {.Interval = 100}
        AddHandler Watcher.Tick, AddressOf Watch
        Watcher.Start()
    End Sub

    ' A test fails on a window it did not expect, or on an expected one that never came.
    Friend Shared Sub Finish()
        Assert.True(Unexpected.Count = 0, "unexpected windows: " & String.Join(" | ", Unexpected))
        Assert.True(Answers.Count = 0, "windows that never came: " & String.Join(" | ", Answers.Select(Function(a) a.Match)))
    End Sub

    ''' <summary>The next message box whose text contains match is answered with result.</summary>
    Public Shared Sub Reply(match As String, Optional result As DialogResult = DialogResult.OK)
        Answers.Add(New Answer With {.Match = match, .Act = Sub(box) box.DialogResult = result})
    End Sub

    ''' <summary>The next folder dialog whose description contains match chooses folder.</summary>
    Public Shared Sub ChooseFolder(match As String, folder As String)
        Answers.Add(New Answer With {.Match = match, .Act =
            Sub(window)
                Dim dialog = Owner(window)
                GetType(FolderBrowserDialog).GetField("selectedPath", Hidden).SetValue(dialog, folder)
                CType(GetType(FolderBrowserDialog).GetField("okButton", Hidden).GetValue(dialog), Button).PerformClick()
            End Sub})
    End Sub

    ''' <summary>The next file dialog whose title contains match opens file.</summary>
    Public Shared Sub ChooseFile(match As String, file As String)
        Answers.Add(New Answer With {.Match = match, .Act =
            Sub(window)
                Dim dialog = Owner(window)
                CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = file
                CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
            End Sub})
    End Sub

    ''' <summary>Clicks a tab's header, which gives the tab strip the focus.</summary>
    Public Shared Sub OpenTab(page As TabPage)
        Main.SSTab1.SelectedTab = page
        Main.SSTab1.Focus()
    End Sub

    ''' <summary>Clicks the button, on its tab; the click takes the focus.</summary>
    Public Shared Sub Click(button As Button)
        Main.SSTab1.SelectedTab = PageOf(button)
        button.Focus()
        button.PerformClick()
    End Sub

    ''' <summary>Lets the program work (a download, say) until condition holds.</summary>
    Public Shared Sub Until(condition As Func(Of Boolean), what As String)
        Dim deadline = Now.AddSeconds(60)
        Do Until condition()
            Assert.True(Now < deadline, "timed out waiting for " & what)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Shared Function PageOf(control As Control) As TabPage
        Do Until TypeOf control Is TabPage
            control = control.Parent
        Loop
        Return CType(control, TabPage)
    End Function

    Private Shared Function Owner(window As Form) As CommonDialog
        Return CType(window.GetType().GetField("owner", Hidden).GetValue(window), CommonDialog)
    End Function

    ' A message box's message, a folder dialog's description, a file dialog's title, or else the
    ' window's caption and texts (an error dialog, say).
    Private Shared Function TextOf(window As Form) As String
        Dim message = window.GetType().GetField("msgbox_text", Hidden)
        If message IsNot Nothing Then Return CStr(message.GetValue(window))
        Dim owner = window.GetType().GetField("owner", Hidden)
        Dim dialog = If(owner Is Nothing, Nothing, owner.GetValue(window))
        If TypeOf dialog Is FolderBrowserDialog Then Return CType(dialog, FolderBrowserDialog).Description
        If TypeOf dialog Is FileDialog Then Return CType(dialog, FileDialog).Title
        Return window.Text & " " & String.Join(" ", window.Controls.Cast(Of Control)().Select(Function(c) c.Text))
    End Function

    Private Shared Sub Watch(sender As Object, e As EventArgs)
        Dim window = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
        If window Is Nothing Then Return
        ' The program reuses its file dialog, so a window counts as new each time it shows.
        Answered.Add(window)
        AddHandler window.VisibleChanged, Sub() Answered.Remove(window)
        Dim text = TextOf(window).Replace(vbCr, " ").Replace(vbLf, " ")
        Console.WriteLine("DIALOG " & text)
        Dim answer = Answers.FirstOrDefault(Function(a) text.Contains(a.Match))
        If answer Is Nothing Then
            Unexpected.Add(text)
            window.DialogResult = DialogResult.Cancel
        Else
            Answers.Remove(answer)
            answer.Act(window)
        End If
    End Sub
End Class
