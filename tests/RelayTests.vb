Public Class RelayTests

    <Fact>
    Public Sub RelayCarriesAndLogsBothWaysAndListensAgainAfterTheClientLeaves()
        Using Link As New GameLink("@Ahello")
            Assert.Equal("Dalleza (Trial Version)", UI.Run(Function() Forms.frmbrowser.TitleText))
            Assert.Equal("@Ahello", GameLink.Read(Link.Server, "@Ahello"))
            GameLink.Send(Link.Server, "@Bwelcome")
            Assert.Equal("@Bwelcome", GameLink.Read(Link.Client, "@Bwelcome"))
            UI.WaitFor(Function() Forms.frmPackets.rtbSCKServer.Text.Contains("Client says (127.0.0.1): @Ahello") AndAlso Forms.frmPackets.rtbSCKClient.Text.Contains("Server says (127.0.0.2): @Bwelcome"))
            Assert.Contains("sckServer is connected.", UI.Run(Function() Forms.frmPackets.rtbSCKServer.Text))
            Assert.Contains("sckClient is connected.", UI.Run(Function() Forms.frmPackets.rtbSCKClient.Text))

            Link.Client.Close()
            Assert.Equal("", GameLink.Read(Link.Server, Nothing))
            UI.WaitFor(Function() Forms.frmPackets.rtbSCKServer.Text.Contains("sckServer is disconnected."))
            Link.Join("@Cagain")
            Assert.Equal("@Cagain", GameLink.Read(Link.Server, "@Cagain"))
            Link.Server.Close()
            Assert.Equal("", GameLink.Read(Link.Client, Nothing))
            UI.WaitFor(Function() Forms.frmPackets.rtbSCKClient.Text.Contains("sckClient is disconnected."))
            Link.Join("@Dthird")
            Assert.Equal("@Dthird", GameLink.Read(Link.Server, "@Dthird"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckedFiltersReplaceBothWaysAndSendToClientConvertsMarks()
        UI.Run(Sub()
                   Forms.frmPackets.Show()
                   Forms.frmPackets.tbcPackets.SelectedTab = Forms.frmPackets.tbFilters
                   For Each Pair In {"cat=dog", "red=blue"}
                       Forms.frmPackets.txtOld.Text = Pair.Split("="c)(0)
                       Forms.frmPackets.txtNew.Text = Pair.Split("="c)(1)
                       Forms.frmPackets.btnAdd.PerformClick()
                   Next
                   Forms.frmPackets.lstFilters.Items(1).Checked = False
                   Forms.frmPackets.tbcPackets.SelectedTab = Forms.frmPackets.tbPacketlogger
               End Sub)
        Try
            Using Link As New GameLink("@Acat red")
                Assert.Equal("@Adog red", GameLink.Read(Link.Server, "red"))
                GameLink.Send(Link.Server, "@Bred cat")
                Assert.Equal("@Bred dog", GameLink.Read(Link.Client, "dog"))
                UI.Run(Sub()
                           Forms.frmPackets.chkConvert.Checked = True
                           Forms.frmPackets.txtSendClient.Text = "@Chi{2}there{1}"
                           Forms.frmPackets.btnSendClient.PerformClick()
                       End Sub)
                Assert.Equal("@Chi" & Chr(2) & "there" & Chr(1), GameLink.Read(Link.Client, Chr(1)))
            End Using
        Finally
            UI.Run(Sub() Forms.frmPackets.lstFilters.Items.Clear())
        End Try
    End Sub

    <Fact>
    Public Sub FiltersAreSavedAndLoadedAgainButNotWithoutAnOldValue()
        UI.Post(Sub()
                    Forms.frmPackets.Show()
                    Forms.frmPackets.tbcPackets.SelectedTab = Forms.frmPackets.tbFilters
                    Forms.frmPackets.txtOld.Text = ""
                    Forms.frmPackets.btnAdd.PerformClick()
                End Sub)
        Assert.Equal("Old value camp is required.", UI.TakeMessage())
        UI.Post(Sub()
                    Forms.frmPackets.txtOld.Text = "@Aold"
                    Forms.frmPackets.txtNew.Text = "@Anew{1}"
                    Forms.frmPackets.btnAdd.PerformClick()
                    Forms.frmPackets.btnSave.PerformClick()
                End Sub)
        Try
            Assert.Equal("Saved successfully!", UI.TakeMessage())
            Dim Loaded = UI.Run(Function()
                                    Dim Again As New frmPackets
                                    Again.Show()
                                    Dim Item = Again.lstFilters.Items(0)
                                    Again.Dispose()
                                    Return {Item.Text, Item.SubItems(1).Text}
                                End Function)
            Assert.Equal({"@Aold", "@Anew" & Chr(1)}, Loaded)
        Finally
            File.Delete(AppDomain.CurrentDomain.BaseDirectory & "filters.dat")
            UI.Run(Sub()
                       Forms.frmPackets.lstFilters.Items.Clear()
                       Forms.frmPackets.Hide()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SearchFindsLogTextOrSaysItIsNotThereAndTheLogClears()
        UI.Post(Sub()
                    Forms.frmPackets.Show()
                    Forms.frmPackets.tbcPackets.SelectedTab = Forms.frmPackets.tbPacketlogger
                    Forms.frmPackets.rtbSCKServer.AppendText("Client says (127.0.0.1): @Afind me")
                    Forms.frmPackets.btnSearchServer.PerformClick()
                    Forms.frmSearch.txtToSearch.Text = "find me"
                    Forms.frmSearch.btnFind.PerformClick()
                End Sub)
        Assert.False(UI.Run(Function() Application.OpenForms.Cast(Of Form).Any(Function(F) F.GetType.Name = "MessageBoxForm")))
        UI.Post(Sub()
                    Forms.frmSearch.txtToSearch.Text = "not there"
                    Forms.frmSearch.btnFind.PerformClick()
                End Sub)
        Assert.Equal("Text not found.", UI.TakeMessage())
        UI.Post(Sub()
                    Forms.frmSearch.Hide()
                    Forms.frmPackets.btnCleanServer.PerformClick()
                End Sub)
        Assert.Equal("Do you really want to clean the packet log?", UI.TakeMessage(DialogResult.Yes))
        Assert.DoesNotContain("find me", UI.Run(Function() Forms.frmPackets.rtbSCKServer.Text))
        UI.Run(Sub() Forms.frmPackets.Hide())
    End Sub

End Class
