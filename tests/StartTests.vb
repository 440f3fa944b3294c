Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The start: RegisterationChecker's gate, then Updater's two branches against the hotel stand-in.
''' </summary>
Public Class StartTests

    Private Shared Sub PrepareFolder(ByVal Folder As String)
        File.WriteAllText(Path.Combine(Folder, "C:\Windows\System32\drivers\etc\HOSTS"), "")
        File.WriteAllText(Path.Combine(Folder, "C:\Program Files\Dalleza\Program ID.txt"), "")
    End Sub

    <Fact>
    Public Sub TrialStartsThroughTheUpdaterToTrialWaitAndLogin()
        PrepareFolder(Directory.GetCurrentDirectory)
        Using New Hotel()
            UI.Run(Sub()
                       Global.Dalleza.My.MySettings.Default.Registered = False
                       Global.Dalleza.My.MySettings.Default.AutoLogin = False
                       Forms.RegisterationChecker.Show()
                   End Sub)
            UI.WaitFor(Function() Forms.TrialWait.Visible)
            Assert.Equal("Dalleza (Trial Version)", UI.Run(Function() Forms.TrialWait.Text))
            Assert.Equal("You Have The Latest Version", UI.Run(Function() Forms.Updater.Label1.Text))
            UI.WaitFor(Function() Forms.TrialWait.btnContinue.Enabled)
            UI.Post(Sub() Forms.TrialWait.btnContinue.PerformClick())
            Assert.Contains("TRIAL VERSION", UI.TakeMessage(DialogResult.No))
            UI.WaitFor(Function() Forms.frmlogin.Visible AndAlso Not Forms.TrialWait.Visible)
            UI.Run(Sub() Forms.frmlogin.Hide())
        End Using
    End Sub

    <Fact>
    Public Sub ANewerVersionOnTheServerIsDownloaded()
        Dim Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "start-" & Guid.NewGuid.ToString("N"))).FullName
        PrepareFolder(Folder)
        Using H As New Hotel("9.9.9.9")
            Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dalleza.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = Folder}
            Info.EnvironmentVariables("http_proxy") = CType(WebRequest.DefaultWebProxy, WebProxy).Address.ToString
            Using Program As Process = Process.Start(Info)
                Dim Installer As String = Path.Combine(Folder, "C:\Program Files\Dalleza\Update.exe")
                Dim Until_ As Date = Date.Now.AddSeconds(30)
                While Not (File.Exists(Installer) AndAlso New FileInfo(Installer).Length > 0) AndAlso Date.Now < Until_
                    Threading.Thread.Sleep(200)
                End While
                Program.Kill()
                Assert.Equal(File.ReadAllText(Path.Combine(H.Folder, "Dalleza Installer.exe")), File.ReadAllText(Installer))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheUpdaterWaitsForTheInstallersAddressAndReportsAFailedDownload()
        PrepareFolder(Directory.GetCurrentDirectory)
        Dim Channel As New TcpListener(IPAddress.Loopback, 0)
        Channel.Start()
        Call New Threading.Thread(Sub() ServeALateAddress(Channel)) With {.IsBackground = True}.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(Channel.LocalEndpoint, IPEndPoint).Port)
        Try
            UI.Run(Sub()
                       Forms.Updater = Nothing
                       Forms.Updater.Show()
                   End Sub)
            Assert.Contains("404", UI.TakeMessage())
            Assert.NotEqual("Update Downloaded.", UI.Run(Function() Forms.Updater.Label2.Text))
        Finally
            WebRequest.DefaultWebProxy = Nothing
            Channel.Stop()
            UI.Run(Sub() Forms.Updater = Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The update channel, reached as the proxy: a newer version at once, the installer's address a second
    ''' later, and no installer.
    ''' </summary>
    Private Shared Sub ServeALateAddress(ByVal Channel As TcpListener)
        Try
            Do
                Dim Client As TcpClient = Channel.AcceptTcpClient()
                Call New Threading.Thread(Sub()
                                              Using Client
                                                  Dim S As NetworkStream = Client.GetStream, R As New StreamReader(S)
                                                  Dim Asked As String = R.ReadLine
                                                  While R.ReadLine <> "" : End While
                                                  If Asked.Contains("/URL.txt") Then Threading.Thread.Sleep(1000)
                                                  Dim Body As String = If(Asked.Contains("/version.txt"), "9.9.9.9", "http://files.example/none.exe")
                                                  Dim Answer = Text.Encoding.ASCII.GetBytes(If(Asked.Contains("none.exe"), "HTTP/1.0 404 Not Found" & vbCrLf & vbCrLf, "HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & vbCrLf & Body))
                                                  S.Write(Answer, 0, Answer.Length)
                                              End Using
                                          End Sub) With {.IsBackground = True}.Start()
            Loop
        Catch ex As SocketException
        End Try
    End Sub
End Class
