' Stand-in for the hotel's servers, for trying the program on one machine with no network:
'  - an HTTP server the program reaches as its HTTP proxy (http_proxy=http://127.0.0.1:HttpPort), answering
'    for every host the program asks: the update channel (version.txt, URL.txt and the installer, served from
'    WebFolder), the hotel web site's sign-in (POST /account/submit, then GET /client with the session cookie),
'    the avatar imaging (/habbo-imaging/avatarimage), the rare-value images (generated pictures) and the
'    IP-address lookup (automation.whatismyip.com: the caller's own address, as this server sees it);
'  - the game server on GameHost:GamePort, speaking the game's framing: server packets are a two-character
'    B64 header, the body and Chr(1); client packets are a three-character B64 length, the header and the body.
'    Client "@B" + room ID as text enters a room; chat ("@t"/"@w") starting with ":" runs :enter NAME,
'    :leave NAME, :say NAME text or :kick; every other packet is answered with an alert ("BK").
' Settings come from App.config's appSettings, each overridable on the command line as Name=value.
Module Hotel
    Private ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    Private ReadOnly Chr1 As Char = Convert.ToChar(1), Chr2 As Char = Convert.ToChar(2)
    Private ReadOnly Settings As New Dictionary(Of String, String)
    Private ReadOnly Sessions As New Dictionary(Of String, String())

    Sub Main(ByVal Args() As String)
        For Each Key As String In Configuration.ConfigurationManager.AppSettings.AllKeys
            Settings(Key) = Configuration.ConfigurationManager.AppSettings(Key)
        Next
        For Each Arg As String In Args
            Settings(Arg.Split("="c)(0)) = Arg.Substring(Arg.IndexOf("="c) + 1)
        Next
        For Each Key As String In {"WebFolder", "Accounts"}
            Settings(Key) = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Settings(Key)))
        Next
        Dim Web As New TcpListener(IPAddress.Loopback, CInt(Settings("HttpPort")))
        Dim Game As New TcpListener(IPAddress.Parse(Settings("GameHost")), CInt(Settings("GamePort")))
        Web.Start()
        Game.Start()
        Console.WriteLine("Hotel ready: HTTP proxy on 127.0.0.1:{0} serving {1}; game server on {2}:{3}", Settings("HttpPort"), Settings("WebFolder"), Settings("GameHost"), Settings("GamePort"))
        Dim GameLoop As New Thread(Sub() Accept(Game, AddressOf Play))
        GameLoop.Start()
        Accept(Web, AddressOf Answer)
    End Sub

    Private Sub Accept(ByVal Listener As TcpListener, ByVal Serve As Action(Of TcpClient))
        Do
            Dim Client As TcpClient = Listener.AcceptTcpClient
            Dim T As New Thread(Sub()
                                    Try
                                        Serve(Client)
                                    Catch ex As Exception
                                        Console.WriteLine("Dropped a connection: " & ex.Message)
                                    End Try
                                End Sub)
            T.IsBackground = True
            T.Start()
        Loop
    End Sub

