Public Class KeyChecker
    Private Sub Form23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value >= ProgressBar1.Maximum Then


            If Registrationkeyguard.WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then
                Registrationkeyguard.WebBrowser1.Document.GetElementById("element_0").SetAttribute("value", Registration.TextBox1.Text)
                For Each b As HtmlElement In Registrationkeyguard.WebBrowser1.Document.All
                    If b.GetAttribute("Value") = "Login" Then
                        b.InvokeMember("Click")
                    End If
                Next
            End If
            TrialWait.Close()
            Sucess.Show()
            Me.Close()
        Else
            ProgressBar1.Value += 20
        End If


        If ProgressBar1.Value = 20 Then
            If My.Computer.Network.IsAvailable = False Then
                Registration.UseWaitCursor = False
                DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
                DevComponents.DotNetBar.MessageBoxEx.Show("Registration Failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Registration.Show()
                Registration.Enabled = True
                Me.Close()
                My.Settings.Registered = False
                My.Settings.Save()
                My.Settings.Reload()

            End If
        End If

    End Sub
End Class
