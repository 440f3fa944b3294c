''' <summary>
''' The remaining screens: chat shortcuts, rare values, options, the key screen, the account creator's
''' save, the older updater, and every other screen opened from its caller. Forms with a WebBrowser are
''' hidden, not closed: under Mono, disposing any WebBrowser leaves the ones not yet shown unable to Navigate.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub ChatShortcutsShowsTheMeaningOfBRB()
        UI.Run(Sub()
                   Forms.frmbrowser.mnuChatShortcuts.PerformClick()
                   Forms.ChatShortcuts.ComboBox1.SelectedItem = "BRB"
               End Sub)
        Assert.Equal("Be right back", UI.Run(Function() Forms.ChatShortcuts.Label2.Text))
        UI.Run(Sub() Forms.ChatShortcuts.Close())
    End Sub

    <Fact>
    Public Sub RareValuesShowsThronesPriceAndPicture()
        Using H As New Hotel()
            UI.Run(Sub() Forms.frmbrowser.mnuRareValues.PerformClick())
            Assert.Equal("425", UI.Run(Function() Forms.RareValues.TxtPrice.Text))
            Assert.Equal(New Drawing.Size(64, 110), UI.Run(Function() Forms.RareValues.RareImage.Image.Size))
            UI.WaitFor(Function() H.Output.Contains("/cache/rare_values/images/large/throne.gif -> 200 OK"))
            UI.Run(Sub() Forms.RareValues.ComboBoxEx1.Text = "Violet Smoke Machine")
            Assert.Equal("532", UI.Run(Function() Forms.RareValues.TxtPrice.Text))
            UI.WaitFor(Function() H.Output.Contains("/cache/rare_values/images/large/violet_smoke_machine.gif -> 200 OK"))
            UI.Run(Sub() Forms.RareValues.Close())
        End Using
    End Sub

    <Fact>
    Public Sub OptionsAutoSignInSurvivesASettingsReloadAndLowPriorityIsIdle()
        UI.Run(Sub()
                   Global.Dalleza.My.MySettings.Default.AutoLogin = False
                   Forms.Options.Show()
                   Forms.Options.CheckBoxX1.Checked = True
                   Forms.Options.ComboBox1.Text = "Low"
               End Sub)
        Assert.True(New Global.Dalleza.My.MySettings().AutoLogin)
        Assert.Equal(ProcessPriorityClass.Idle, Process.GetCurrentProcess.PriorityClass)
        UI.Run(Sub()
                   Forms.Options.ComboBox1.Text = "Normal"
                   Forms.Options.CheckBoxX1.Checked = False
                   Forms.Options.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheKeyScreenShowsTheIPAddressAndRefusesAWrongKey()
        Using New Hotel()
            UI.Run(Sub() Forms.TrialWait.Show())
            UI.Post(Sub() Forms.TrialWait.btnRegister.PerformClick())
            UI.WaitFor(Function() Forms.Register.Visible)
            Assert.False(UI.Run(Function() Application.OpenForms.Cast(Of Form).Any(Function(F) F.GetType.Name = "MessageBoxForm")))
            Assert.Equal("127.0.0.1", UI.Run(Function() Forms.Register.textboxIP.Text))
            UI.Run(Sub() Forms.Register.txtregkey.SelectedText = "1111-2222-3333-4444-5555-6666x")
            Assert.Equal("1111-2222-3333-4444-5555-6666", UI.Run(Function() Forms.Register.txtregkey.Text))
            UI.Run(Sub() Forms.Register.ButtonX1.PerformClick())
            Assert.Equal("Registration Key Incorrect", UI.TakeMessage())
            UI.WaitFor(Function() Forms.Register.Enabled)
            Assert.False(UI.Run(Function() Global.Dalleza.My.MySettings.Default.LogFormat64))
            UI.Run(Sub()
                       Forms.Register.Hide()
                       Forms.TrialWait.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AccountCreatorPastesNoClipboardAndAccountBrowserSavesTheMailAndPasswordOrSaysWhyNot()
        Dim Saved As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".txt")
        ' The mail grabber's click fails (no page here): whatever the clipboard holds is no mail.
        UI.Run(Sub()
                   Clipboard.SetText("clipboard text")
                   Forms.frmbrowser.mnuAccountCreator.PerformClick()
                   Forms.AccountCreator.MailGrabber.Interval = 50
                   Forms.AccountCreator.MailGrabber.Start()
               End Sub)
        Threading.Thread.Sleep(500)
        Assert.Equal("", UI.Run(Function() Forms.AccountCreator.TxtEmail.Text))
        UI.Run(Sub()
                   Forms.AccountCreator.TxtEmail.Text = "someone@mail.example"
                   Forms.AccountCreator.TxtPassword.Text = "secret123"
               End Sub)
        UI.WaitFor(Function() Forms.AccountCreator.BtnCreate.Enabled)
        UI.Run(Sub() Forms.AccountBrowser.Show())
        Dim SaveAs = Sub(FileName As String)
                         UI.Post(Sub() Forms.AccountBrowser.ButtonX3.PerformClick())
                         Dim Dialog As Form = Nothing
                         UI.WaitFor(Function()
                                        Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Text = "Save As")
                                        Return Dialog IsNot Nothing
                                    End Function)
                         UI.Run(Sub()
                                    Dim Controls = Dialog.Controls.Cast(Of Control)()
                                    Controls.OfType(Of ComboBox).First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                                    Controls.OfType(Of Button).First(Function(B) B.Text = "Save").PerformClick()
                                End Sub)
                         UI.WaitFor(Function() Not Dialog.Visible)
                     End Sub
        SaveAs(Saved)
        Assert.Equal({"someone@mail.example", "secret123"}, File.ReadAllLines(Saved))
        File.Delete(Saved)
        SaveAs("/proc/account.txt")
        Assert.NotEmpty(UI.TakeMessage())
        UI.Run(Sub()
                   Forms.AccountBrowser.Hide()
                   Forms.AccountCreator.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateFindsTheLatestVersionAndGoesOnToTrialWait()
        Using New Hotel()
            UI.Run(Sub() Forms.Update.Show())
            UI.WaitFor(Function() Forms.TrialWait.Visible)
            Assert.Equal("You Have The Latest Version", UI.Run(Function() Forms.Update.Label1.Text))
            UI.Run(Sub()
                       Forms.Update.Close()
                       Forms.TrialWait.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateReportsABlankVersionAsNoConnection()
        Using New Hotel("")
            UI.Run(Sub() Forms.Update.Show())
            UI.WaitFor(Function() Forms.Update.TitleText = "Update - Failed!")
            Assert.StartsWith("Cannot Connect To Update Server", UI.Run(Function() Forms.Update.Label1.Text))
            UI.Run(Sub() Forms.Update.Close())
        End Using
    End Sub

    <Fact>
    Public Sub UpdateReportsAFailedInstallerDownload()
        Using H As New Hotel("9.9.9.9")
            File.Delete(Path.Combine(H.Folder, "Dalleza Installer.exe"))
            UI.Run(Sub() Forms.Update.Show())
            Assert.Contains("404", UI.TakeMessage())
            Assert.NotEqual("Update Downloaded.", UI.Run(Function() Forms.Update.Label2.Text))
            UI.Run(Sub() Forms.Update.Close())
        End Using
    End Sub

    <Fact>
    Public Sub EveryOtherScreenOpensFromItsCaller()
        Using New Hotel()
            UI.Run(Sub()
                       For Each Item In {Forms.frmbrowser.mnuAltKeys, Forms.frmbrowser.mnuChatbox, Forms.frmbrowser.mnuUpgradeInfo, Forms.frmbrowser.mnuRareValues}
                           Item.PerformClick()
                       Next
                       Forms.Options.Show()
                       Forms.Options.ButtonX2.PerformClick()
                       Forms.RareValues.BtnMissing.PerformClick()
                       Forms.TrialAlert.btnUpgrade.PerformClick()
                       Forms.TrialWait.Show()
                       Forms.TrialWait.btnPayment.PerformClick()
                       Forms.RareExtra.Show()
                       Forms.Form1.Show()
                       Forms.KeyChecker.Show()
                   End Sub)
            UI.WaitFor(Function() Forms.Sucess.Visible AndAlso Not Forms.TrialWait.Visible)
            Dim Shown = UI.Run(Function() New HashSet(Of String)(Application.OpenForms.Cast(Of Form).Where(Function(F) F.Visible).Select(Function(F) F.GetType.Name)))
            Assert.Superset(New HashSet(Of String)({"AltKeys", "chatbox", "Form1", "forum", "Options", "Payment_Methods", "RareExtra", "RareValues", "Sucess", "UpgradeInfo"}), Shown)
            UI.Run(Sub()
                       For Each F As Form In {Forms.AltKeys, Forms.Form1, Forms.Options, Forms.Payment_Methods, Forms.RareValues, Forms.Sucess, Forms.UpgradeInfo}
                           F.Close()
                       Next
                       Forms.chatbox.Hide()
                       Forms.forum.Hide()
                       Forms.RareExtra.Hide()
                   End Sub)
        End Using
    End Sub
End Class
