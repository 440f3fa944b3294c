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
    Public Sub SplitChr1LogsEachServerPacketOnALineOfItsOwn()
        ' Chr Replace unticked: under Mono a line whose last character was replaced loses its line end (Mono's RTF writer).
        UI.Run(Sub()
                   Forms.frmPackets.chkSplit.Checked = True
                   Forms.frmPackets.chkCHR.Checked = False
               End Sub)
        Try
            Using Link As New GameLink()
                GameLink.Send(Link.Server, "@Bone" & Chr(1) & "@Ctwo" & Chr(1))
                UI.WaitFor(Function() Forms.frmPackets.rtbSCKClient.Text.Contains("@Ctwo"))
                Dim Lines() As String = UI.Run(Function() Forms.frmPackets.rtbSCKClient.Text.Split(ControlChars.Lf))
                Assert.Contains("Server says (127.0.0.2): @Bone" & Chr(1), Lines)
                Assert.Contains("Server says (127.0.0.2): @Ctwo" & Chr(1), Lines)
            End Using
        Finally
            UI.Run(Sub()
                       Forms.frmPackets.chkSplit.Checked = False
                       Forms.frmPackets.chkCHR.Checked = True
                   End Sub)
        End Try
    End Sub

    ''' <summary>The colours and boldness of the left log's characters from the "Server says" header before Text to Text's end.</summary>
    Private Shared Function Looks(ByVal Text As String) As HashSet(Of String)
        Return UI.Run(Function()
                          Dim Box As RichTextBox = Forms.frmPackets.rtbSCKClient
                          Dim Last As Integer = Box.Text.IndexOf(Text) + Text.Length
                          Dim Result As New HashSet(Of String)
                          For At As Integer = Box.Text.LastIndexOf("Server says", Last) To Last - 1
                              Box.Select(At, 1)
                              Result.Add(Box.SelectionColor.Name & Box.SelectionFont.Bold)
                          Next
                          Box.Select(0, 0)
                          Return Result
                      End Function)
    End Function

    <Fact>
    Public Sub ChrReplaceMarksInPlaceAndSyntaxHighlightingUntickedLeavesTheLinePlain()
        Using Link As New GameLink()
            GameLink.Send(Link.Server, "@Bcoloured" & Chr(2) & "Hello, I am Alice" & Chr(1))
            UI.WaitFor(Function() Forms.frmPackets.rtbSCKClient.Text.Contains("Hello, I am Alice"))
            Dim Log As String = UI.Run(Function() Forms.frmPackets.rtbSCKClient.Text)
            Log = Log.Substring(Log.LastIndexOf("Server says"))
            Assert.DoesNotContain(CStr(Chr(1)), Log)
            Assert.DoesNotContain(CStr(Chr(2)), Log)
            ' Mono's RTF writer may drop the "}" that ends a coloured run.
            Assert.Matches("^Server says \(127\.0\.0\.2\): @Bcoloured\{2\}?Hello, I am Alice\{1\}?", Log)
            Assert.True(Looks("Hello, I am Alice").Count > 1)
            UI.Run(Sub() Forms.frmPackets.chkSyntSCKClient.Checked = False)
            Try
                GameLink.Send(Link.Server, "@Bplain" & Chr(2) & "x" & Chr(1))
                UI.WaitFor(Function() Forms.frmPackets.rtbSCKClient.Text.Contains("@Bplain{2}x{1"))
                Assert.Equal(1, Looks("@Bplain{2}x{1").Count)
            Finally
                UI.Run(Sub() Forms.frmPackets.chkSyntSCKClient.Checked = True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowSavesBothLogs()
        Dim Logs() As String = {"ServerToClient.txt", "ClientToServer.txt"}.Select(Function(Name) Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name)).ToArray
        Try
            Using Child As Process = Process.Start(New ProcessStartInfo("mono", """" & Reflection.Assembly.GetExecutingAssembly.Location & """") With {.UseShellExecute = False})
                Assert.True(Child.WaitForExit(60000))
            End Using
            Assert.Contains("Server says (127.0.0.2): " & Program.Welcome, File.ReadAllText(Logs(0)))
            Assert.Contains("Client says (127.0.0.1): @Ahello", File.ReadAllText(Logs(1)))
        Finally
            Array.ForEach(Logs, AddressOf File.Delete)
        End Try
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
            ' A filter unticked since the save is an unsaved change; No rolls it back.
            UI.Post(Sub()
                        Forms.frmPackets.lstFilters.Items(0).Checked = False
                        Forms.frmPackets.Close()
                    End Sub)
            Assert.Equal("There are unsaved changes, would you like to save them?", UI.TakeMessage(DialogResult.No))
            Assert.True(UI.Run(Function() Forms.frmPackets.lstFilters.Items(0).Checked))
        Finally
            File.Delete(AppDomain.CurrentDomain.BaseDirectory & "filters.dat")
            UI.Run(Sub()
                       Forms.frmPackets.lstFilters.Items.Clear()
                       Forms.frmPackets.Hide()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SearchSelectsWhatItFindsOrSaysItIsNotThereAndTheLogClears()
        UI.Post(Sub()
                    Forms.frmPackets.Show()
                    Forms.frmPackets.tbcPackets.SelectedTab = Forms.frmPackets.tbPacketlogger
                    Forms.frmPackets.rtbSCKServer.AppendText("Client says (127.0.0.1): @Afind me, @Bfind me")
                    Forms.frmPackets.btnSearchServer.PerformClick()
                    Forms.frmSearch.txtToSearch.Text = "find me"
                    Forms.frmSearch.btnFind.PerformClick()
                End Sub)
        Assert.False(UI.Run(Function() Application.OpenForms.Cast(Of Form).Any(Function(F) F.GetType.Name = "MessageBoxForm")))
        Dim Log As String = UI.Run(Function() Forms.frmPackets.rtbSCKServer.Text)
        ' The selected text, not SelectionLength: Mono's can count one more after lines appended as RTF.
        Assert.Equal(Log.IndexOf("find me") & " find me", UI.Run(Function() Forms.frmPackets.rtbSCKServer.SelectionStart & " " & Forms.frmPackets.rtbSCKServer.SelectedText))
        UI.Run(Sub() Forms.frmSearch.btnFindNext.PerformClick())
        Assert.Equal(Log.LastIndexOf("find me") & " find me", UI.Run(Function() Forms.frmPackets.rtbSCKServer.SelectionStart & " " & Forms.frmPackets.rtbSCKServer.SelectedText))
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
