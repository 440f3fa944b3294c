Imports DevComponents.DotNetBar
Imports Dalleza.Dalleza.Tool.Connection
Imports Dalleza.Dalleza.Tool.Habbos

''' <summary>
''' Steps the browser form's room-ID box through a range of numbers. Start copies the start number
''' into frmbrowser.txtRoomID, locks that box and the speed list, and starts the Raider timer. Each
''' tick clicks the browser's visit button, then adds one to the ID. When the ID reaches the end
''' number, the tick stops the timer and unlocks the controls. Stop writes the current ID back into
''' the start box, and the speed list sets the timer interval.
''' </summary>
Public Class RoomRaider

    Friend WithEvents sckServer As VMSocket = New VMSocket()
    Friend WithEvents sckClient As VMSocket = New VMSocket()
    Friend WithEvents HabboList As HabboCollection = New HabboCollection()

    Dim CurrentHabbo As Habbo

    Friend IDVL64 As String
    Friend HotelDomain As String

    Private RoomID As UInteger

    Friend ReadOnly Chr1 As Char = Convert.ToChar(1)
    Friend ReadOnly Chr2 As Char = Convert.ToChar(2)

    Private charactersAllowed As String = "0123456789"

    ''' <summary>
    ''' Removes every non-digit after each edit and moves the caret back one place if anything was
    ''' removed. For example, typing "a" after "12" gives "12" with the caret at 2. Setting Text
    ''' raises this event again, and that second pass finds nothing to remove.
    ''' </summary>
    Private Sub txtstart_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtstart.TextChanged
        Dim modified As String = txtstart.Text
        Dim selStart As Integer = txtstart.SelectionStart

        Dim removed As Integer = 0
        For i As Integer = 0 To txtstart.Text.Length - 1
            Dim cur As String = txtstart.Text.Substring(i, 1)
            If Not charactersAllowed.Contains(cur) Then
                modified = modified.Replace(cur, String.Empty)
                removed = 1
            End If
        Next

        txtstart.Text = modified
        txtstart.Select(selStart - removed, 0)


    End Sub

    ''' <summary>
    ''' Uses the same digit-only filtering as the start box.
    ''' </summary>
    Private Sub txtend_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtend.TextChanged
        Dim modified As String = txtend.Text
        Dim selStart As Integer = txtend.SelectionStart

        Dim removed As Integer = 0
        For i As Integer = 0 To txtend.Text.Length - 1
            Dim cur As String = txtend.Text.Substring(i, 1)
            If Not charactersAllowed.Contains(cur) Then
                modified = modified.Replace(cur, String.Empty)
                removed = 1
            End If
        Next

        txtend.Text = modified
        txtend.Select(selStart - removed, 0)
    End Sub
    Private Sub RoomRaider_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the setting is false, the title marks the trial version. The same setting also
        ' gates the Epic speed.
        If Not CBool(My.Settings.LogFormat64) Then
            TitleText = "Room Raider (Trial Version)"
        End If
        BtnRaidStart.Visible = True
    End Sub
    Private Sub Raider_Tick(sender As System.Object, e As System.EventArgs) Handles Raider.Tick
        ' The visit runs before the increment, so the start room is opened first and the end room
        ' is never opened. For example, with start 5 and end 7, rooms 5 and 6 are visited, the ID
        ' then becomes 7, and the timer stops.
        My.Forms.frmbrowser.btnVisit.PerformClick()
        My.Forms.frmbrowser.txtRoomID.Text = CStr(CDbl(My.Forms.frmbrowser.txtRoomID.Text) + 1)
        ' The check compares numbers and runs right after the increment, so a start past the end
        ' or an end typed with leading zeros stops too. An empty end box never stops the run.
        If txtend.Text <> "" AndAlso CDbl(My.Forms.frmbrowser.txtRoomID.Text) >= CDbl(txtend.Text) Then
            Raider.Stop()
            BtnRaidStop.Visible = False
            My.Forms.frmbrowser.txtRoomID.ReadOnly = False
            ComboBox1.Enabled = True
            txtend.Enabled = True
            txtend.Enabled = True
            BtnRaidStart.Visible = True
            txtstart.Enabled = True
        End If
    End Sub


    Private Sub RaidStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRaidStart.Click
        ' With an empty end box, or an empty start box, the start number is not copied. The run then
        ' continues from the ID the browser already holds; with an empty end box only Stop can end it.
        ' Without either there is no room to begin at, and the run does not start.
        If My.Forms.frmbrowser.txtRoomID.Text = "" AndAlso (txtstart.Text = "" OrElse txtend.Text = "") Then
            Me.TopMost = False
            MessageBoxEx.Show("You have to write an ID.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
            Return
        End If
        If txtend.Text = "" Then
        Else
            txtstart.Enabled = False
            txtend.Enabled = False
            If txtstart.Text <> "" Then My.Forms.frmbrowser.txtRoomID.Text = txtstart.Text
        End If
        txtend.Enabled = False
        txtend.Enabled = False
        BtnRaidStop.Visible = True
        BtnRaidStart.Visible = False
        Raider.Start()
        My.Forms.frmbrowser.txtRoomID.ReadOnly = True
        ComboBox1.Enabled = False
    End Sub

    Private Sub RaidStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRaidStop.Click
        ' Copying the reached ID back makes the next Start resume from the same point.
        txtstart.Text = My.Forms.frmbrowser.txtRoomID.Text
        BtnRaidStart.Visible = True
        txtend.Enabled = False
        txtend.Enabled = False
        Raider.Stop()
        BtnRaidStop.Visible = False
        My.Forms.frmbrowser.txtRoomID.ReadOnly = False
        ComboBox1.Enabled = True
        txtstart.Enabled = True
        txtend.Enabled = True
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged


        If ComboBox1.Text = "Slow" Then
            Raider.Interval = 500
            Label11.Text = "Timer Speed = 500"
        End If
        If ComboBox1.Text = "Normal" Then
            Raider.Interval = 200
            Label11.Text = "Timer Speed = 200"
        End If
        If ComboBox1.Text = "Fast" Then
            Raider.Interval = 100
            Label11.Text = "Timer Speed = 100"
        End If
        If ComboBox1.Text = "Epic" Then
            ' If this setting is false, choosing Epic leaves the previous interval in place.
            If CBool(My.Settings.LogFormat64) Then
                Raider.Interval = 1
                Label11.Text = "Timer Speed = 1"
            End If
        End If
    End Sub
End Class
