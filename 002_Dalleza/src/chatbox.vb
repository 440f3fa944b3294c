Public Class chatbox

    Private Sub chatbox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts a separate rundll32 process with flag 8 to clear browser tracks; loading does not
        ' wait for it.
        Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 8")
        ' Turns off the page's context menu and the browser's shortcut keys.
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.WebBrowserShortcutsEnabled = False
    End Sub
End Class
