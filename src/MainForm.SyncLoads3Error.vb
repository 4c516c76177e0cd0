Partial Class MainForm
    Inherits Form

    ''' <summary>
    ''' Shows EM in a modal warning box, then stores it in SyncError and returns True.
    ''' </summary>
    Public Function SyncL3Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "SyreRo")
        SyncL3Error = True
        SyncError = EM
    End Function

End Class
