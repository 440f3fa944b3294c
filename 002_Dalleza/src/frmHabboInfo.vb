Imports System.Threading
Imports DevComponents.DotNetBar

''' <summary>
''' Shows one player's details in read-only boxes and loads that player's avatar images on a worker
''' thread. ThreadGetAvatar downloads eight direction images into Images, then hands control to the
''' UI thread through ThreadSafePicture. On success it shows direction 4 and reveals the arrows; on
''' failure it shows the error image. Direction is the state they share: 8 means no images are
''' ready, so arrow clicks do not rotate. The Refresh button turns into Abort while a load is
''' pending.
''' </summary>
Public Class frmHabboInfo

    ''' <summary>
    ''' Filled in order 0 to 7, so each list index equals its direction number.
    ''' </summary>
    Private Images As New List(Of Image)
    ''' <summary>
    ''' Valid directions are 0 to 7; 8 marks "no images loaded yet".
    ''' </summary>
    Private Direction As Byte = 8
    Friend AsyncGetAvatar As Thread

    ''' <summary>
    ''' HotelDomain's text is joined straight after "habbo" with no separator, so it must carry its
    ''' own leading part of the host name.
    ''' </summary>
    Friend Sub ThreadGetAvatar(ByVal HotelDomain As Object)

        Try
            ' Cleared first so that a refresh does not append a second set and break the
            ' index-to-direction mapping.
            Me.Images.Clear()

            ' Body and head get the same direction i, so each image faces one way.
            For i As Byte = 0 To 7
                Dim request As Net.WebRequest = _
                    Net.WebRequest.Create("http://habbo" & HotelDomain.ToString & "/habbo-imaging/avatarimage?user=" & Me.txtUsername.Text & "&direction=" & i & "&head_direction=" & i & "&size=l")

                ' Each response is closed, or the connections run out after the first two images.
                Using Response As Net.WebResponse = request.GetResponse
                    Me.Images.Add(Bitmap.FromStream(Response.GetResponseStream))
                End Using

            Next
            ' Controls may only be touched on the UI thread, so the result goes through Invoke;
            ' image 4 matches the Direction value set in ThreadSafePicture.
            Me.pbAvatar.Invoke(New ThreadSafePic(AddressOf ThreadSafePicture), New Object() {Me.Images(4), False})


        Catch ex As ThreadAbortException
            ' Abort closes the form, so nothing is shown on it.
        Catch ex As Exception
            Try

                ' If this Invoke also fails, for example because the form has already closed, the
                ' error is swallowed and the thread ends quietly.
                Me.pbAvatar.Invoke(New ThreadSafePic(AddressOf ThreadSafePicture), New Object() {Me.pbAvatar.ErrorImage, True})

            Catch

            End Try
        End Try
    End Sub
    Private Delegate Sub ThreadSafePic(ByVal Avatar As Image, ByVal Exception As Boolean)

    ''' <summary>
    ''' The Exception flag picks the layout: the error image sits lower, the arrows stay hidden and
    ''' Direction is left unchanged.
    ''' </summary>
    Private Sub ThreadSafePicture(ByVal Avatar As Image, ByVal Exception As Boolean)
        Try

            Me.pbAvatar.Visible = False
            Me.pbAvatar.Size = New Size(67, 110)

            If Exception Then
                Me.pbAvatar.Location = New Point(225, 63)

            Else
                ' Leaving the sentinel 8 here is what lets the arrows rotate.
                Me.Direction = 4
                Me.pbAvatar.Location = New Point(225, 33)
                Me.pbLeft.Visible = True
                Me.pbRight.Visible = True

            End If

            Me.btnRefresh.Text = "Refresh"
            frmbrowser.btnGetInfo.Enabled = True
            Me.pbAvatar.Image = Avatar
            Me.pbAvatar.Visible = True

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Left steps up and right steps down, wrapping around: left from 7 gives 0, right from 0 gives
    ''' 7.
    ''' </summary>
    Private Sub Arrows_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbLeft.Click, pbRight.DoubleClick, pbRight.Click, pbLeft.DoubleClick
        Try
            If Not Me.Direction = 8 Then
                Me.Direction = CByte(IIf(sender Is Me.pbLeft, IIf(Me.Direction = 7, 0, Me.Direction + 1), IIf(Me.Direction = 0, 7, Me.Direction - 1)))

                Me.pbAvatar.Image = Me.Images.Item(Me.Direction)
            End If

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The button text doubles as state: Refresh means idle and Abort means a load is
            ' pending.
            If Me.btnRefresh.Text = "Refresh" Then

                Dim habbo As Global.Dalleza.Dalleza.Tool.Habbos.Habbo = frmbrowser.HabboList.Find(Me.txtUsername.Text)

                If habbo Is Nothing Then
                    Throw New Exception("User's data not found." & Environment.NewLine & "Make sure the user is still there or try reloading the room.")
                End If

                frmbrowser.SetHabboInfo(habbo.Username, habbo.Sex, habbo.Motto, habbo.ID.ToString, habbo.Figure, habbo.RoomID)

                Me.btnRefresh.Text = "Abort"
                ' Restores the sentinel so the arrows stop rotating until new images arrive.
                Me.Direction = 8
            Else
                'Abort

                frmbrowser.btnGetInfo.Enabled = True

                If Not Me.AsyncGetAvatar Is Nothing Then
                    Me.AsyncGetAvatar.Abort()
                End If

                Me.Close()

            End If

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmHabboInfo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enables the browser's info button however the form closes, including through the
        ' title bar.
        If Not frmbrowser.btnGetInfo.Enabled Then
            frmbrowser.btnGetInfo.Enabled = True

        End If
    End Sub

    Private Sub frmHabboInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False

        If Not CBool(My.Settings.LogFormat64) Then
            Me.TitleText = "Dalleza - Habbo Info (Trial Version)"

        End If

        ' Gives keyboard focus back to the browser's client control after this window opens.
        frmbrowser.wbClient.Focus()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' The text check decides between starting a refresh and aborting the load.
            If Me.btnRefresh.Text = "Refresh" Then

                Dim habbo As Global.Dalleza.Dalleza.Tool.Habbos.Habbo = frmbrowser.HabboList.Find(Me.txtUsername.Text)

                ' The thrown message is caught below and shown to the user.
                If habbo Is Nothing Then
                    Throw New Exception("User's data not found." & Environment.NewLine & "Make sure the user is still there or try reloading the room.")
                End If

                frmbrowser.SetHabboInfo(habbo.Username, habbo.Sex, habbo.Motto, habbo.ID.ToString, habbo.Figure, habbo.RoomID)

                Me.btnRefresh.Text = "Abort"
                Me.Direction = 8
            Else
                'Abort

                frmbrowser.btnGetInfo.Enabled = True

                ' The thread is aborted only if one was ever assigned.
                If Not Me.AsyncGetAvatar Is Nothing Then
                    Me.AsyncGetAvatar.Abort()
                End If

                Me.Close()

            End If

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
