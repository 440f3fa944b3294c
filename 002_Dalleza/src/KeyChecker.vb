''' <summary>
''' Steps a progress bar on each timer tick and, once it is full, puts the key from the Register
''' form into Register's embedded browser page, submits it, and opens the Sucess form. On the tick
''' that reaches 20 the network is checked; if there is none, it shows an error, hands control back
''' to Register and saves the registered setting as false.
''' </summary>
Public Class KeyChecker
    Private Sub Form23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value >= ProgressBar1.Maximum Then


            If Register.WbKeySend.ReadyState = WebBrowserReadyState.Complete Then
                Register.WbKeySend.Document.GetElementById("element_0").SetAttribute("value", Register.txtregkey.Text)
                For Each b As HtmlElement In Register.WbKeySend.Document.All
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


        ' Tested after the increment, so this check runs on the tick that raised the value to 20.
        If ProgressBar1.Value = 20 Then
            If My.Computer.Network.IsAvailable = False Then
                Register.UseWaitCursor = False
                DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
                DevComponents.DotNetBar.MessageBoxEx.Show("Registration Failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Register.Show()
                Register.Enabled = True
                Me.Close()
                My.Settings.Registered = False
                My.Settings.Save()
                My.Settings.Reload()

            End If
        End If

    End Sub
End Class
