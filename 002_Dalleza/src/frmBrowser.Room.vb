Imports System.Net.Sockets
Imports System.Text


Partial Public Class frmbrowser

    Private Sub btnVisit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisit.Click
        Try
            If txtRoomID.Text <> "" AndAlso Not txtRoomID.Text = Me.txtRoomInfoID.Text Then
                Me.sckServer.SendData("D^H" & Global.Dalleza.Dalleza.Tool.Encoding.Encode(txtRoomID.Text, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.VL64) & Chr1)

            Else
                If txtRoomID.Text <> "" AndAlso txtRoomID.Text = Me.txtRoomInfoID.Text Then
                    Me.sckServer.SendData("BKYou're in that room already." & Environment.NewLine & "Please use the reload room button." & Chr1)
                Else : Throw New Exception("You have to write an ID.") : End If
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnReloadRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReloadRoom.Click
        Me.ButtonX18.PerformClick()
        Try
            If Not RoomID = 0 Then
                Me.sckServer.SendData("D^H" & Global.Dalleza.Dalleza.Tool.Encoding.Encode(RoomID, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.VL64) & Me.Chr1)
            Else : Throw New Exception("ID missing.") : End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RoomTool_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not CBool(My.Settings.LogFormat64) Then
            gbRoom.Text = "Room Tool (Trial Version)"
        End If
    End Sub
End Class
