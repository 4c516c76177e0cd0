' Drives a repeated guess-and-check loop between two worksheets and reports error flags through
' message boxes. Converge2 unlocks the named sheet. It then keeps copying the ww Check value into
' the ws Assume cell until the two differ by less than 0.1 and both ww error cells read 0, then
' relocks the sheet. ReportD2Errors only reads those two flag cells. The shared ws field is
' reassigned by each function that opens a sheet.
Option Strict Off
Option Explicit On
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private Function Converge2(ByVal MyWorksheet As String,
                        ByVal Check As String,
                        ByVal Assume As String,
                        ByVal Err As String,
                        ByVal ErrB As String,
                        ByVal EM As String
                        ) As Boolean

        Dim Tol As Single
        Dim D2Error As Short
        Dim D3Error As Short
        Dim Iterations As Short

        ' Any failed read or conversion, such as a non-numeric flag cell going into a Short, jumps
        ' to L2, which relocks the sheet and returns False.
        On Error GoTo L2
        ws = xlBook.Worksheets(MyWorksheet)
        ws.Unprotect("<SHEET_PASSWORD>")


        Iterations = 0
        Do
            ' For example, Check 10.35 against Assume 10.2 gives Tol 0.15, which is not below 0.1,
            ' so another pass follows.
            Tol = System.Math.Abs(ww.Range(Check).Value - ws.Range(Assume).Value)
            D2Error = ww.Range(Err).Value
            D3Error = ww.Range(ErrB).Value
            If Tol < 0.1 And D2Error = 0 And D3Error = 0 Then
                ws.Protect("<SHEET_PASSWORD>")
                Converge2 = True
                Exit Function
            ElseIf Iterations = 20 Then
                ws.Protect("<SHEET_PASSWORD>")
                Converge2 = False
                Exit Function
            Else
                ' The result becomes the next assumption, and the next pass rereads Check against
                ' it.
                ws.Range(Assume).Value = ww.Range(Check).Value
            End If
            Iterations = Iterations + 1
        Loop
L2:
        EM = "Error on " & MyWorksheet & ", Revise Function Converge2()"
        MsgBox(EM, MsgBoxStyle.Information, "SyreRo")
        ws.Protect("<SHEET_PASSWORD>")
        Converge2 = False
    End Function
    Private Function ReportD2Errors(ByVal MyWorksheet As String,
                            ByVal Err As String,
                            ByVal ErrB As String
                            ) As Boolean
        Dim D2Error As Short
        Dim D3Error As Short
        Dim EM As String

        On Error GoTo L0
        ws = xlBook.Worksheets(MyWorksheet)
        D2Error = ww.Range(Err).Value
        D3Error = ww.Range(ErrB).Value

        ' Only a flag value of exactly 1 counts; any other value returns False.
        If D2Error = 1 Or D3Error = 1 Then
            ReportD2Errors = True
            Exit Function
        Else
            ReportD2Errors = False
            Exit Function
        End If
L0:
        EM = "Error on " & MyWorksheet & ", Revise Function ReportD2Error()"
        MsgBox(EM, MsgBoxStyle.Information, "SyreRo")
        ws.Protect("<SHEET_PASSWORD>")
        ReportD2Errors = False
    End Function

    Public Function SyncD5Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "SyreRo")
        SyncD5Error = True
        ' The message is kept in the shared SyncError and shown in the label, and the function
        ' always returns True.
        SyncError = EM
        Me.lb3_11.Text = SyncError
    End Function
End Class
