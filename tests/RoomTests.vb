Imports System.Net
Imports System.Net.Sockets
Imports Dalleza.Dalleza.Tool

Public Class RoomTests
    Private Shared ReadOnly C1 As String = Chr(1), C2 As String = Chr(2)

    Private Shared Function Vl(ByVal Value As Integer) As String
        Return Encoding.Encode(Value, Encoding.EncodingScheme.VL64)
    End Function

    ''' <summary>The server's "@\" packet: each user as name, ID and room index.</summary>
    Private Shared Function Users(ParamArray ByVal Each_() As (Name As String, ID As Integer, Index As Integer)) As String
        Return "@\" & String.Concat(Each_.Select(Function(U) Vl(0) & Vl(U.ID) & U.Name & C2 & "motto" & C2 & "hd-180-1" & C2 & Vl(U.Index) & Vl(1) & Vl(2) & "0.0" & C2 & "f" & C2 & "ch=s01" & C2)) & C1
    End Function

    ''' <summary>The chat packet the client sends for the text (what Various.SendString writes).</summary>
    Private Shared Function Chat(ByVal Text As String) As String
        Dim Body = "@t" & Encoding.Encode(Text.Length, Encoding.EncodingScheme.B64) & Text
        Return "@" & Encoding.Encode(Body.Length, Encoding.EncodingScheme.B64) & Body
    End Function

    Private Shared Function Names() As String()
        Return UI.Run(Function() Forms.frmbrowser.cmbHabbos.Items.Cast(Of Object).Select(Function(I) I.ToString).ToArray)
    End Function

    <Fact>
    Public Sub EnteringUsersAreListedGreetedAndModeratorsAnnouncedLeavingOnesDropped()
        Using Link As New GameLink()
            UI.Run(Sub()
                       Forms.Welcome.chkWelcomerON.Checked = True
                       Forms.Welcome.txtWelcomer.Text = "Hi %USER%!"
                       Forms.frmbrowser.chkModerator.Checked = True
                   End Sub)
            GameLink.Send(Link.Server, Users(("Alice", 1, 3), ("MOD-Bob", 2, 4)))
            Assert.Equal(Chat("Hi Alice!") & Chat("Hi MOD-Bob!"), GameLink.Read(Link.Server, "MOD-Bob!"))
            Assert.EndsWith("BKThe moderator MOD-Bob is in the room." & C1, GameLink.Read(Link.Client, "room." & C1))
            Assert.Equal({"Alice", "MOD-Bob"}, Names())
            GameLink.Send(Link.Server, "@]4" & C1)
            UI.WaitFor(Function() Forms.frmbrowser.cmbHabbos.Items.Count = 1)
            Assert.Equal({"Alice"}, Names())
            UI.Run(Sub()
                       Forms.Welcome.chkWelcomerON.Checked = False
                       Forms.frmbrowser.ButtonX18.PerformClick()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MimicRepeatsTheChosenUserWithReplacementsAndAlertsWhenTheyLeave()
        Using Link As New GameLink()
            GameLink.Send(Link.Server, Users(("Alice", 1, 3), ("Bob", 2, 4)))
            UI.WaitFor(Function() Forms.frmbrowser.cmbHabbos.Items.Count = 2)
            UI.Run(Sub()
                       Forms.frmbrowser.btnMimicOption.PerformClick()
                       Forms.frmMimicOptions.txtOld.Text = "hello"
                       Forms.frmMimicOptions.txtNew.Text = "bye"
                       Forms.frmMimicOptions.btnAdd.PerformClick()
                       Forms.frmbrowser.chkAlertIfExit.Checked = True
                       Forms.frmbrowser.btnMimic.PerformClick()
                   End Sub)
            GameLink.Send(Link.Server, "@X" & Vl(4) & "not me" & C2 & C1 & "@X" & Vl(3) & "hello world" & C2 & C1)
            Assert.Equal(Chat("bye world"), GameLink.Read(Link.Server, "world"))
            GameLink.Send(Link.Server, "@]3" & C1)
            Assert.EndsWith("BKThe user Alice is not in the room anymore." & C1, GameLink.Read(Link.Client, "anymore." & C1))
            Assert.Equal("Start Mimic", UI.Run(Function() Forms.frmbrowser.btnMimic.Text))
            UI.Run(Sub()
                       Forms.frmMimicOptions.lstFilters.Items.Clear()
                       Forms.frmMimicOptions.Hide()
                       Forms.frmbrowser.ButtonX18.PerformClick()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub InfoShowsTheUserAndTheAvatarTheArrowsTurn()
        Dim Images As New TcpListener(IPAddress.Loopback, 0)
        Images.Start()
        Dim Serve As New Threading.Thread(Sub() ServeAvatars(Images)) With {.IsBackground = True}
        Serve.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(Images.LocalEndpoint, IPEndPoint).Port)
        Try
            Using Link As New GameLink()
                UI.Run(Sub() Forms.frmbrowser.HotelDomain = ".com")
                GameLink.Send(Link.Server, Users(("Alice", 1234, 3)))
                UI.WaitFor(Function() Forms.frmbrowser.cmbHabbos.Items.Count = 1)
                UI.Run(Sub() Forms.frmbrowser.btnGetInfo.PerformClick())
                Assert.Equal({"Alice", "1234", "Female", "motto"}, UI.Run(Function() {Forms.frmHabboInfo.txtUsername.Text, Forms.frmHabboInfo.txtID.Text, Forms.frmHabboInfo.txtGender.Text, Forms.frmHabboInfo.txtMotto.Text}))
                UI.WaitFor(Function() Forms.frmHabboInfo.pbAvatar.Image IsNot Nothing)
                Dim Width = Function() UI.Run(Function() Forms.frmHabboInfo.pbAvatar.Image.Width)
                Dim Click = Sub(Arrow As PictureBox) UI.Run(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Arrow, {EventArgs.Empty}))
                Assert.Equal(14, Width())
                Click(UI.Run(Function() Forms.frmHabboInfo.pbLeft))
                Assert.Equal(15, Width())
                Click(UI.Run(Function() Forms.frmHabboInfo.pbRight))
                Click(UI.Run(Function() Forms.frmHabboInfo.pbRight))
                Assert.Equal(13, Width())
                UI.Run(Sub()
                           Forms.frmHabboInfo.Close()
                           Forms.frmbrowser.ButtonX18.PerformClick()
                       End Sub)
            End Using
        Finally
            WebRequest.DefaultWebProxy = Nothing
            Images.Stop()
        End Try
    End Sub

    ''' <summary>The avatar imaging, reached as the proxy: each picture is 10 + its direction wide.</summary>
    Private Shared Sub ServeAvatars(ByVal Images As TcpListener)
        Try
            Do
                Using C = Images.AcceptTcpClient(), S = C.GetStream, R As New StreamReader(S)
                    Dim Direction = CInt(Text.RegularExpressions.Regex.Match(R.ReadLine, "&direction=(\d)").Groups(1).Value)
                    While R.ReadLine <> "" : End While
                    Dim Png As New MemoryStream
                    Using B As New Drawing.Bitmap(10 + Direction, 20)
                        B.Save(Png, Drawing.Imaging.ImageFormat.Png)
                    End Using
                    Dim Head = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & Png.Length & vbCrLf & vbCrLf)
                    S.Write(Head, 0, Head.Length)
                    Png.WriteTo(S)
                End Using
            Loop
        Catch ex As SocketException
        End Try
    End Sub

    <Fact>
    Public Sub VisitForwardsTheRoomAndTheRaiderVisitsEachRoomBeforeTheEnd()
        Using Link As New GameLink()
            UI.Post(Sub()
                        Forms.frmbrowser.txtRoomInfoID.Text = ""
                        Forms.frmbrowser.txtRoomID.Text = ""
                        Forms.frmbrowser.btnVisit.PerformClick()
                    End Sub)
            Assert.Equal("You have to write an ID.", UI.TakeMessage())
            UI.Run(Sub()
                       Forms.frmbrowser.txtRoomID.Text = "77"
                       Forms.frmbrowser.btnVisit.PerformClick()
                   End Sub)
            Assert.Equal("D^H" & Vl(77) & C1, GameLink.Read(Link.Client, C1))
            UI.Post(Sub()
                        Forms.frmbrowser.txtRoomID.Text = ""
                        Forms.RoomRaider.Show()
                        Forms.RoomRaider.BtnRaidStart.PerformClick()
                    End Sub)
            Assert.Equal("You have to write an ID.", UI.TakeMessage())
            Assert.False(UI.Run(Function() Forms.RoomRaider.Raider.Enabled))
            UI.Run(Sub()
                       Forms.RoomRaider.txtstart.Text = "5"
                       Forms.RoomRaider.txtend.Text = "8"
                       Forms.RoomRaider.ComboBox1.Text = "Fast"
                       Forms.RoomRaider.BtnRaidStart.PerformClick()
                   End Sub)
            Assert.Equal("D^H" & Vl(5) & C1 & "D^H" & Vl(6) & C1 & "D^H" & Vl(7) & C1, GameLink.Read(Link.Client, Vl(7) & C1))
            UI.WaitFor(Function() Forms.RoomRaider.BtnRaidStart.Visible)
            Assert.Equal("8", UI.Run(Function() Forms.frmbrowser.txtRoomID.Text))
            UI.Run(Sub()
                       Forms.RoomRaider.txtstart.Text = ""
                       Forms.RoomRaider.txtend.Text = "10"
                       Forms.RoomRaider.BtnRaidStart.PerformClick()
                   End Sub)
            Assert.Equal("D^H" & Vl(8) & C1 & "D^H" & Vl(9) & C1, GameLink.Read(Link.Client, Vl(9) & C1))
            UI.WaitFor(Function() Forms.RoomRaider.BtnRaidStart.Visible)
            UI.Run(Sub() Forms.RoomRaider.Close())
        End Using
    End Sub

    <Fact>
    Public Sub KickedOutTheLastRoomIsReloaded()
        Using Link As New GameLink()
            UI.Run(Sub() Forms.frmbrowser.chkReloadKicked.Checked = True)
            GameLink.Send(Link.Server, "AEmodel_a 42" & C1)
            UI.WaitFor(Function() Forms.frmbrowser.txtRoomInfoID.Text = "42")
            GameLink.Send(Link.Server, "@R" & C1)
            Assert.EndsWith("@R" & C1 & "D^H" & Vl(42) & C1, GameLink.Read(Link.Client, Vl(42) & C1))
        End Using
    End Sub
End Class
