Imports System.IO
Imports System.Net
Imports DevComponents.DotNetBar
Imports System.Threading

''' <summary>
''' Shows one player's details and lets the user turn the avatar through eight downloaded views.
''' ThreadGetAvatar runs on a background thread, fills Images and hands the front view to
''' ThreadSafePicture on the UI thread. The shared Direction field gates the arrow handlers: it
''' stays 8 while loading or after a failed load, and becomes 4 only after a successful load. The
''' button toggles between Refresh, which re-reads the player from frmBrowser.HabboList, and Abort,
''' which stops the download thread and closes the dialog.
''' </summary>
Public Class frmHabboInfo
    Private Delegate Sub ThreadSafePic(ByVal Avatar As Image, ByVal Exception As Boolean)
    Private Images As New List(Of Image)
    ''' <summary>
    ''' 8 is the loading sentinel, one past the valid indexes 0 to 7 of Images.
    ''' </summary>
    Private Direction As Byte = 8
    Friend AsyncGetAvatar As Thread

    Friend Sub ThreadGetAvatar(ByVal HotelDomain As Object)
        Try
            ' Clearing first keeps each list index equal to the direction it was requested with.
            Images.Clear()
            Dim i As Byte
            For i = 0 To 7
                ' Body and head share the same direction, so image i faces one way as a whole.
                Dim req As WebRequest = WebRequest.Create("http://habbo" & HotelDomain.ToString & "/habbo-imaging/avatarimage?user=" & txtUsername.Text & "&direction=" & i & "&head_direction=" & i & "&size=l")
                ' Each response is closed, or the connections run out after the first two images.
                Using Response As WebResponse = req.GetResponse
                    Images.Add(Image.FromStream(Response.GetResponseStream))
                End Using
            Next
            ' Index 4 is shown first, and ThreadSafePicture sets Direction to 4 to match it.
            pbAvatar.Invoke(New ThreadSafePic(AddressOf ThreadSafePicture), Images(4), False)
        Catch ex As ThreadAbortException
            ' Abort closes the dialog, so nothing is shown on it.
        Catch ex As Exception
            Try
                ' Any failed download ends the whole load, and the error image is shown instead;
                ' the inner Try ignores a failed Invoke.
                pbAvatar.Invoke(New ThreadSafePic(AddressOf ThreadSafePicture), pbAvatar.ErrorImage, True)
            Catch
            End Try
        End Try
    End Sub

    Private Sub ThreadSafePicture(ByVal Avatar As Image, ByVal Exception As Boolean)
        Try
            ' The box is hidden while it is resized and moved, then shown again with the new
            ' image.
            pbAvatar.Visible = False
            pbAvatar.Size = New Size(67, 110)
            If Exception = True Then
                pbAvatar.Location = New Point(225, 63)
            Else
                ' Only a successful load leaves the sentinel, so after an error the arrows stay
                ' inert.
                Direction = 4
                pbAvatar.Location = New Point(225, 33)
                pbLeft.Visible = True
                pbRight.Visible = True
            End If
            btnRefresh.Text = "Refresh"
            ' Re-enables the main tool's button once loading ends either way.
            MimicTool.btnGetInfo.Enabled = True
            pbAvatar.Image = Avatar
            pbAvatar.Visible = True
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Arrows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLeft.Click, pbRight.Click, pbLeft.DoubleClick, pbRight.DoubleClick
        Try
            ' Direction 8 means the avatar images are still loading.
            If Direction <> 8 Then
                ' Left steps up and wraps 7 to 0, right steps down and wraps 0 to 7; from 4, a
                ' left click gives 5.
                Direction = IIf(sender Is pbLeft, IIf(Direction = 7, 0, Direction + 1), IIf(Direction = 0, 7, Direction - 1))
                pbAvatar.Image = Images(Direction)
            End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If btnRefresh.Text = "Refresh" Then
                Dim habbo As DiamondTool.Habbos.Habbo = frmBrowser.HabboList.Find(txtUsername.Text)
                If habbo Is Nothing Then Throw New Exception("User's data not found." + Environment.NewLine + "Make sure the user is still there or try reloading the room.")
                frmBrowser.SetHabboInfo(habbo.Username, habbo.Sex, habbo.Motto, habbo.ID.ToString, habbo.Figure, habbo.RoomID)
                ' The button now aborts, and Direction 8 blocks the arrows until ThreadSafePicture
                ' runs.
                btnRefresh.Text = "Abort"
                Direction = 8
            Else
                MimicTool.btnGetInfo.Enabled = True
                If AsyncGetAvatar IsNot Nothing Then AsyncGetAvatar.Abort()
                Me.Close()
            End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmHabboInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enables the main tool's button however the dialog closes.
        If Not MimicTool.btnGetInfo.Enabled Then MimicTool.btnGetInfo.Enabled = True
    End Sub

    Private Sub frmHabboInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' The button text doubles as the mode flag: Refresh reloads, anything else aborts.
            If btnRefresh.Text = "Refresh" Then
                Dim habbo As DiamondTool.Habbos.Habbo = frmBrowser.HabboList.Find(txtUsername.Text)
                If habbo Is Nothing Then Throw New Exception("User's data not found." + Environment.NewLine + "Make sure the user is still there or try reloading the room.")
                frmBrowser.SetHabboInfo(habbo.Username, habbo.Sex, habbo.Motto, habbo.ID.ToString, habbo.Figure, habbo.RoomID)
                btnRefresh.Text = "Abort"
                Direction = 8
            Else
                MimicTool.btnGetInfo.Enabled = True
                ' Stops a running download before closing, so it cannot Invoke on a closed form.
                If AsyncGetAvatar IsNot Nothing Then AsyncGetAvatar.Abort()
                Me.Close()
            End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
