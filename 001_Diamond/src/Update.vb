Imports System.Security.Principal
Imports DevComponents.DotNetBar
''' <summary>
''' Checks for a newer version at startup, then hands off either to the installer or to the next
''' screen. The load handler requires administrator rights and starts an asynchronous download of a
''' version file into the install folder. The first completion handler compares that file's text
''' with the running product version. A mismatch starts a second asynchronous download for the
''' installer, and the timer animates the progress bar until that download's handler runs the
''' installer and exits. A match deletes leftover update files and opens the login form or the trial
''' form, depending on a saved setting.
''' </summary>
Public Class Update
    ''' <summary>
    ''' Returns True only when the current Windows user is in the built-in Administrators role, and
    ''' the load handler checks it before writing anything into the install folder.
    ''' </summary>
    Public Function HasPermission() As Boolean
        Dim id As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent()
        Return New System.Security.Principal.WindowsPrincipal(id).IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
    End Function
    Private Sub Update_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Process.Start returns at once, so this command runs alongside the version download
        ' rather than finishing before it.
        Process.Start(New ProcessStartInfo("RunDll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 8"))

        If HasPermission() Then
            Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.Normal
            ' The call returns immediately, and the result arrives in
            ' WebClient1_DownloadFileCompleted, which reads back this same file path.
            WebClient1.DownloadFileAsync(New Uri("http://updates.example/version.txt"), "C:\Program Files\Dalleza\Version.txt")
            Shortkeys.Close()
            Me.Hide()
        Else
            Me.Hide()
            TrialWait.Hide()
            frmLogin.Hide()
            MessageBoxEx.MessageBoxTextColor = Color.White
            MessageBoxEx.EnableGlass = False
            MessageBoxEx.Show("Administrator Rights Required", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If

        Dim thismodule As String = Process.GetCurrentProcess.MainModule.ModuleName
        Dim thisName As String = System.IO.Path.GetFileNameWithoutExtension(thismodule)
        Dim thisIstance() As Process = Process.GetProcessesByName(thisName)
        ' The list of processes with this executable's name includes the current one, so a count
        ' above one means another copy is already running.
        If thisIstance.Length > 1 Then
            Me.Hide()
            TrialWait.Hide()
            frmLogin.Hide()
            TrialWait.TopMost = False
            frmLogin.TopMost = False
            MessageBoxEx.MessageBoxTextColor = Color.White
            MessageBoxEx.EnableGlass = False
            MessageBoxEx.Show("Dalleza Process Is Already Running", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TrialWait.Hide()
            Application.Exit()
        End If
    End Sub
    Private Sub WebClient1_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient1.DownloadFileCompleted
        ' A failed download counts as a blank file: the server could not be reached.
        Dim latestversion = If(e.Error Is Nothing, My.Computer.FileSystem.ReadAllText("C:\Program Files\Dalleza\Version.txt"), "")
        If Not latestversion = Application.ProductVersion Then
            If latestversion = "" Then
                Label1.Text = "Cannot Connect To Update Server " & vbNewLine & " - Please Try Again Later"
                Label1.ForeColor = Color.Red
                TitleText = "Update - Failed!"
                MessageBoxEx.MessageBoxTextColor = Color.White
                MessageBoxEx.EnableGlass = False
                TrialWait.TopMost = False
                frmLogin.TopMost = False
                MessageBoxEx.Show("Cannot Connect To Update Server", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TrialWait.TopMost = True
            Else
                ' The installer is saved into the install folder, and
                ' WebClient2_DownloadFileCompleted starts it from that same path.
                WebClient2.DownloadFileAsync(New Uri("http://updates.example/Dalleza%20Installer.exe"), "C:\Program Files\Dalleza\Update.exe")
                Label1.Text = "Downloading The Latest Dalleza Update"
                TitleText = "Update - Downloading..."
                ' The timer only cycles the bar and does not follow the bytes actually received.
                Timer1.Start()
                ProgressBarX1.Visible = True
            End If
        Else
            ' Each leftover is deleted on its own, whether or not the ones before it were there.
            If System.IO.File.Exists("C:\Program Files\Dalleza\Version.txt") = True Then System.IO.File.Delete("C:\Program Files\Dalleza\Version.txt")
            If System.IO.File.Exists("C:\Program Files\Dalleza\Update.exe") = True Then System.IO.File.Delete("C:\Program Files\Dalleza\Update.exe")
            If System.IO.File.Exists("C:\Program Files\Dalleza\Update.vbs") = True Then System.IO.File.Delete("C:\Program Files\Dalleza\Update.vbs")
            If System.IO.File.Exists("C:\Program Files\Dalleza\READ ME.txt") = True Then System.IO.File.Delete("C:\Program Files\Dalleza\READ ME.txt")
            If System.IO.File.Exists("C:\Program Files\Dalleza\dalleza.png") = True Then System.IO.File.Delete("C:\Program Files\Dalleza\dalleza.png")
            If System.IO.File.Exists("C:\Program Files\Dalleza\Update.zip") = True Then System.IO.File.Delete("C:\Program Files\Dalleza\Update.zip")
            Label1.Text = "You Have The Latest Version"
            ' The saved Entered setting picks the next screen: True opens the login form, and
            ' anything else opens the trial form.
            If CBool(My.Settings.Entered) Then
                Me.Hide()
                frmLogin.Show()
                Me.Hide()
            Else
                Me.Hide()
                TrialWait.Show()
                Me.Hide()
            End If
        End If
    End Sub
    Private Sub WebClient2_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient2.DownloadFileCompleted
        ' A failed download leaves no whole installer to run.
        If e.Error IsNot Nothing Then
            TitleText = "Update - Failed!"
            MessageBoxEx.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Label2.Text = "Update Downloaded."
        Label2.ForeColor = Color.Red
        ' The installer is started first and the application then exits, so the installer keeps
        ' running on its own.
        Process.Start("C:\Program Files\Dalleza\Update.exe")
        Application.Exit()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The value wraps to zero at Maximum, so with a Maximum of 100 it runs 0, 1, … 100 and
        ' then returns to 0, giving a fill that repeats.
        If ProgressBarX1.Value >= ProgressBarX1.Maximum Then
            ProgressBarX1.Value = 0
        Else
            ProgressBarX1.Value += 1
        End If
    End Sub
End Class
