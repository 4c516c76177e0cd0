Partial Class MainForm
    Inherits Form

    Public Function SyncL2Error(EM As String) As Boolean
        ' 48 shows the warning icon; 0 gives only an OK button.
        MsgBox(EM, 48 + 0, "SyreRo")
        Dim result As Boolean
        result = True
        SyncError = EM
        Return result
    End Function

End Class
