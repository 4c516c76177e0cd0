Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

''' <summary>
''' Runs a UI test in a child process of this assembly, through the program's own start path
''' (My.MyApplication.Main: splash, licence check, MainForm). The test's body runs once the main
''' window is up; the program may end inside it (End), as it does for its users, so it never runs
''' inside the test host. Each child gets its own copy of the example models and its own
''' settings folder; the vendor-site stand-in is served on loopback by Python's http.server.
''' </summary>
Friend Class Child
    Private Shared ReadOnly Models As New Lazy(Of String)(AddressOf BuildModels)
    Private Shared ReadOnly Site As New Lazy(Of String)(AddressOf StartSite)

    ' In the child: which run of the test this is (1, 2 ...), and the folder holding the models.
    Public Shared Phase As Integer
    Public Shared Work As String
    ' In the test host: the folder of the last test run.
    Public Shared Folder As String

    ''' <summary>
    ''' In the test host: runs the calling test's body in a child process (runs times, sharing
    ''' one settings folder and one copy of the models, kept in Folder) and returns True once each
    ''' run passed. The body must end with the program still open, unless ending names the last
    ''' output (a message shown, say) before the program ends. In the child: returns False, so the
    ''' body runs.
    ''' </summary>
    Public Shared Function Run(test As Object, Optional runs As Integer = 1, Optional ending As String = "",
                               Optional siteUrl As String = Nothing, <CallerMemberName> Optional method As String = "") As Boolean
        If Work IsNot Nothing Then Return False
        Folder = Path.Combine(Path.GetTempPath(), "SyreRo.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        For Each file In Directory.GetFiles(Models.Value)
            IO.File.Copy(file, Path.Combine(Folder, Path.GetFileName(file)))
        Next
        For phase = 1 To runs
            Dim start As New ProcessStartInfo("mono", String.Join(" ", {Quote(New Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath), test.GetType().FullName, method, CStr(phase), Quote(Folder), If(siteUrl, Site.Value)})) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            start.EnvironmentVariables("XDG_DATA_HOME") = Path.Combine(Folder, "settings")
            start.EnvironmentVariables("MONO_IOMAP") = "all"
            Using child = Process.Start(start)
                Dim errors = child.StandardError.ReadToEndAsync()
                Dim output = child.StandardOutput.ReadToEndAsync()
                Dim finished = child.WaitForExit(240000)
                If Not finished Then child.Kill()
                Dim log = output.Result & errors.Result
                Assert.True(finished AndAlso child.ExitCode = 0, "run " & phase & " failed:" & vbLf & log)
                If phase = runs AndAlso ending <> "" Then
                    Assert.True(log.Contains(ending), "the program did not end after """ & ending & """:" & vbLf & log)
                    Assert.False(log.Contains("PASSED"), "the program did not end by itself:" & vbLf & log)
                Else
                    Assert.True(log.Contains("PASSED"), "run " & phase & " did not finish:" & vbLf & log)
                End If
            End Using
        Next
        Return True
    End Function

    Private Shared Function Quote(text As String) As String
        Return """" & text & """"
    End Function

    Private Shared Function BuildModels() As String
        Dim target = Path.Combine(Path.GetTempPath(), "SyreRo.Tests", "models-" & Process.GetCurrentProcess().Id)
        ExampleModels.Models.Build(target)
        Return target
    End Function

    ' The vendor-site stand-in: the example models' site folder served on a free loopback port.
    Private Shared Function StartSite() As String
        Dim start As New ProcessStartInfo("python3", "-u -m http.server 0 --bind 127.0.0.1 --directory " & Quote(Path.Combine(Models.Value, "site"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim server = Process.Start(start)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() server.Kill()
        Dim port = Regex.Match(server.StandardOutput.ReadLine(), "port (\d+)").Groups(1).Value
        Return "http://127.0.0.1:" & port & "/"
    End Function

    ''' <summary>
    ''' The child: points the vendor-site settings at the stand-in, starts the program as its
    ''' users do, and runs the test's body once the main window shows.
    ''' </summary>
    Public Shared Sub Main(args As String())
        Dim testType = Assembly.GetExecutingAssembly().GetType(args(0))
        Phase = CInt(args(2))
        Work = args(3)
        SyreRo.My.MySettings.Default("LicenseAddress") = args(4) & "license"
        SyreRo.My.MySettings.Default("DownloadAddress") = args(4) & "downloads4/"
        Dim starter As New Timer With {.Interval = 200}
        AddHandler starter.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of SyreRo.MainForm)().FirstOrDefault()
                If form Is Nothing OrElse Not form.Visible Then Return
                starter.Stop()
                Ui.Start(form)
                Try
                    testType.GetMethod(args(1)).Invoke(Activator.CreateInstance(testType), Nothing)
                    Ui.Finish()
                    Console.WriteLine("PASSED")
                Catch ex As Exception
                    Console.WriteLine("FAILED: " & If(ex.InnerException, ex).ToString())
                    Environment.Exit(1)
                End Try
                ' Closing ends the program (Form1_FormClosing); a window the program left disabled
                ' does not close, and then the test ends it.
                form.Close()
                Environment.Exit(0)
            End Sub
        starter.Start()
        SyreRo.My.MyApplication.Main(New String() {})
    End Sub
End Class
