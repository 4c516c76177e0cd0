' Converge iterates a worksheet toward a fixed point. It copies the computed Check cell from ww
' into the Assume cell on the named sheet until the two differ by under 0.1 and both error flags
' read zero, giving up after 20 copies. The sheet is unprotected for the run and re-protected on
' every exit path. SyncD2Error and SyncD3Error show a message, store it in SyncError and return
' True.
Option Strict Off
Option Explicit On

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

#Region "Subroutines - Private"
    Private Function Converge(ByVal MyWorksheet As String, ByVal Check As String, ByVal Assume As String, ByVal Err As String, ByVal ErrB As String, ByVal EM As String) As Boolean
        Dim t As Single
        Dim e As Short
        Dim e2 As Short
        Dim t2 As Short

        t2 = 0 'Solution count to determine when to end
        On Error GoTo Converge_Error

        ws = xlBook.Worksheets(MyWorksheet)
        ws.Unprotect("WORKSHEET_PASSWORD")

        Do

            ' For example, Check 10.25 against Assume 10.2 gives t = 0.05, which is within
            ' tolerance, but a flag of 1 in Err or ErrB still blocks acceptance.
            t = Math.Abs(ww.Range(Check).Value - ws.Range(Assume).Value)
            e = ww.Range(Err).Value
            e2 = ww.Range(ErrB).Value

            If t < 0.1 And e = 0 And e2 = 0 Then
                ws.Protect("WORKSHEET_PASSWORD")
                Converge = True
                Exit Function
            End If

            ' t2 counts copies, so this limit is reached on the 21st test. The user may accept the
            ' result only when it has converged and ErrB alone is set; any other state returns
            ' False.
            If t2 = 20 Then
                If t < 0.1 And e = 0 And e2 = 1 Then
                    Dim Msg As String = "Error On " & MyWorksheet & " Worksheet"
                    Msg = Msg & vbCr & "Press OK To Fix Design, Press Cancel To Ignore"
                    Dim i As Short = MsgBox(Msg, MsgBoxStyle.OkCancel, "SyreRo")
                    If i = MsgBoxResult.Ok Then
                        EM = "See Error On " & MyWorksheet & " Worksheet, Revise Design"
                        MsgBox(EM, MsgBoxStyle.Information, "SyreRo")
                        ws.Protect("WORKSHEET_PASSWORD")
                        Converge = False
                        Exit Function
                    Else
                        EM = "Error On " & MyWorksheet & " Worksheet,  Error Ignored"
                        MsgBox(EM, MsgBoxStyle.Information, "SyreRo")
                        ws.Protect("WORKSHEET_PASSWORD")
                        Converge = True
                        Exit Function
                    End If
                Else
                    EM = "See Error On " & MyWorksheet & " Worksheet, Revise Design"
                    MsgBox(EM, MsgBoxStyle.Information, "SyreRo")
                    ws.Protect("WORKSHEET_PASSWORD")
                    Converge = False
                    Exit Function
                End If
            Else
                ' Each pass writes the computed value back as the new assumption, and the next
                ' pass tests against it.
                ws.Range(Assume).Value = ww.Range(Check).Value
            End If

            t2 = t2 + 1

        Loop

' Any runtime error in the loop lands here, such as a flag cell that cannot convert to Short, and
' the function returns False.
Converge_Error:
        EM = "Error in Converge() on " & MyWorksheet & ", Revise Program"
        MsgBox(EM, MsgBoxStyle.Information, "SyreRo")
        ws.Protect("WORKSHEET_PASSWORD")
        Converge = False
        Exit Function

    End Function

    Public Function SyncD2Error(ByVal EM As String) As Boolean

        MsgBox(EM, MsgBoxStyle.OkOnly, "SyreRo")
        SyncD2Error = True
        ' SyncError keeps the shown message after the function returns.
        SyncError = EM

    End Function

    Public Function SyncD3Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "SyreRo")


        SyncD3Error = True
        SyncError = EM

    End Function
#End Region
End Class
