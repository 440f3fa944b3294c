Imports DevComponents.DotNetBar
Imports Dalleza.Dalleza.Tool
Imports Dalleza.Dalleza.Tool.Connection
Imports Dalleza.Dalleza.Tool.Encoding

Public Class frmlogin
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below bind to whichever LoaderBuilder is current;
    ''' it stays Nothing until the first login attempt, which is why FormClosing checks it.
    ''' </summary>
    Private WithEvents Loader As Connection.LoaderBuilder

    ''' <summary>
    ''' The button is hidden for the whole attempt, and only the error paths (this Catch, the Catch
    ''' in Loader_LoaderBuilt and Loader_ErrorOccurred) bring it back, so a successful login leaves
    ''' it hidden.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        Try
            btnLogin.Enabled = False
            btnLogin.Visible = False

            ' Calling the checkbox handler directly saves or clears the remembered credentials
            ' from the current fields before the attempt starts.
            chkRemember_Click(Me, New System.EventArgs)

            lblStatus.Text = "Signing in..."
            gbStatus.Visible = True

            Loader = New Connection.LoaderBuilder(txtMail.Text, txtPassword.Text, "game-net.habbo.com", cmbHotel.GetItemText(cmbHotel.SelectedItem))

            ' With chkDefault checked, the user name passed is Nothing rather than txtUser.Text.
            If chkDefault.Checked = True Then
                Loader.BeginMakeFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\loader.htm", Nothing)
            Else
                Loader.BeginMakeFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\loader.htm", txtUser.Text)
            End If

        Catch ex As Exception
            Me.Show()
            SigningIn.Close()
            gbStatus.Visible = False
            btnLogin.Visible = True
            btnLogin.Enabled = True
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This runs after the Try whether or not the attempt started, and Reload rereads the
        ' values that were just saved.
        My.Settings.DomainCheck = cmbHotel.Text
        My.Settings.Save()
        My.Settings.Reload()
    End Sub

    ''' <summary>
    ''' Both LoginCompleted and DataCompleted land here, so the label works as a two-step counter:
    ''' the first event sets "Getting info..." and the second switches it to "Building loader...".
    ''' Only the first event shows SigningIn and hides this form; a third event would flip the label
    ''' back and show SigningIn again.
    ''' </summary>
    Private Sub Loader_Completed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loader.LoginCompleted, Loader.DataCompleted
        If lblStatus.Text = "Getting info..." Then
            lblStatus.Text = "Building loader..."
        Else
            lblStatus.Text = "Getting info..."
        End If

        If lblStatus.Text = "Getting info..." Then
            SigningIn.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' This is the last step, and order matters: the cleanup process must exit before frmbrowser is
    ''' given the host, port, SWF, SSO and encoded ID and navigates to the loader.htm that
    ''' BeginMakeFile wrote to the same path.
    ''' </summary>
    Private Sub Loader_LoaderBuilt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loader.LoaderBuilt
        Try

            lblStatus.Text = "Cleaning IE temporary files..."

            Dim CleanIE As New Process()

            CleanIE.StartInfo = New ProcessStartInfo("RunDll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 8")
            CleanIE.StartInfo.CreateNoWindow = True
            CleanIE.Start()

            ' This busy-waits while pumping messages so the form keeps repainting and the status
            ' label stays visible; the handler does not continue until the process exits.
            While Not CleanIE.HasExited
                Application.DoEvents()
            End While

            lblStatus.Text = "Starting Dalleza..."

            With frmbrowser
                .txtHost.Text = Loader.HabboHost
                .txtPort.Text = Loader.HabboPort.ToString
                .txtSWF.Text = Loader.SWF
                .txtSSOTicket.Text = Loader.SSO
                ' The browser form listens on the same port number that the loader reports and
                ' that txtPort shows.
                .sckServer.BeginListen(Loader.HabboPort)
                .IDVL64 = Encode(Loader.ID, EncodingScheme.VL64)
                .HotelDomain = Loader.HotelDomain
                .wbClient.Navigate(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\loader.htm")
                .Show()
            End With

        Catch ex As Exception
            Me.Show()
            SigningIn.Close()
            btnLogin.Enabled = True
            gbStatus.Visible = False
            btnLogin.Visible = True
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' This is the same recovery as the Catch blocks: restore this form, close SigningIn, hide the
    ''' status group and bring the login button back.
    ''' </summary>
    Private Sub Loader_ErrorOccurred(ByVal ex As System.Exception) Handles Loader.ErrorOccurred
        Me.Show()
        SigningIn.Close()
        gbStatus.Visible = False
        btnLogin.Enabled = True
        btnLogin.Visible = True
        MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub frmLogin_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        SigningIn.Show()
    End Sub

    ''' <summary>
    ''' Remembered fields are loaded first; a stored password that Unprotect cannot read comes back
    ''' empty, which also blocks auto-login below.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With My.Settings
            cmbHotel.SelectedIndex = .HotelDomain
            txtMail.Text = .Mail
            txtPassword.Text = Unprotect(.Password)
            chkDefault.Checked = .DefaultHabbo
            chkRemember.Checked = .Remember
        End With

        ' The LogFormat64 setting decides whether the prompt and the title suffix appear; when it
        ' converts to False, both are shown.
        If Not CBool(My.Settings.LogFormat64) Then
            MessageBoxEx.MessageBoxTextColor = Color.White
            MessageBoxEx.EnableGlass = False
            Dim code As DialogResult = MessageBoxEx.Show("You are using the TRIAL VERSION of Dalleza - To remove this alert and unlock new features" & Environment.NewLine & "Upgrade To FULL VERSION.", "TRIAL VERSION", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If code = DialogResult.Yes Then
                Process.Start("http://vendor.example/#/upgrade-to-full-version/4546488838")
            End If
        End If

        frmPackets.Hide()
        If Not CBool(My.Settings.LogFormat64) Then
            Me.TitleText = "Dalleza - Login (Trial Version)"
        End If

        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False

        frmbrowser.Hide()
        frmPackets.Hide()

        ' Auto-login clicks only when mail, password and hotel are all non-empty; the empty Then
        ' branch means any blank field skips it.
        If My.Settings.AutoLogin Then
            If txtMail.Text = "" Or txtPassword.Text = "" Or cmbHotel.Text = "" Then
            Else
                btnLogin.PerformClick()
            End If
        End If

        ' The checkboxes are read back from settings because the auto-login click above may have
        ' rewritten them through chkRemember_Click, for example resetting DefaultHabbo to True
        ' when Remember is off.
        chkDefault.Checked = My.Settings.DefaultHabbo
        chkRemember.Checked = My.Settings.Remember
        btnLogin.Focus()

    End Sub

    ''' <summary>
    ''' EndMakeFile is called only if a login attempt created a LoaderBuilder.
    ''' </summary>
    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Loader IsNot Nothing Then
            Loader.EndMakeFile()
        End If
    End Sub

    ''' <summary>
    ''' Each toggle saves at once; unchecking replaces the stored values with defaults, with mail
    ''' and password empty, DefaultHabbo True and hotel index 0.
    ''' </summary>
    Private Sub chkRemember_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRemember.Click
        With My.Settings

            If chkRemember.Checked = True Then
                .Mail = txtMail.Text
                .Password = Protect(txtPassword.Text)
                .DefaultHabbo = chkDefault.Checked
                .HotelDomain = cmbHotel.SelectedIndex
                .Remember = chkRemember.Checked
            Else
                .Mail = String.Empty
                .Password = String.Empty
                .DefaultHabbo = True
                .Remember = False
                .HotelDomain = 0
            End If

            .Save()

        End With
    End Sub

    ''' <summary>
    ''' The remembered password is kept in the settings protected for this Windows user, not as
    ''' plain text.
    ''' </summary>
    Private Shared Function Protect(ByVal Password As String) As String
        ' Base64 turns the encrypted bytes into text that fits a string setting; Unprotect
        ' reverses both steps.
        Return Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(Password), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' A stored value that cannot be unprotected, such as one saved as plain text before, reads
    ''' as no password.
    ''' </summary>
    Private Shared Function Unprotect(ByVal Stored As String) As String
        Try
            ' Steps run in the reverse order of Protect: Base64 decode, decrypt for the current
            ' Windows user, then UTF-8 decode; any exception, such as from data protected under
            ' another user, returns an empty string.
            Return System.Text.Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Stored), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
End Class
