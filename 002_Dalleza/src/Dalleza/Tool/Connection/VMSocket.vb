Imports System.Net
Imports System.Net.Sockets

Namespace Dalleza.Tool.Connection

    ''' <summary>
    ''' One TCP connection, either accepted on 127.0.0.1 (BeginListen) or made to a host
    ''' (Connect). Text goes over the wire one byte per character. Events are raised on the
    ''' thread of the form that handles them.
    ''' </summary>
    Public Class VMSocket
        Private Shared ReadOnly Latin1 As Global.System.Text.Encoding = Global.System.Text.Encoding.GetEncoding(28591)

        Private Listener As TcpListener
        Private Client As TcpClient
        Private Stream As NetworkStream
        Private _RemoteIP As String = String.Empty

        Public Event Connected(ByVal RemoteIP As String)
        Public Event DataArrival(ByVal Data As String)
        Public Event Disconnected(ByVal RemoteIP As String)

        Public ReadOnly Property RemoteIP() As String
            Get
                Return _RemoteIP
            End Get
        End Property

        Public ReadOnly Property IsConnected() As Boolean
            Get
                Return Client IsNot Nothing AndAlso Client.Connected
            End Get
        End Property

        ''' <summary>
        ''' Waits on 127.0.0.1 for the one connection this socket carries.
        ''' </summary>
        Public Sub BeginListen(ByVal Port As Integer)
            Close()
            Listener = New TcpListener(IPAddress.Loopback, Port)
            Listener.Start()
            Listener.BeginAcceptTcpClient(AddressOf Accepted, Listener)
        End Sub

        Private Sub Accepted(ByVal Result As IAsyncResult)
            Dim L As TcpListener = CType(Result.AsyncState, TcpListener)
            Try
                Dim C As TcpClient = L.EndAcceptTcpClient(Result)
                L.Stop()
                Start(C)
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Connect(ByVal Host As String, ByVal Port As Integer)
            Close()
            Dim C As New TcpClient
            C.BeginConnect(Host, Port, Sub(Result)
                                           Try
                                               C.EndConnect(Result)
                                               Start(C)
                                           Catch ex As Exception
                                               Various.SafeEvent(DisconnectedEvent, Host)
                                           End Try
                                       End Sub, Nothing)
        End Sub

        Private Sub Start(ByVal C As TcpClient)
            Client = C
            Stream = C.GetStream
            _RemoteIP = CType(C.Client.RemoteEndPoint, IPEndPoint).Address.ToString
            Various.SafeEvent(ConnectedEvent, _RemoteIP)
            Dim Reader As New Threading.Thread(Sub() Receive(C))
            Reader.IsBackground = True
            Reader.Start()
        End Sub

        Private Sub Receive(ByVal C As TcpClient)
            Dim Buffer(8191) As Byte
            Try
                Do
                    Dim Count As Integer = C.GetStream.Read(Buffer, 0, Buffer.Length)
                    If Count <= 0 Then Exit Do
                    Various.SafeEvent(DataArrivalEvent, Latin1.GetString(Buffer, 0, Count))
                Loop
            Catch ex As Exception
            End Try
            If C Is Client Then
                Close()
                Various.SafeEvent(DisconnectedEvent, _RemoteIP)
            End If
        End Sub

        Public Sub SendData(ByVal Data As String)
            If Stream Is Nothing Then Throw New InvalidOperationException("Not connected.")
            Dim Bytes() As Byte = Latin1.GetBytes(Data)
            Stream.Write(Bytes, 0, Bytes.Length)
        End Sub

        Public Sub Close()
            If Listener IsNot Nothing Then Listener.Stop()
            Listener = Nothing
            Dim C As TcpClient = Client
            Client = Nothing
            Stream = Nothing
            If C IsNot Nothing Then C.Close()
        End Sub

    End Class

End Namespace
