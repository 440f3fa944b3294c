Partial Public Class frmbrowser
    Inherits DevComponents.DotNetBar.Office2007Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds two characters, codes 29 and 32: the marker that stands in for Environment.NewLine
    ''' inside filter fields, as frmPackets.SpecialLine.
    ''' </summary>
    Friend ReadOnly SpecialLine As String = Convert.ToChar(29) & Convert.ToChar(32)
    ''' <summary>
    ''' Control characters with codes 1 and 2, kept as Char values to join into message text.
    ''' </summary>
    Friend ReadOnly Chr1 As Char = Convert.ToChar(1)
    Friend ReadOnly Chr2 As Char = Convert.ToChar(2)

    ''' <summary>
    ''' Both sockets share one type; WithEvents lets the form handle events from either.
    ''' </summary>
    Friend WithEvents sckServer As New Global.Dalleza.Dalleza.Tool.Connection.VMSocket
    Friend WithEvents sckClient As New Global.Dalleza.Dalleza.Tool.Connection.VMSocket
    Friend WithEvents HabboList As New Global.Dalleza.Dalleza.Tool.Habbos.HabboCollection

    ''' <summary>
    ''' What the game client says before sckClient has connected; sckClient_Connected sends it on.
    ''' </summary>
    Private Waiting As String = ""

    ''' <summary>
    ''' The server's packets the main window reads, each ending with Chr1: the users in the room
    ''' (HabboCollection's form), a user leaving (the room index as text), the room entered
    ''' (model and room ID as text), the user sent out of the room, and chat.
    ''' </summary>
    Private Const UsersHeader As String = "@\", UserLeftHeader As String = "@]", RoomReadyHeader As String = "AE", KickedHeader As String = "@R", ChatHeader As String = "@X", ShoutHeader As String = "@Y"

    Private Sub frmbrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not CBool(My.Settings.LogFormat64) Then Me.TitleText = "Dalleza (Trial Version)"
        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False
        SigningIn.Close()
        frmlogin.Hide()
        ' Shown minimized and off the taskbar (its designer) so mimic.dat's filters apply; btnMimicOption restores it.
        frmMimicOptions.Show()
    End Sub

    Private Sub frmbrowser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        sckServer.Close()
        sckClient.Close()
        If frmPackets.chkAutoSave.Checked Then
            IO.File.WriteAllText(AppDomain.CurrentDomain.BaseDirectory & "ServerToClient.txt", frmPackets.rtbSCKClient.Text)
            IO.File.WriteAllText(AppDomain.CurrentDomain.BaseDirectory & "ClientToServer.txt", frmPackets.rtbSCKServer.Text)
        End If
        My.Settings.Save()
        End
    End Sub

    Private Sub mnuScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPackets.Click, mnuRoomRaider.Click, mnuEncodeDecode.Click, mnuChatShortcuts.Click, mnuRareValues.Click, mnuAccountCreator.Click, mnuMimicOptions.Click, mnuWelcome.Click, mnuChatbox.Click, mnuAltKeys.Click, mnuOptions.Click, mnuUpgradeInfo.Click, mnuPaymentMethods.Click
        If sender Is mnuPackets Then frmPackets.Show()
        If sender Is mnuRoomRaider Then RoomRaider.Show()
        If sender Is mnuEncodeDecode Then EncodeDecodeForm.Show()
        If sender Is mnuChatShortcuts Then ChatShortcuts.Show()
        If sender Is mnuRareValues Then RareValues.Show()
        If sender Is mnuAccountCreator Then AccountCreator.Show()
        If sender Is mnuMimicOptions Then btnMimicOption.PerformClick()
        If sender Is mnuWelcome Then Welcome.Show()
        If sender Is mnuChatbox Then chatbox.Show()
        If sender Is mnuAltKeys Then AltKeys.Show()
        If sender Is mnuOptions Then Options.Show()
        If sender Is mnuUpgradeInfo Then UpgradeInfo.Show()
        If sender Is mnuPaymentMethods Then Payment_Methods.Show()
    End Sub

    ''' <summary>
    ''' Clears the room's user list.
    ''' </summary>
    Private Sub ButtonX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX18.Click
        HabboList.Clear()
        cmbHabbos.Items.Clear()
        CurrentHabbo = Nothing
        btnGetInfo.Enabled = False
    End Sub

    Friend Sub SetHabboInfo(ByVal Username As String, ByVal Sex As Global.Dalleza.Dalleza.Tool.Habbos.Habbo.Gender, ByVal Motto As String, ByVal ID As String, ByVal Figure As String, ByVal RoomID As String)
        btnGetInfo.Enabled = False
        With frmHabboInfo
            .txtUsername.Text = Username
            .txtGender.Text = Sex.ToString
            .txtMotto.Text = Motto
            .txtID.Text = ID
            .txtFigure.Text = Figure
            .txtRoomID.Text = RoomID
            .Show()
            .AsyncGetAvatar = New Threading.Thread(AddressOf .ThreadGetAvatar)
            .AsyncGetAvatar.IsBackground = True
            .AsyncGetAvatar.Start(HotelDomain)
        End With
    End Sub

    ''' <summary>
    ''' The game client reached the listener: the relay connects on to the game server.
    ''' </summary>
    Private Sub sckServer_Connected(ByVal RemoteIP As String) Handles sckServer.Connected
        If frmPackets.chkSCKServer.Checked Then frmPackets.AsyncHighlightServer("sckServer is connected.")
        Waiting = ""
        sckClient.Connect(txtHost.Text, CInt(txtPort.Text))
    End Sub

    Private Sub sckClient_Connected(ByVal RemoteIP As String) Handles sckClient.Connected
        If frmPackets.chkSCKClient.Checked Then frmPackets.AsyncHighlightClient("sckClient is connected.")
        sckClient.SendData(Waiting)
        Waiting = ""
    End Sub

    Private Sub sckServer_Disconnected(ByVal RemoteIP As String) Handles sckServer.Disconnected
        If frmPackets.chkSCKServer.Checked Then frmPackets.AsyncHighlightServer("sckServer is disconnected.")
        sckClient.Close()
        sckServer.BeginListen(CInt(txtPort.Text))
    End Sub

    Private Sub sckClient_Disconnected(ByVal RemoteIP As String) Handles sckClient.Disconnected
        If frmPackets.chkSCKClient.Checked Then frmPackets.AsyncHighlightClient("sckClient is disconnected.")
        sckServer.BeginListen(CInt(txtPort.Text))
    End Sub

    ''' <summary>
    ''' Client to server.
    ''' </summary>
    Private Sub sckServer_DataArrival(ByVal Data As String) Handles sckServer.DataArrival
        Data = ApplyFilters(Data)
        If frmPackets.chkSCKServer.Checked Then frmPackets.AsyncHighlightServer("Client says (" & sckServer.RemoteIP & "): " & Data)
        If sckClient.IsConnected AndAlso Waiting = "" Then sckClient.SendData(Data) Else Waiting &= Data
    End Sub

    ''' <summary>
    ''' Server to client.
    ''' </summary>
    Private Sub sckClient_DataArrival(ByVal Data As String) Handles sckClient.DataArrival
        Data = ApplyFilters(Data)
        If frmPackets.chkSCKClient.Checked Then
            ' With "Split Chr1" ticked, each packet (up to and with its Chr1) is a line of its own.
            For Each Line As String In If(frmPackets.chkSplit.Checked, System.Text.RegularExpressions.Regex.Split(Data, "(?<=\x01)").Where(Function(Packet) Packet <> ""), {Data})
                frmPackets.AsyncHighlightClient("Server says (" & sckClient.RemoteIP & "): " & Line)
            Next
        End If
        If sckServer.IsConnected Then sckServer.SendData(Data)
        For Each Packet As String In Data.Split(Chr1)
            If Packet.Length >= 2 Then ReadServerPacket(Packet.Substring(0, 2), Packet.Substring(2))
        Next
    End Sub

    ''' <summary>
    ''' Replaces the old value of each ticked filter with its new value.
    ''' </summary>
    Private Function ApplyFilters(ByVal Data As String) As String
        For Each Item As ListViewItem In frmPackets.lstFilters.Items
            If Item.Checked Then Data = Data.Replace(Item.SubItems(0).Text.Replace(SpecialLine, Environment.NewLine), Item.SubItems(1).Text.Replace(SpecialLine, Environment.NewLine))
        Next
        Return Data
    End Function

    Private Sub ReadServerPacket(ByVal Header As String, ByVal Body As String)
        Select Case Header
            Case UsersHeader
                HabboList.BeginAdd(Body)
            Case UserLeftHeader
                HabboList.BeginRemove(CInt(Body))
            Case RoomReadyHeader
                ButtonX18.PerformClick()
                RoomID = CUInt(Body.Substring(Body.LastIndexOf(" "c) + 1))
                txtRoomInfoID.Text = RoomID.ToString
            Case KickedHeader
                txtRoomInfoID.Text = String.Empty
                If chkReloadKicked.Checked AndAlso RoomID <> 0 Then btnReloadRoom.PerformClick()
            Case ChatHeader, ShoutHeader
                Mimic(Body, Header = ShoutHeader)
        End Select
    End Sub

    ''' <summary>
    ''' Repeats what the chosen user says, after the ticked replacements of frmMimicOptions.
    ''' </summary>
    Private Sub Mimic(ByVal Body As String, ByVal Shout As Boolean)
        If btnMimic.Text <> "Stop Mimic" OrElse CurrentHabbo Is Nothing Then Return
        ' A VL64 value carries its own length, so the body starts with the chosen user's index only if it is theirs.
        Dim Index As String = Global.Dalleza.Dalleza.Tool.Encoding.Encode(CurrentHabbo.RoomIDDecoded, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.VL64)
        If Not Body.StartsWith(Index) Then Return
        Dim Text As String = Body.Substring(Index.Length).Split(Chr2)(0)
        For Each Item As ListViewItem In frmMimicOptions.lstFilters.Items
            If Item.Checked Then Text = Microsoft.VisualBasic.Strings.Replace(Text, Item.SubItems(0).Text, Item.SubItems(1).Text, 1, -1, If(frmMimicOptions.chkCase.Checked, CompareMethod.Binary, CompareMethod.Text))
        Next
        Global.Dalleza.Dalleza.Tool.Various.SendString(Text, Shout)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally disposes the base form even when disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
