' Shows the given message in a warning box, stores it in SyncError, and always returns True.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Public Function SyncIError(ByVal EM As String) As Boolean
        MsgBox(EM, vbExclamation, "SyreRo")
        SyncIError = True
        SyncError = EM
    End Function

End Class
