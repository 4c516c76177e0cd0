Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows EM in a blocking warning dialog, stores it in SyncError, and always returns True.
    ''' </summary>
    Function SyncL1Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SyreRo")
        SyncError = EM
        Return True

    End Function


End Class
