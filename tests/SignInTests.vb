Imports Dalleza.My

Public Class SignInTests
    Private ReadOnly Loader As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\loader.htm"

    ''' <summary>Opens a fresh login form (answering No to the trial box) and signs in with the mail and password.</summary>
    Private Sub SignIn(ByVal Mail As String, ByVal Password As String)
        MySettings.Default.AutoLogin = False
        UI.Post(Sub()
                    Forms.frmlogin = Nothing
                    Forms.frmbrowser = Nothing
                    Forms.frmlogin.Show()
                End Sub)
        UI.TakeMessage(DialogResult.No)
        UI.Post(Sub()
                    Forms.frmlogin.txtMail.Text = Mail
                    Forms.frmlogin.txtPassword.Text = Password
                    Forms.frmlogin.btnLogin.PerformClick()
                End Sub)
    End Sub

    ''' <summary>After a refusal the message box carries the reason and the login form is back, ready.</summary>
    Private Function Refusal() As String
        Refusal = UI.TakeMessage()
        UI.Run(Sub()
                   Assert.True(Forms.frmlogin.Visible AndAlso Forms.frmlogin.btnLogin.Enabled)
                   Forms.frmlogin = Nothing
               End Sub)
    End Function

    <Fact>
    Public Sub SignInShowsTheMainWindowConnectedToTheHotel()
        Using H As New Hotel
            File.Delete(Loader)
            SignIn("tester@hotel.example", "secret")
            Try
                UI.WaitFor(Function() Forms.frmbrowser.Visible AndAlso Not (Forms.frmlogin.Visible OrElse Application.OpenForms.OfType(Of Global.Dalleza.SigningIn).Any))
                UI.Run(Sub()
                           With Forms.frmbrowser
                               Assert.Equal("127.0.0.2", .txtHost.Text)
                               Assert.Equal(H.GamePort.ToString, .txtPort.Text)
                               Assert.StartsWith("ST-", .txtSSOTicket.Text)
                               Assert.Equal("http://images.habbo.com/client/Habbo.swf", .txtSWF.Text)
                               Assert.Equal(".com", .HotelDomain)
                           End With
                       End Sub)
                Assert.Contains("connection.info.host=127.0.0.1", File.ReadAllText(Loader))
                Assert.Throws(Of Net.Sockets.SocketException)(Sub() Call New Net.Sockets.TcpListener(Net.IPAddress.Loopback, H.GamePort).Start())
                MySettings.Default.Reload()
                Assert.Equal("tester@hotel.example", MySettings.Default.Mail)
                Assert.Equal(".com", MySettings.Default.DomainCheck)
                Assert.DoesNotContain("secret", MySettings.Default.Password)
                UI.Post(Sub()
                            Forms.frmlogin = Nothing
                            Forms.frmlogin.Show()
                        End Sub)
                UI.TakeMessage(DialogResult.No)
                Assert.Equal("secret", UI.Run(Function() Forms.frmlogin.txtPassword.Text))
            Finally
                UI.Run(Sub()
                           Forms.frmbrowser.sckServer.Close()
                           Forms.frmbrowser = Nothing
                           Forms.frmlogin = Nothing
                       End Sub)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheSitesMessageAndAnUntickedRememberStoresNothing()
        Using H As New Hotel
            MySettings.Default.Remember = False
            MySettings.Default.Mail = ""
            Try
                SignIn("tester@hotel.example", "wrong")
                Assert.Equal("Your e-mail address and password do not match.", Refusal())
                MySettings.Default.Reload()
                Assert.Equal("", MySettings.Default.Mail)
            Finally
                MySettings.Default.Remember = True
                MySettings.Default.Save()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EmptyMailIsRefused()
        SignIn("", "secret")
        Assert.Equal("Please enter your e-mail address.", Refusal())
    End Sub
End Class
