Partial Class MainForm
    Inherits Form

    ''' <summary>
    ''' Always returns True, so a caller's error flag stays set once raised.
    ''' </summary>
    Public Function SyncL2Error(EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
        ' Each failed check overwrites this, so the status label shows only the last failure.
        SyncError = EM
        Return True
    End Function

End Class
