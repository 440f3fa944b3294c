''' <summary>
''' Runs a timed registration step in which each Timer1 tick advances ProgressBar1 by 20. A network
''' check runs on the tick that brings the bar to 20. Once the bar reaches its maximum, the key
''' typed in Registration is submitted through the Registrationkeyguard browser page and the visible
''' forms are swapped.
''' </summary>
Public Class KeyChecker

    Private Sub Form23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If (ProgressBar1.Value >= ProgressBar1.Maximum) Then
            ' The key is submitted only if the page has finished loading, but the forms below are
            ' swapped on every tick that finds the bar full, whether or not anything was
            ' submitted.
            If (Registrationkeyguard.WebBrowser1.ReadyState = WebBrowserReadyState.Complete) Then
                Registrationkeyguard.WebBrowser1.Document.GetElementById("element_0").SetAttribute("value", Registration.TextBox1.Text)


                Dim webpagecontrols As HtmlElementCollection = Registrationkeyguard.WebBrowser1.Document.All


                For Each element As HtmlElement In webpagecontrols
                    ' Every element whose Value attribute equals Login is clicked, not only the
                    ' first one found.
                    If element.GetAttribute("Value") = "Login" Then
                        element.InvokeMember("Click")

                    End If

                Next
            End If


            Registration.Hide()
            TrialWait.Close()
            Sucess.Show()
            Me.Close()


        Else
            ProgressBar1.Value += 20
        End If


        ' This check runs in the same tick as the increment, so the network test happens on the
        ' tick that lifts the value to 20.
        If (ProgressBar1.Value = 20) Then
            If My.Computer.Network.IsAvailable() = True Then
            Else


                Registration.UseWaitCursor = False

                DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
                DevComponents.DotNetBar.MessageBoxEx.Show("Registration Failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                Registration.Show()
                Registration.Enabled = True
                Me.Close()
                My.Settings.Entered = False
                My.Settings.Save()
                My.Settings.Reload()


            End If


        End If
    End Sub
End Class
