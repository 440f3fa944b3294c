''' <summary>
''' The test assembly run as a program, by RelayTests.ClosingTheMainWindowSavesBothLogs: a relay session
''' logs both ways, then the main window closes, which ends the process.
''' </summary>
Module Program
    Sub Main()
        Using Link As New GameLink("@Ahello")
            GameLink.Send(Link.Server, "@Bwelcome")
            UI.WaitFor(Function() Forms.frmPackets.rtbSCKServer.Text.Contains("@Ahello") AndAlso Forms.frmPackets.rtbSCKClient.Text.Contains("@Bwelcome"))
            UI.Run(Sub() Forms.frmbrowser.Close())
        End Using
    End Sub
End Module
