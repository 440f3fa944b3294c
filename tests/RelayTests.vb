Public Class RelayTests

    <Fact>
    Public Sub RelayCarriesAndLogsBothWaysAndListensAgainAfterTheClientLeaves()
        Using Link As New GameLink("@Ahello")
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

End Class
