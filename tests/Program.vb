''' <summary>
''' The test assembly run as a program, by RelayTests.ClosingTheMainWindowSavesBothLogs: a relay session
''' logs both ways, then the main window closes, which ends the process.
''' </summary>
Module Program
    ''' <summary>Longer than the log is wide: it wraps on the screen, not in the saved log.</summary>
    Friend ReadOnly Welcome As String = "@B" & String.Join(" ", Enumerable.Repeat("welcome", 30))

    Sub Main()
        Using Link As New GameLink("@Ahello")
            GameLink.Send(Link.Server, Welcome)
            UI.WaitFor(Function() Forms.frmPackets.rtbSCKServer.Text.Contains("@Ahello") AndAlso Forms.frmPackets.rtbSCKClient.Text.Contains(Welcome))
            UI.Run(Sub() Forms.frmbrowser.Close())
        End Using
    End Sub
End Module
