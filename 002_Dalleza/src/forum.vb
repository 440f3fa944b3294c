Imports DevComponents.DotNetBar
Imports System.Net.Mail
''' <summary>
''' Prepares the embedded browser on load by disabling its context menu and shortcuts, starting a
''' cache-clearing process, and adding a trial mark to the title when the setting is False.
''' </summary>
Public Class forum


    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub forum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.WebBrowserShortcutsEnabled = False
        EnableGlass = False
        ' Process.Start returns without waiting, so the thread page may begin loading before the
        ' clearing finishes.
        Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 4")
        If My.Settings.LogFormat64 = False Then
            Me.TitleText = "Dalleza Site Browser (Trial Version)"
        End If
    End Sub
End Class
