Imports DevComponents.DotNetBar

''' <summary>
''' Drives the embedded sign-up page for AccountCreator, reading its e-mail, password, birthday and
''' gender fields and writing status text, button state and the Request start/stop back to it. On
''' every finished page load, the DocumentCompleted handler compares the exact URL with a set of
''' known sign-up steps. The e-mail and password step is filled in automatically. Rejection pages
''' reset the browser to the start page and return control to AccountCreator. The captcha page hands
''' control to this form, where the user types the captcha and submits it with ButtonX1.
''' </summary>
Public Class AccountBrowser
    ''' <summary>
    ''' Each check compares the whole URL string exactly, so a page that differs only in scheme or
    ''' query string matches no branch. More than one block can run for the same page. Any
    ''' exception, such as a missing element, is shown, and control goes back to AccountCreator as
    ''' on a rejection page.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/email_password" Then
                AccountCreator.Label5.Text = "Adding Email and Password" + vbNewLine + "Accepting Terms And Agreements..."

                ' Both e-mail fields get the same value, so the page's confirm-address check
                ' always sees matching entries.
                Me.WebBrowser1.Document.GetElementById("email-address").SetAttribute("value", AccountCreator.TxtEmail.Text)
                Me.WebBrowser1.Document.GetElementById("email-address2").SetAttribute("value", AccountCreator.TxtEmail.Text)
                Me.WebBrowser1.Document.GetElementById("register-password").SetAttribute("value", AccountCreator.TxtPassword.Text)
                Me.WebBrowser1.Document.GetElementById("terms").InvokeMember("click")
                Me.WebBrowser1.Document.GetElementById("marketing").InvokeMember("click")
                ' The proceed click must come after the fields and checkboxes are set, because it
                ' submits whatever the page holds at that moment.
                Me.WebBrowser1.Document.GetElementById("proceed-button").InvokeMember("click")
            End If

            ' TopMost is dropped around each message box so the dialog is not hidden behind
            ' AccountCreator, then restored afterwards.
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/duplicateEmailLogin?next=/identity/add_avatar" Then
                AccountCreator.TopMost = False
                MessageBoxEx.Show("That Email Is Already Registered.", "Ooops", MessageBoxButtons.OK, MessageBoxIcon.Information)
                WebBrowser1.Navigate("http://www.habbo.com/quickregister/start")
                AccountCreator.TopMost = True
                AccountCreator.Label5.Text = "Email Is Already Registered!"
                AccountCreator.BtnCreate.Enabled = True
                ' Restarting Request and clearing TxtEmail hands the flow back to AccountCreator
                ' for a new address.
                AccountCreator.Request.Start()
                AccountCreator.TxtEmail.Text = ""
            End If
            ' On the captcha page both this block and the later captcha block run: this one swaps
            ' the visible form first, then the later one shows the prompt.
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/captcha" Then
                AccountCreator.Hide()
                Me.Show()
                AccountCreator.Request.Stop()
            End If
            ' The "06x" suffix marks a rejected e-mail, "03x" a rejected password, and "03x06x"
            ' both, as the messages below report.
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/email_password/e/06x" Then
                WebBrowser1.Navigate("http://www.habbo.com/quickregister/start")
                AccountCreator.TopMost = False
                MessageBoxEx.Show("Fake Email Entered!.", "Ooops", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AccountCreator.TopMost = True
                AccountCreator.Label5.Text = "Fake Email Cannot Register"
                AccountCreator.BtnCreate.Enabled = True
                AccountCreator.Request.Start()
                AccountCreator.TxtEmail.Text = ""
            End If
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/email_password/e/03x" Then
                AccountCreator.TopMost = False
                MessageBoxEx.Show("Password must be at least 6 characters long and include letters and numbers", "Ooops", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AccountCreator.TopMost = True
                WebBrowser1.Navigate("http://www.habbo.com/quickregister/start")
                AccountCreator.Label5.Text = "Password Bad!"
                AccountCreator.BtnCreate.Enabled = True
                AccountCreator.Request.Start()
                ' Only the field the page rejected is cleared, so the accepted value stays for the
                ' next attempt.
                AccountCreator.TxtPassword.Text = ""
            End If
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/captcha" Then
                Me.TopMost = False
                AccountCreator.TopMost = False
                MessageBoxEx.Show("The Program Cannot Fill A Captcha - So you do it!", "Almost There!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TopMost = True
                AccountCreator.TopMost = True
                AccountCreator.Label5.Text = "Captcha Time!"
                AccountCreator.BtnCreate.Enabled = True
                AccountCreator.Request.Stop()
                AccountCreator.BtnCreate.Enabled = False
            End If
            ' Reaching the client page means sign-up finished. The browser is sent back to the
            ' start page and AccountCreator is reopened with a success message and Request running
            ' again.
            If WebBrowser1.Url.ToString = "http://www.habbo.com/client" Then
                Me.TopMost = False
                AccountCreator.Close()
                Me.Hide()
                WebBrowser1.Navigate("http://www.habbo.com/quickregister/start")
                AccountCreator.Close()
                AccountCreator.Show()
                Me.Close()
                AccountCreator.Label5.Text = "Account Was Created Sucessfully" + vbNewLine + "Go And Activate Your Email"
                AccountCreator.BtnCreate.Enabled = True
                AccountCreator.Request.Start()
            End If
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/email_password/e/03x06x" Then
                WebBrowser1.Navigate("http://www.habbo.com/quickregister/start")
                AccountCreator.TopMost = False
                MessageBoxEx.Show("Email And Password Are Bad", "Epic Fail!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AccountCreator.Label5.Text = "Epic Fail" + vbNewLine + "Email And Password are Bad!"
                AccountCreator.BtnCreate.Enabled = True
                AccountCreator.TopMost = True
                AccountCreator.Request.Start()
                AccountCreator.TxtEmail.Text = ""
                AccountCreator.TxtPassword.Text = ""
            End If
            ' A wrong captcha only shows a message. The browser stays on the captcha page, so the
            ' user can type a new answer and press ButtonX1 again.
            If WebBrowser1.Url.ToString = "https://www.habbo.com/quickregister/captcha/e/12x" Then
                Me.TopMost = False
                MessageBoxEx.Show("Captcha Is Wrong!", "Captcha", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TopMost = True
            End If
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
            AccountCreator.BtnCreate.Enabled = True
            AccountCreator.Request.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the values chosen on AccountCreator into the read-only fields. If any combo box has
    ''' no selection, the ToString call throws, and the remaining fields and the title change are
    ''' skipped.
    ''' </summary>
    Private Sub AccountBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MessageBoxEx.MessageBoxTextColor = Color.White
            Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
            Me.WebBrowser1.WebBrowserShortcutsEnabled = False
            MessageBoxEx.EnableGlass = False
            Label6.Text = AccountCreator.CmbMonth.SelectedItem.ToString
            Label7.Text = AccountCreator.CmbDay.SelectedItem.ToString
            Label8.Text = AccountCreator.CmbYear.SelectedItem.ToString
            TxtGender.Text = AccountCreator.CmbGender.SelectedItem.ToString
            txtmail.Text = AccountCreator.TxtEmail.Text
            TxtPassword.Text = AccountCreator.TxtPassword.Text
            ' The setting is converted with CBool; when it is false, the title is changed to mark
            ' a trial.
            If Not CBool(My.Settings.LogFormat64) Then
                Me.TitleText = "Account Browser (Trial Version)"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Puts the typed captcha into the page's response field and submits. The result arrives
    ''' through DocumentCompleted as either the client page or the captcha error page.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            Me.WebBrowser1.Document.GetElementById("recaptcha_response_field").SetAttribute("value", TxtCapacha.Text)
            Me.WebBrowser1.Document.GetElementById("proceed-button").InvokeMember("click")
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub

    ''' <summary>
    ''' Restarts Request before closing, so AccountCreator resumes its cycle when it is shown again
    ''' for editing.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Try
            AccountCreator.Request.Start()
            AccountCreator.Label5.Text = "Recheck The Info!"
            Me.Close()
            AccountCreator.Show()
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Writes the e-mail and password as two lines of a text file, opened in output mode, so an
    ''' existing file is overwritten. A cancelled dialog writes nothing; a failed write is shown.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Try
            SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All files (*.*)|*.*"
            SaveFileDialog1.InitialDirectory = "C:\Program Files\Dalleza"
            If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
            ' The fixed file number 1 must be closed by FileClose before it can be opened again,
            ' so it is closed in Finally, after an error too.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(1, txtmail.Text)
            PrintLine(1, TxtPassword.Text)
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        Finally
            FileClose(1)
        End Try
    End Sub
End Class
