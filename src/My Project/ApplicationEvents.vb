Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Runs while the splash shows, before MainForm loads: takes the BRIDGframe folder from the
        ''' settings and asks the vendor site for this computer's licence and the current model
        ''' version. The answer is lines of Name=Value (RegStatus, Valid, ExpDate, ModelVersion).
        ''' When the site cannot be reached, ModelVersion stays Nothing and the program runs
        ''' unlicensed.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            FilePath = My.Settings.BRIDGframePath
            SerialNum = Environment.MachineName
            RealSerial = SerialNum
            RegStatus = "Demo"
            Valid = "N"
            Try
                Dim answer = New Net.WebClient().DownloadString(My.Settings.LicenseAddress & "?id=" & Uri.EscapeDataString(SerialNum))
                For Each line In answer.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim parts = line.Split({"="c}, 2)
                    If parts.Length < 2 Then Continue For
                    Select Case parts(0).Trim()
                        Case "RegStatus" : RegStatus = parts(1).Trim()
                        Case "Valid" : Valid = parts(1).Trim()
                        Case "ExpDate" : If IsDate(parts(1)) Then ExpDate = CDate(parts(1))
                        Case "ModelVersion" : ModelVersion = parts(1).Trim()
                    End Select
                Next
            Catch ex As Net.WebException
            End Try
            ' Get License is for a computer whose licence was refused.
            My.Forms.MainForm.cmdGetLicense.Enabled = Valid <> "Y" And Valid <> "R"
        End Sub

    End Class

End Namespace