#Region "HTTP"
    Private Sub Answer(ByVal Client As TcpClient)
        Using Client
            Dim Stream As NetworkStream = Client.GetStream
            Dim Reader As New StreamReader(Stream, Latin1)
            Dim Request() As String = Reader.ReadLine.Split(" "c)
            Dim Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim Line As String = Reader.ReadLine
            While Line <> ""
                Headers(Line.Substring(0, Line.IndexOf(":"c))) = Line.Substring(Line.IndexOf(":"c) + 1).Trim
                Line = Reader.ReadLine
            End While
            Dim Body(If(Headers.ContainsKey("Content-Length"), CInt(Headers("Content-Length")), 0) - 1) As Char
            Reader.ReadBlock(Body, 0, Body.Length)
            Dim Url As New Uri(If(Request(1).StartsWith("/"), "http://" & Headers("Host") & Request(1), Request(1)))
            Dim Cookie As String = If(Headers.ContainsKey("Cookie"), Headers("Cookie"), "")

            Dim Status As String = "200 OK", Type As String = "text/html", Extra As String = "", Content() As Byte
            Dim P As String = Url.AbsolutePath
            Dim File As String = Path.Combine(Settings("WebFolder"), Path.GetFileName(Uri.UnescapeDataString(P)))
            If Request(0) = "POST" AndAlso P = "/account/submit" Then
                Dim Form As Dictionary(Of String, String) = Fields(New String(Body))
                Dim Account() As String = Accounts.FirstOrDefault(Function(A) A(0) = Form("mail") AndAlso A(1) = Form("password"))
                If Account Is Nothing Then
                    Content = Page("Sign in", "<p class=""error"">Your e-mail address and password do not match.</p>" & SignInForm)
                Else
                    Dim Session As String = Guid.NewGuid.ToString("N")
                    SyncLock Sessions
                        Sessions(Session) = Account
                    End SyncLock
                    Status = "302 Found"
                    Extra = "Location: http://" & Url.Host & "/client" & vbCrLf & "Set-Cookie: session=" & Session & "; path=/" & vbCrLf
                    Content = Page("Signing in", "<a href=""/client"">Enter the hotel</a>")
                End If
            ElseIf P = "/client" Then
                Content = ClientPage(Url, Cookie)
            ElseIf P = "/habbo-imaging/avatarimage" Then
                Dim Query As Dictionary(Of String, String) = Fields(Url.Query.TrimStart("?"c))
                Type = "image/png"
                Content = Picture(Query("user"), CInt(Query("direction")), Imaging.ImageFormat.Png)
            ElseIf (P.StartsWith("/cache/rare_values/") OrElse P.StartsWith("/images/")) AndAlso (P.EndsWith(".gif") OrElse P.EndsWith(".png")) Then
                Type = "image/" & P.Substring(P.Length - 3)
                Content = Picture(Path.GetFileNameWithoutExtension(P), 2, If(P.EndsWith(".gif"), Imaging.ImageFormat.Gif, Imaging.ImageFormat.Png))
            ElseIf Url.Host = "automation.whatismyip.com" Then
                Type = "text/plain"
                Content = Latin1.GetBytes(CType(Client.Client.RemoteEndPoint, IPEndPoint).Address.ToString)
            ElseIf Request(0) = "GET" AndAlso IO.File.Exists(File) Then
                Type = "application/octet-stream"
                Content = IO.File.ReadAllBytes(File)
            Else
                Status = "404 Not Found"
                Content = Page("Not found", "<p>There is nothing at " & P & ".</p>")
            End If

            Console.WriteLine("HTTP {0} {1} -> {2}", Request(0), Url, Status)
            Dim Head() As Byte = Latin1.GetBytes("HTTP/1.1 " & Status & vbCrLf & "Content-Type: " & Type & vbCrLf & "Content-Length: " & Content.Length & vbCrLf & Extra & "Connection: close" & vbCrLf & vbCrLf)
            Stream.Write(Head, 0, Head.Length)
            Stream.Write(Content, 0, Content.Length)
        End Using
    End Sub

    ''' <summary>
    ''' The hotel page of the signed-in user (the session cookie), for the default avatar or the one named
    ''' by ?avatar=NAME: the game host and port, a fresh SSO ticket, the account ID and the SWF address.
    ''' </summary>
    Private Function ClientPage(ByVal Url As Uri, ByVal Cookie As String) As Byte()
        Dim Account() As String = Nothing
        SyncLock Sessions
            Sessions.TryGetValue(Cookie.Replace("session=", ""), Account)
        End SyncLock
        If Account Is Nothing Then Return Page("Sign in", "<p class=""error"">Please sign in first.</p>" & SignInForm)
        Dim Query As Dictionary(Of String, String) = Fields(Url.Query.TrimStart("?"c))
        Dim Avatar As String = If(Query.ContainsKey("avatar"), Account.Skip(2).FirstOrDefault(Function(A) A.StartsWith(Query("avatar") & "=")), Account(2))
        If Avatar Is Nothing Then Return Page("Client", "<p class=""error"">You have no avatar called " & Query("avatar") & ".</p>")
        Return Page("Client", "<div id=""client""></div>" & vbCrLf & "<script type=""text/javascript"">" & vbCrLf & _
            "var flashvars = {" & vbCrLf & _
            """connection.info.host"": """ & Settings("GameHost") & """," & vbCrLf & _
            """connection.info.port"": """ & Settings("GamePort") & """," & vbCrLf & _
            """sso.ticket"": ""ST-" & Guid.NewGuid.ToString & """," & vbCrLf & _
            """account_id"": """ & Avatar.Split("="c)(1) & """," & vbCrLf & _
            """habbo.name"": """ & Avatar.Split("="c)(0) & """" & vbCrLf & "};" & vbCrLf & _
            "swfobject.embedSWF(""http://images" & Url.Host.Substring(Url.Host.IndexOf("."c)) & "/client/Habbo.swf"", ""client"", ""100%"", ""100%"", ""10.0.0"", null, flashvars);" & vbCrLf & "</script>")
    End Function

    Private Const SignInForm As String = "<form method=""post"" action=""/account/submit"">E-mail <input name=""mail""> Password <input type=""password"" name=""password""> <input type=""submit"" value=""Sign in""></form>"

    Private Function Page(ByVal Title As String, ByVal Inner As String) As Byte()
        Return Latin1.GetBytes("<html><head><title>Hotel: " & Title & "</title></head><body>" & vbCrLf & Inner & vbCrLf & "</body></html>")
    End Function

    ''' <summary>
    ''' Each line of the accounts file: mail, password, then each avatar as Name=ID.
    ''' </summary>
    Private Function Accounts() As IEnumerable(Of String())
        Return IO.File.ReadAllLines(Settings("Accounts")).Where(Function(L) L.Trim <> "" AndAlso Not L.StartsWith("#")).Select(Function(L) L.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Private Function Fields(ByVal Text As String) As Dictionary(Of String, String)
        Dim Result As New Dictionary(Of String, String)
        For Each Pair As String In Text.Split("&"c).Where(Function(F) F.Contains("="))
            Result(Uri.UnescapeDataString(Pair.Split("="c)(0))) = Uri.UnescapeDataString(Pair.Substring(Pair.IndexOf("="c) + 1).Replace("+", " "))
        Next
        Return Result
    End Function

    ''' <summary>
    ''' A figure in a colour taken from the name, its eye on the side it faces (direction 0 to 7).
    ''' </summary>
    Private Function Picture(ByVal Name As String, ByVal Direction As Integer, ByVal Format As Imaging.ImageFormat) As Byte()
        Dim Hash As Integer = 0
        For Each C As Char In Name
            Hash = (Hash * 31 + AscW(C)) And &HFFFFFF
        Next
        Using Image As New Bitmap(64, 110), G As Graphics = Graphics.FromImage(Image), Brush As New SolidBrush(Color.FromArgb(Hash Or &HFF000000))
            G.Clear(Color.White)
            G.FillEllipse(Brush, 17, 5, 30, 30)
            G.FillRectangle(Brush, 20, 38, 24, 45)
            G.FillRectangle(Brush, 20, 83, 9, 25)
            G.FillRectangle(Brush, 35, 83, 9, 25)
            G.FillEllipse(Brushes.Black, CSng(29 + 10 * Math.Sin(Direction * Math.PI / 4)), CSng(17 - 10 * Math.Cos(Direction * Math.PI / 4)), 6, 6)
            Using Stream As New MemoryStream
                Image.Save(Stream, Format)
                Return Stream.ToArray
            End Using
        End Using
    End Function
