Imports System.ComponentModel
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Diagnostics
Imports DevComponents.DotNetBar
Imports System
Imports System.IO.File
Imports System.Net
Imports System.Security.Principal
Imports System.Net.Mail
Imports System.Linq

''' <summary>
''' Checks that the user is an administrator, downloads a version text file and compares it with the
''' running product version. If the versions match, it deletes leftover update files and opens
''' either the login form or the trial form. If they differ, it downloads an installer and launches
''' it. Control passes through the load handler to WebClient1's completion handler, and from there
''' to WebClient2's. Every file these steps use sits under one fixed Program Files folder, and
''' Timer1 animates the progress bar while the installer downloads.
''' </summary>
Public Class Update

#Region "Permission Check"            
    ''' <summary>
    ''' Returns True only when the current Windows identity is in the built-in Administrators role.
    ''' The load handler uses this to decide whether to start the download, whose target lies under
    ''' Program Files.
    ''' </summary>
    Public Function HasPermission() As Boolean
        Dim MyWindowsPrincipal As New WindowsPrincipal(WindowsIdentity.GetCurrent())
        Return MyWindowsPrincipal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function
#End Region


    Private WithEvents Downloader As New WebClient
    Private Sub Update_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Launches RunDll32 and does not wait for it, so the download below can start while it is
        ' still running.
        Process.Start(New ProcessStartInfo("RunDll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 8"))

        If HasPermission Then
            Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.Normal
            ' The download runs asynchronously, and WebClient1_DownloadFileCompleted takes over
            ' whether it succeeds or fails.
            WebClient1.DownloadFileAsync(New System.Uri("http://updates.example/version.txt"), "C:\Program Files\Dalleza\Version.txt")
            Shortkeys.Close()
            Hide()
        Else
            Hide()
            ' Without administrator rights, the other startup forms are closed before the error is
            ' shown and the application exits.
            TrialWait.Close()
            frmlogin.Close()
            MessageBoxEx.MessageBoxTextColor = Color.White
            MessageBoxEx.EnableGlass = False
            MessageBoxEx.Show("Administrator Rights Required", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If

        ' If another instance is already running.
        If Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension(Process.GetCurrentProcess().MainModule.ModuleName)).Length > 1 Then

            ' A count of two or more processes with this executable's module name means another
            ' copy is already running. A helper executable is started and this copy exits.
            System.Diagnostics.Process.Start("C:\Program Files\Dalleza\Restart Process.exe")
            Application.Exit() ' Close the app. 
        End If
    End Sub

    Private Sub WebClient1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient1.DownloadFileCompleted
        ' A failed download counts as a blank file: the server could not be reached.
        Dim latestversion As String = If(e.Error Is Nothing, My.Computer.FileSystem.ReadAllText("C:\Program Files\Dalleza\Version.txt"), "")

        If Not latestversion = Application.ProductVersion Then 'if the downloaded version differs from this one then...
            If (latestversion = "") Then 'if the file is blank the server could not be reached
                Label1.Text = "Cannot Connect To Update Server " & vbCrLf & " - Please Try Again Later" 'label will show
                Label1.ForeColor = Color.Red
                TitleText = "Update - Failed!"
                MessageBoxEx.MessageBoxTextColor = Color.White
                MessageBoxEx.EnableGlass = False
                TrialWait.TopMost = False
                frmlogin.TopMost = False
                TrialWait.TopMost = True
            Else 'if the text is ok..
                ' Starts the installer download asynchronously; WebClient2_DownloadFileCompleted
                ' handles the result.
                WebClient2.DownloadFileAsync(New Uri("http://updates.example/Dalleza%20Installer.exe"), "C:\Program Files\Dalleza\Update.exe") 'start downloader
                Label1.Text = "Downloading The Latest Dalleza Update" 'set label to downloading
                TitleText = "Update - Downloading..."
                ' The bar does not track real download progress; Timer1 only cycles it until the
                ' download ends.
                Timer1.Start()
                UpdateProgress.Visible = True
            End If
        Else
            ' Same version: the update artifacts are removed and the next form is shown.
            Dim File As String = "C:\Program Files\Dalleza\Version.txt"
            ' Each leftover is deleted on its own, whether or not the ones before it were there.
            If IO.File.Exists(File) Then IO.File.Delete(File)
            File = "C:\Program Files\Dalleza\Update.exe"
            If IO.File.Exists(File) Then IO.File.Delete(File)
            File = "C:\Program Files\Dalleza\Update.vbs"
            If IO.File.Exists(File) Then IO.File.Delete(File)
            File = "C:\Program Files\Dalleza\READ ME.txt"
            If IO.File.Exists(File) Then IO.File.Delete(File)
            File = "C:\Program Files\Dalleza\dalleza.png"
            If IO.File.Exists(File) Then IO.File.Delete(File)
            File = "C:\Program Files\Dalleza\Update.zip"
            If IO.File.Exists(File) Then IO.File.Delete(File)
            Label1.Text = "You Have The Latest Version"
            ' The stored Registered setting decides between the login form and the trial form.
            If CBool(My.Settings.Registered) Then
                Hide()
                frmlogin.Show()
                Hide()
            Else
                Hide()
                TrialWait.Show()
                Hide()
            End If
        End If
    End Sub

    Private Sub WebClient2_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient2.DownloadFileCompleted
        ' A failed download leaves no whole installer to run.
        If e.Error IsNot Nothing Then
            TitleText = "Update - Failed!"
            MessageBoxEx.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' After filling the bar, the handler runs the downloaded installer and then exits the
        ' application.
        UpdateProgress.Value = 100
        Label2.Text = "Update Downloaded."
        Label2.ForeColor = Color.Red
        Process.Start("C:\Program Files\Dalleza\Update.exe")
        Application.Exit()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The bar wraps around: with Maximum 100, the values go 99, 100, 1, 2, and this handler
        ' never sets 0.
        If UpdateProgress.Value >= UpdateProgress.Maximum Then
            UpdateProgress.Value = 1
        Else
            UpdateProgress.Value += 1
        End If
    End Sub
End Class
