Public Class AccountCreator
    Private Sub AccountCreator_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            AccountBrowser.Hide()
            CmbGender.SelectedItem = "Male" 'Default Gender To Male
            CmbGender.Text = "Male"
            CmbMonth.Text = "1"
            CmbDay.Text = "2"
            CmbYear.Text = "1950"
            DevComponents.DotNetBar.MessageBoxEx.MessageBoxTextColor = Color.White
            DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
            If Not CBool(My.Settings.LogFormat64) Then
                Me.TitleText = "Habbo Account Creator (Trial Version)"
            End If
            WbPassword.Document.GetElementById("btnGenerate").InvokeMember("click") 'Generate Initial Password
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmbGender_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbGender.SelectedIndexChanged
        Try
            If CmbGender.SelectedItem.ToString = "Male" Then
                Me.PictureBox1.Visible = True
                PictureBox2.Visible = False
            ElseIf CmbGender.SelectedItem.ToString = "Female" Then
                PictureBox2.Visible = True
                Me.PictureBox1.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnCreate_Click(sender As System.Object, e As System.EventArgs) Handles BtnCreate.Click
        Try
            If CmbGender.SelectedItem.ToString = "Male" Then
                AccountBrowser.WebBrowser1.Document.GetElementById("radio-button-boy").InvokeMember("click")
            ElseIf CmbGender.SelectedItem.ToString = "Female" Then
                AccountBrowser.WebBrowser1.Document.GetElementById("radio-button-girl").InvokeMember("click")
            End If
            If AccountBrowser.WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then
                Request.Stop()
                BtnCreate.Enabled = False
                Label5.Text = "Adding Dates and Gender..."
                AccountBrowser.WebBrowser1.Document.GetElementById("bean_month").SetAttribute("value", CmbMonth.SelectedItem.ToString)
                AccountBrowser.WebBrowser1.Document.GetElementById("bean_day").SetAttribute("value", CmbDay.SelectedItem.ToString)
                AccountBrowser.WebBrowser1.Document.GetElementById("bean_year").SetAttribute("value", CmbYear.SelectedItem.ToString)
                AccountBrowser.WebBrowser1.Document.GetElementById("proceed").InvokeMember("click")
            ElseIf System.Diagnostics.Debugger.IsAttached Then
                System.Diagnostics.Debugger.Break()
            End If
        Catch ex As Exception
            BtnCreate.Enabled = True
            Request.Start()
        End Try
    End Sub


    Private Sub Request_Tick(sender As System.Object, e As System.EventArgs) Handles Request.Tick
        Try
            If TxtEmail.Text = "" Or TxtPassword.Text = "" Then
                BtnCreate.Enabled = False
            ElseIf TxtPassword.TextLength > 6 Then
                BtnCreate.Enabled = True
            End If
            If WbEmail.ReadyState = WebBrowserReadyState.Complete Then
                BtnGenerate.Enabled = True
            Else
                BtnGenerate.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnGenerate_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenerate.Click
        Try
            MailGrabber.Start() 'Start To Grab Emails
        Catch ex As Exception
        End Try
        Try
            If TxtEmail.Text = "" Then 'Check if email is null
                WbEmail.Document.GetElementById("bcop").InvokeMember("click") 'Generate Email
                If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                    TxtEmail.Paste() 'Paste Email From Clipboard To TextBox
                End If
            End If
        Catch ex As Exception
        End Try 'Catch any errors

        Try
            TxtPassword.PasswordChar = Nothing
            CmbGender.Text = "Male"
            WbPassword.Document.GetElementById("btnGenerate").InvokeMember("click")

            TxtPassword.Text = WbPassword.Document.GetElementById("outputPassword").InnerText
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WbPassword_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbPassword.DocumentCompleted
        Try
            WbPassword.Document.GetElementById("chkSymbols").InvokeMember("click") 'Make Password Plain Text
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Refresher_Tick(sender As System.Object, e As System.EventArgs) Handles Refresher.Tick
        Try
            WbEmail.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MailGrabber_Tick(sender As System.Object, e As System.EventArgs) Handles MailGrabber.Tick
        Try
            WbEmail.Document.GetElementById("bcop").InvokeMember("click") 'Grab Another Email
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                TxtEmail.Paste() 'Paste New Email
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EmailLength_Tick(sender As System.Object, e As System.EventArgs) Handles EmailLength.Tick
        Try
            If TxtEmail.Text = "" Then 'If E-mail Is Empty
                MailGrabber.Start() 'Start Grabbing Emails
            ElseIf TxtEmail.TextLength > 6 Then
                MailGrabber.Stop() 'Stop grabbing once an email has been filled in
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WbEmail_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub BrowserCheck_Tick(sender As System.Object, e As System.EventArgs) Handles BrowserCheck.Tick
        Try
            If WbEmail.ReadyState <> WebBrowserReadyState.Uninitialized Then
                BtnGenerate.Enabled = True
            Else
                BtnGenerate.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtPassword.TextChanged
        Try
            If TxtPassword.Text = "Your new password will appear here." Then 'Clear Default Text
                TxtPassword.Text = "" 'Clears Default Text
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class 'Create An Account Class
