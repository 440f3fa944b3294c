Imports System.Net.Sockets
Imports System.Text
Imports Jeax.Habbo.Utilities
Imports Jeax.Habbo


Public Class RoomTool

    Dim CurrentHabbo As DiamondTool.Habbos.Habbo
    Friend IDVL64 As String
    Friend HotelDomain As String

    Dim RoomID As UInteger
    Friend ReadOnly Chr1, Chr2 As Char
    Public Sub New()
        Chr1 = Convert.ToChar(1)
        Chr2 = Convert.ToChar(2)
        InitializeComponent()
    End Sub

    Private Sub btnVisit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisit.Click
        Try
            If txtRoomID1.Text <> "" AndAlso Not txtRoomID1.Text = frmBrowser.txtRoomInfoID.Text Then
                frmBrowser.sckServer.SendData("D^H" & DiamondTool.Encoding.Encode(txtRoomID1.Text, DiamondTool.Encoding.EncodingScheme.VL64) & Chr1)

            Else
                If txtRoomID1.Text <> "" AndAlso txtRoomID1.Text = frmBrowser.txtRoomInfoID.Text Then
                    frmBrowser.sckServer.SendData("BKYou're in that room already." & Environment.NewLine & "Please use the reload room button." & Chr1)
                Else : Throw New Exception("You have to write an ID.") : End If
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnReloadRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReloadRoom.Click
        frmBrowser.ButtonX18.PerformClick()
        Try
            If Not RoomID = 0 Then
                frmBrowser.sckServer.SendData("D^H" & DiamondTool.Encoding.Encode(RoomID, DiamondTool.Encoding.EncodingScheme.VL64) & frmBrowser.Chr1)
            Else : Throw New Exception("ID missing.") : End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Friend WithEvents sckServer As New DiamondTool.Connection.VMSocket
    Friend WithEvents sckClient As New DiamondTool.Connection.VMSocket
    Friend WithEvents HabboList As New DiamondTool.Habbos.HabboCollection
    Private Sub RoomTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not CBool(My.Settings.Entered) Then
            Me.TitleText = "Room Tool (Trial Version)"
        End If
    End Sub
End Class
