Imports System.Drawing.Color
Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports System.Security.Principal
Imports System.Diagnostics

Public Class Updater

    Dim WithEvents Downloader As New WebClient

    Public Function HasPermission() As Boolean
        Return New WindowsPrincipal(WindowsIdentity.GetCurrent).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    Private Sub Updater_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub Updater_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FileSystem.Kill("C:\Program Files\Dalleza\Update.exe")
        Catch ex As Exception
        End Try
        Try
            Process.Start(New ProcessStartInfo("RunDll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 8"))
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            If HasPermission() Then
                Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.Normal
                Dim DownloadedFile As String = "C:\Program Files\Dalleza\Version.txt"
                WebClient1.DownloadFileAsync(New Uri("http://files.example/version.txt"), DownloadedFile)
                Dim DownloadedURL As String = "C:\Program Files\Dalleza\URL.txt"
                WebClient3.DownloadFileAsync(New Uri("http://files.example/URL.txt"), DownloadedURL)
                Shortkeys.Close()
                Me.Hide()
            Else
                Me.Hide()
                TrialWait.Close()
                frmlogin.Close()
                MessageBoxEx.MessageBoxTextColor = color.White
                MessageBoxEx.EnableGlass = False
                MessageBoxEx.Show("Administrator Rights Required", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
            End If
        Catch ex As Exception
        End Try
        Dim proname As String = Process.GetCurrentProcess().MainModule.ModuleName
        Dim p() As Process = Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension(proname))
        If p.Length() > 1 Then
            Try
                Process.Start("C:\Program Files\Dalleza\Restart Process.exe")
                Application.Exit()
            Catch ex As Exception
                MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub WebClient1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient1.DownloadFileCompleted

        ' A failed download counts as a blank file: the server could not be reached.
        Dim latestversion As String = If(e.Error Is Nothing, My.Computer.FileSystem.ReadAllText("C:\Program Files\Dalleza\Version.txt"), "")
        If latestversion <> Application.ProductVersion Then
            If latestversion = "" Then
                Label1.Text = "Cannot Connect To Update Server " & vbCrLf & " - Please Try Again Later"
                Label1.ForeColor = color.Red
                Me.TitleText = "Update - Failed!"
                MessageBoxEx.MessageBoxTextColor = color.White
                MessageBoxEx.EnableGlass = False
                TrialWait.TopMost = False
                TrialWait.TopMost = True
                frmlogin.TopMost = False
                MessageBoxEx.Show("Check Your Internet Connection And Firewall", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' URL.txt downloads alongside Version.txt: it is read once its download has ended.
                While WebClient3.IsBusy
                    Application.DoEvents()
                End While
                Dim file As System.IO.StreamReader
                file = New System.IO.StreamReader("C:\Program Files\Dalleza\URL.txt")
                TxtDL.Text = file.ReadLine
                file.Close()
                WebClient2.DownloadFileAsync(New Uri(TxtDL.Text), "C:\Program Files\Dalleza\Update.exe")
                Label1.Text = "Running The Update..."
                Me.TitleText = "Update - Starting..."
                UpdateProgress.Visible = True
            End If
        Else
            Try
                FileSystem.Kill("C:\Program Files\Dalleza\Version.txt")
                FileSystem.Kill("C:\Program Files\Dalleza\URL.txt")
                FileSystem.Kill("C:\Program Files\Dalleza\Update.exe")
                FileSystem.Kill("C:\Program Files\Dalleza\Update.vbs")
                FileSystem.Kill("C:\Program Files\Dalleza\READ ME.txt")
                FileSystem.Kill("C:\Program Files\Dalleza\dalleza.png")
                FileSystem.Kill("C:\Program Files\Dalleza\Update.zip")
                FileSystem.Kill("C:\Program Files\Dalleza\Dalleza.exe.config")
            Catch ex As Exception
            End Try

            Label1.Text = "You Have The Latest Version"

            If My.Settings.LogFormat64 = True Then
                Me.Hide()
                Me.Hide()
            ElseIf Not My.Settings.LogFormat64 = True Then
                Me.Hide()
                TrialWait.Show()
                Me.Hide()
            End If
        End If
    End Sub

    Private Sub WebClient2_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient2.DownloadFileCompleted
        ' A failed download leaves no whole installer to run.
        If e.Error IsNot Nothing Then
            Me.TitleText = "Update - Failed!"
            MessageBoxEx.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        UpdateProgress.Value = 100
        Label2.Text = "Update Downloaded."
        Label2.ForeColor = color.Red
        Try
            Process.Start("C:\Program Files\Dalleza\Update.exe")
            Application.Exit()
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub WebClient2_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WebClient2.DownloadProgressChanged
        UpdateProgress.Value = e.ProgressPercentage
    End Sub

End Class
