Imports System.IO
Imports ExampleModels.Models

''' <summary>Steps that many tests take first, done as a user does them.</summary>
Friend Module Flows
    Function InWork(file As String) As String
        Return Path.Combine(Child.Work, file)
    End Function

    ''' <summary>
    ''' Loads a BRIDGframe model with its Load button; the first run asks for the folder.
    ''' </summary>
    Sub LoadBRIDGframe(Optional file As String = BRIDGframeFile, Optional firstRun As Boolean = True)
        If firstRun Then Ui.ChooseFolder("Select Folder where BRIDGframe", Child.Work)
        Ui.ChooseFile("Open BRIDGframe Excel Model", InWork(file))
        Ui.Click(Ui.Main.cmdLoad)
    End Sub

    ''' <summary>
    ''' Loads a SyreRo model with its Load button; the first run asks for the folder and offers
    ''' the example download, which is declined. Unlicensed, a model that loads has its design
    ''' location fixed. The tests that need a licensed branch set Valid themselves.
    ''' </summary>
    Sub LoadSyreRo(Optional file As String = Nothing, Optional firstRun As Boolean = True, Optional loads As Boolean = True)
        If firstRun Then
            Ui.ChooseFolder("Select / Create Folder to Save Excel Model Files", Child.Work)
            Ui.Reply("Click OK to Download Example Workbook", DialogResult.Cancel)
        End If
        Ui.ChooseFile("Open SyreRo Excel Model", InWork(If(file, SyreRoFile(CurrentVersion))))
        If loads AndAlso SyreRo.Valid <> "Y" Then Ui.Reply("Demo Mode, Design Restricted to 1 Location")
        Ui.Click(Ui.Main.cmdLoadPretension)
    End Sub

    ''' <summary>
    ''' Synchronizes a tab as a user does: its header, one of its boxes (leaving the tab strip
    ''' enables the Synchronize buttons the stage needs), then its Synchronize button.
    ''' </summary>
    Sub Synchronize(button As Button)
        Dim page = Ui.PageOf(button)
        Ui.OpenTab(page)
        Boxes(page).First().Focus()
        Ui.Click(button)
    End Sub

    Function Boxes(parent As Control) As IEnumerable(Of TextBox)
        Return parent.Controls.OfType(Of TextBox)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Boxes))
    End Function

    ''' <summary>Loads both example models and synchronizes Input and Properties 1 to 3.</summary>
    Sub SynchronizeInputAndProperties()
        LoadBRIDGframe()
        LoadSyreRo()
        Synchronize(Ui.Main.cmdSyncI)
        Synchronize(Ui.Main.cmdSyncP1)
        Synchronize(Ui.Main.cmdSyncP2)
        Synchronize(Ui.Main.cmdSyncP3)
    End Sub
End Module

