Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The game's two ends around frmbrowser's relay, as frmlogin sets it up: a game server on
''' 127.0.0.2 and, in place of the game client, a socket to the relay's listener on 127.0.0.1, one port.
''' </summary>
Friend Class GameLink
    Implements IDisposable
    Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    Friend ReadOnly Game As New TcpListener(IPAddress.Parse("127.0.0.2"), 0)
    Friend ReadOnly Port As Integer
    Friend Client, Server As TcpClient

    Friend Sub New(Optional ByVal FirstWords As String = "")
        Game.Start()
        Port = CType(Game.LocalEndpoint, IPEndPoint).Port
        UI.Run(Sub()
                   Forms.frmPackets.Show()
                   Forms.frmbrowser.Show()
                   Forms.frmbrowser.txtHost.Text = "127.0.0.2"
                   Forms.frmbrowser.txtPort.Text = Port.ToString
                   Forms.frmbrowser.sckServer.BeginListen(Port)
               End Sub)
        Join(FirstWords)
    End Sub

    ''' <summary>The game client connects (and at once says FirstWords); the relay connects on to the game server.</summary>
    Friend Sub Join(ByVal FirstWords As String)
        Client = New TcpClient("127.0.0.1", Port)
        Send(Client, FirstWords)
        Server = Game.AcceptTcpClient()
    End Sub

    Friend Shared Sub Send(ByVal To_ As TcpClient, ByVal Text As String)
        To_.GetStream.Write(Latin1.GetBytes(Text), 0, Text.Length)
    End Sub

    ''' <summary>Reads until Expected has arrived (or the other end closed, with Expected Nothing); returns all read.</summary>
    Friend Shared Function Read(ByVal From As TcpClient, ByVal Expected As String) As String
        Dim Got As String = "", Buffer(4095) As Byte
        From.ReceiveTimeout = 10000
        Do
            Dim Count As Integer = From.GetStream.Read(Buffer, 0, Buffer.Length)
            If Count = 0 Then Return Got
            Got &= Latin1.GetString(Buffer, 0, Count)
        Loop Until Expected IsNot Nothing AndAlso Got.Contains(Expected)
        Return Got
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Client.Close()
        Read(Server, Nothing)
        Server.Close()
        Game.Stop()
        UI.Run(Sub()
                   Forms.frmbrowser.sckServer.Close()
                   Forms.frmbrowser = Nothing
                   Forms.frmPackets.Hide()
                   Forms.frmMimicOptions.Hide()
               End Sub)
    End Sub
End Class
