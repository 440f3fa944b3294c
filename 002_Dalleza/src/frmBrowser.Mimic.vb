Partial Public Class frmbrowser

    Dim CurrentHabbo As Global.Dalleza.Dalleza.Tool.Habbos.Habbo
    Friend IDVL64, HotelDomain As String
    Private RoomID As UInteger

    Private Sub btnStartMimic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnMimicOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMimicOptions.Show()
        frmMimicOptions.Focus()
    End Sub

    Private Sub MimicTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.LogFormat64 Then
        Else
            gbMimic.Text = "Mimic Tool (Trial Version)"
        End If
    End Sub

    Private Sub btnGetInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CurrentHabbo Is Nothing Then Throw New Exception("User's data not found." & Environment.NewLine & "Make sure the user is still there or try reloading the room.")
            With CurrentHabbo
                Me.SetHabboInfo(.Username, .Sex, .Motto, .ID.ToString, .Figure, .RoomID)
            End With
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnMimic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetInfo.Click
        Try
            If CurrentHabbo Is Nothing Then Throw New Exception("User's data not found." & Environment.NewLine & "Make sure the user is still there or try reloading the room.")
            With CurrentHabbo
                Me.SetHabboInfo(.Username, .Sex, .Motto, .ID.ToString, .Figure, .RoomID)
            End With
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnMimicOption_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMimic.Click
        If btnMimic.Text = "Start Mimic" Then
            btnMimic.Text = "Stop Mimic"
            Me.wbClient.Focus()
        Else
            btnMimic.Text = "Start Mimic"
        End If
    End Sub

    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMimicOption.Click
        With frmMimicOptions
            If .ShowInTaskbar Then
                .Show()
                .Focus()
            Else
                .ShowInTaskbar = True
                .WindowState = FormWindowState.Normal
            End If

        End With
    End Sub

    Private Sub cmbHabbos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHabbos.SelectedIndexChanged
        ' Mono raises this when the chosen user is removed; HabboList_ItemRemoved handles that case.
        If cmbHabbos.SelectedItem Is Nothing Then Return
        CurrentHabbo = HabboList.Find(cmbHabbos.GetItemText(cmbHabbos.SelectedItem))
        If btnMimic.Text = "Stop Mimic" Then btnMimic.Text = "Start Mimic"
    End Sub

    Private Sub HabboList_ItemAdded(ByVal Habbo As Global.Dalleza.Dalleza.Tool.Habbos.Habbo) Handles HabboList.ItemAdded
        Dim Username As String = Habbo.Username
        If Not cmbHabbos.Items.Contains(Username) Then
            cmbHabbos.Items.Add(Username)
        End If
        If chkModerator.Checked AndAlso Username.ToUpper.StartsWith("MOD-") Then sckServer.SendData("BK" & "The moderator " & Username & " is in the room." & Chr1)
        If Welcome.chkWelcomerON.Checked Then Global.Dalleza.Dalleza.Tool.Various.SendString(Welcome.txtWelcomer.Text.Replace("%USER%", Username), Welcome.chkWelcomerShout.Checked)

        If cmbHabbos.Items.Count = 1 Then
            cmbHabbos.SelectedItem = cmbHabbos.Items.Item(0)
            btnGetInfo.Enabled = True
        End If
    End Sub

    Private Sub HabboList_ItemRemoved(ByVal Habbo As Global.Dalleza.Dalleza.Tool.Habbos.Habbo) Handles HabboList.ItemRemoved
        Dim Username As String = Habbo.Username

        cmbHabbos.Items.Remove(Username)
        ' The chosen user left: this holds for the last user in the room too, who leaves none to choose.
        If cmbHabbos.SelectedItem Is Nothing Then
            If btnMimic.Text = "Stop Mimic" Then
                btnMimic.Text = "Start Mimic"
                If chkAlertIfExit.Checked Then sckServer.SendData("BK" & "The user " & Username & " is not in the room anymore." & Chr1)
            End If
            If cmbHabbos.Items.Count > 0 Then cmbHabbos.SelectedItem = cmbHabbos.Items.Item(0) Else CurrentHabbo = Nothing
        End If
    End Sub
End Class
