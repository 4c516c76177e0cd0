' Shows the message in a modal warning box, stores it in SyncError, and always returns True.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Public Function SyncD1Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "SyreRo")
        SyncD1Error = True
        SyncError = EM
    End Function

End Class