#End Region

#Region "Game server"
    ''' <summary>
    ''' One game client: users in its room by room index, the next index to give.
    ''' </summary>
    Private Sub Play(ByVal Client As TcpClient)
        Dim Stream As NetworkStream = Client.GetStream
        Dim Room As New Dictionary(Of String, Integer)
        Dim NextIndex As Integer = 1
        Dim Send As Action(Of String) = Sub(Packet)
                                            Dim Bytes() As Byte = Latin1.GetBytes(Packet & Chr1)
                                            Stream.Write(Bytes, 0, Bytes.Length)
                                        End Sub
        Dim Enter As Func(Of String, String) = Function(Name)
                                                   Room(Name) = NextIndex
                                                   NextIndex += 1
                                                   Return User(Name, Room(Name))
                                               End Function
        Console.WriteLine("Game: client connected from {0}", Client.Client.RemoteEndPoint)
        Send("@@")
        Dim Buffer As String = "", Data(8191) As Byte
        Try
            Do
                Dim Count As Integer = Stream.Read(Data, 0, Data.Length)
                If Count <= 0 Then Exit Do
                Buffer = (Buffer & Latin1.GetString(Data, 0, Count)).TrimStart(ControlChars.Cr, ControlChars.Lf)
                While Buffer.Length >= 5 AndAlso Buffer.Length >= 3 + Encoding.Decode(Buffer.Substring(0, 3), Encoding.EncodingScheme.B64)
                    Dim Length As Integer = Encoding.Decode(Buffer.Substring(0, 3), Encoding.EncodingScheme.B64)
                    Dim Header As String = Buffer.Substring(3, 2), Body As String = Buffer.Substring(5, Length - 2)
                    Buffer = Buffer.Substring(3 + Length).TrimStart(ControlChars.Cr, ControlChars.Lf)
                    Console.WriteLine("Game: client says {0} {1}", Header, Body)
                    Dim Text As String = If(Header = "@t" OrElse Header = "@w", Body.Substring(2), "")
                    Dim Words() As String = Text.Split(New Char() {" "c}, 3)
                    If Header = "@B" Then
                        Room.Clear()
                        Send("AE" & "model_a " & Body)
                        Send("@\" & Enter("Alice") & Enter("Bob") & Enter("MOD-Eve"))
                    ElseIf Words(0) = ":enter" AndAlso Words.Length > 1 Then
                        Send("@\" & Enter(Words(1)))
                    ElseIf Words(0) = ":leave" AndAlso Words.Length > 1 AndAlso Room.ContainsKey(Words(1)) Then
                        Send("@]" & Room(Words(1)))
                        Room.Remove(Words(1))
                    ElseIf Words(0) = ":say" AndAlso Words.Length > 2 AndAlso Room.ContainsKey(Words(1)) Then
                        Send("@X" & Encoding.Encode(Room(Words(1)), Encoding.EncodingScheme.VL64) & Words(2) & Chr2)
                    ElseIf Words(0) = ":kick" Then
                        Send("@R")
                    Else
                        Send("BK" & "The hotel got " & Header & ": " & Body)
                    End If
                End While
            Loop
        Catch ex As Exception
            Console.WriteLine("Game: " & ex.Message)
        End Try
        Client.Close()
        Console.WriteLine("Game: client left")
    End Sub

    ''' <summary>
    ''' One user record of the "@\" packet, in the form HabboCollection.GetHabboFromPacket reads: index,
    ''' ID and name; motto; figure; index, x, y and height; sex; badge; each field closed by Chr2.
    ''' </summary>
    Private Function User(ByVal Name As String, ByVal Index As Integer) As String
        Dim VL64 As Func(Of Integer, String) = Function(N) Encoding.Encode(N, Encoding.EncodingScheme.VL64)
        Return VL64(Index) & VL64(100 + Index) & Name & Chr2 & "Hello, I am " & Name & Chr2 & "hd-180-" & Index & ".ch-210-66.lg-270-82" & Chr2 & _
            VL64(Index) & VL64(Index + 3) & VL64(5) & "0.0" & Chr2 & If(Index Mod 2 = 1, "m", "f") & Chr2 & "badge=" & (100 + Index) & Chr2
    End Function
#End Region
End Module
