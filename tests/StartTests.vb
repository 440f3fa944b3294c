Imports System.Net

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
End Class
