Imports DevComponents.DotNetBar

Public Class frmMimicOptions


    ''' <summary>
    ''' Adds an old/new pair as a new ticked row, keyed by its first column: with "abc → x" listed,
    ''' adding "abc → y" is refused although the new value differs. An empty old value throws, and
    ''' its own Catch turns that into an error box.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs)
        Try
            If Not txtOld.Text = String.Empty Then
                Dim items() As String = {txtOld.Text, Me.txtNew.Text}
                Dim nitem As New ListViewItem(items)
                With lstFilters
                    ' Only the first column is compared. The second text plays no part in the
                    ' duplicate check.
                    For Each item As ListViewItem In .Items
                        If item.Text = nitem.Text Then
                            Me.TopMost = False
                            MessageBoxEx.Show("This item already exists.", "Adding", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return
                        End If
                    Next
                    .Items.Add(nitem)
                    ' The row just added is always the last, so Count - 1 reaches it.
                    .Items(.Items.Count - 1).Checked = True
                End With
            Else
                Throw New Exception("Old value camp is required.")
            End If
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnRemoveAll_Click(sender As Object, e As EventArgs)
        Try
            lstFilters.Items.Clear()
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The filters as last loaded from or saved to mimic.dat. FormClosing compares the list against
    ''' it, and the "No" answer restores the list from it.
    ''' </summary>
    Dim OriginalFilters As New List(Of ListViewItem)

    Private Sub frmMimicOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The file sits beside the program. If it is missing, the Try is skipped, and the snapshot
        ' and list keep whatever they already hold.
        Dim file As String = AppDomain.CurrentDomain.BaseDirectory + "mimic.dat"
        Dim stream As IO.FileStream = Nothing
        If IO.File.Exists(file) Then
            Try
                ' Both are cleared before reading. If deserializing fails, the form is left with
                ' an empty list and an empty snapshot, and an error box is shown.
                If OriginalFilters.Count > 0 Then
                    OriginalFilters.Clear()
                End If
                If lstFilters.Items.Count > 0 Then
                    lstFilters.Items.Clear()
                End If
                Dim binaryfmt As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                stream = New IO.FileStream(file, IO.FileMode.Open)
                OriginalFilters = DirectCast(binaryfmt.Deserialize(stream), List(Of ListViewItem))
                ' The list shows copies, so a filter ticked or edited since is seen at closing.
                lstFilters.Items.AddRange(OriginalFilters.Select(Function(Filter) CType(Filter.Clone, ListViewItem)).ToArray)

            Catch ex As Exception
                MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The stream is closed whether reading succeeded or not.
                If stream IsNot Nothing Then
                    stream.Close()
                End If
            End Try
        End If

        If Not CBool(My.Settings.LogFormat64) Then
            Me.TitleText = "Dalleza - Mimic Options (Trial Version)"
        End If

        ' These are shared MessageBoxEx settings, so they apply to every later box shown by the
        ' program.
        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False
    End Sub

    ''' <summary>
    ''' Writes the current rows to mimic.dat and makes clones of them the new snapshot. DisplayAlert
    ''' calls this one directly on "Yes". Unlike ButtonX1_Click_1, it does not raise the form back
    ''' on top afterwards.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Dim stream As IO.FileStream = Nothing
        Try
            ' The snapshot is replaced only once the file is open.
            stream = New IO.FileStream(AppDomain.CurrentDomain.BaseDirectory + "mimic.dat", IO.FileMode.OpenOrCreate)
            If OriginalFilters.Count > 0 Then
                OriginalFilters.Clear()
            End If
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            For Each item As ListViewItem In lstFilters.Items
                ' Clones keep the snapshot apart from the rows, so later edits in the list still
                ' show up as changes.
                OriginalFilters.Add(CType(item.Clone, ListViewItem))
            Next
            Me.TopMost = False
            formatter.Serialize(stream, OriginalFilters)
            MessageBoxEx.Show("Saved successfully!", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If stream IsNot Nothing Then
                stream.Close()
            End If
        End Try
    End Sub

    Private Sub frmMimicOptions_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are saved on every closing attempt, including ones that are not cancelled.
        My.Settings.Save()
        ' Only the user's close is turned into a hide; the program's exit or Windows' shutdown goes on.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        ' The form is only ever hidden, never closed, so the snapshot and the list survive until
        ' it is shown again.
        e.Cancel = True
        ' A different count means rows were added or removed, so there is no need to compare them
        ' one by one.
        If lstFilters.Items.Count <> OriginalFilters.Count Then
            DisplayAlert()
            Return
        Else
            ' Each item's tick and texts are compared with the snapshot's.
            For i As Integer = 0 To OriginalFilters.Count - 1
                ' Rows are matched by position, so reordering alone counts as a change. For
                ' example, A,B saved but B,A shown triggers the alert.
                Dim Item As ListViewItem = lstFilters.Items(i), Saved As ListViewItem = OriginalFilters(i)
                If Item.Checked <> Saved.Checked OrElse Not Enumerable.SequenceEqual(Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text), Saved.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text)) Then
                    DisplayAlert()
                    Return
                End If
            Next
            ' With nothing changed, the search form is hidden along with this one.
            frmSearch.Hide()
            Me.Hide()
        End If
    End Sub

    Private Sub DisplayAlert()
        ' The form stays open while it asks, so the always-on-top form is lowered as for its other boxes.
        Me.TopMost = False
        Dim result As DialogResult = MessageBoxEx.Show("There are unsaved changes, would you like to save them?", "Unsaved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Me.TopMost = True

        ' Cancel, or any other answer, falls through. The form then stays open, because
        ' FormClosing has already cancelled the close.
        Select Case result
            Case Windows.Forms.DialogResult.Yes
                ' On "Yes" the forms are hidden even if saving fails, because btnSave_Click
                ' reports its own error and returns normally.
                btnSave_Click(Me, New EventArgs)
                frmSearch.Hide()
                Me.Hide()
                Exit Select
            Case Windows.Forms.DialogResult.No
                frmSearch.Hide()
                Me.Hide()
                ' On "No" the list is rebuilt from fresh clones of the snapshot, discarding
                ' unsaved edits while keeping the snapshot untouched.
                lstFilters.Items.Clear()
                lstFilters.Items.AddRange(OriginalFilters.Select(Function(Filter) CType(Filter.Clone, ListViewItem)).ToArray)
                Exit Select
        End Select
    End Sub


    ''' <summary>
    ''' With no selection the menu does not open at all. Its first entry is enabled only when
    ''' exactly one row is selected.
    ''' </summary>
    Private Sub ctmValue_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ctmValue.Opening
        If lstFilters.SelectedItems.Count = 0 Then
            e.Cancel = True
        ElseIf lstFilters.SelectedItems.Count > 1 Then
            ctmValue.Items(0).Enabled = False
        Else
            ctmValue.Items(0).Enabled = True
        End If
    End Sub


    Private Sub RemoveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Try
            For Each item As ListViewItem In lstFilters.SelectedItems
                item.Remove()
            Next
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditToolStripMenuItem.Click
        With frmSetFilters
            ' The selected row itself is handed over, not a copy, so any change made to it appears
            ' in the list but not in the snapshot.
            .Item = lstFilters.SelectedItems(0)
            .FullShow = False
            ' ShowDialog blocks until frmSetFilters is closed.
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Same rule as btnAdd_Click: a row is rejected if its first column duplicates an existing one,
    ''' and an empty old value raises an error box. This handler also lowers the form before the
    ''' box.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            If Not txtOld.Text = String.Empty Then
                Dim items() As String = {txtOld.Text, Me.txtNew.Text}
                Dim nitem As New ListViewItem(items)
                With lstFilters
                    For Each item As ListViewItem In .Items
                        If item.Text = nitem.Text Then
                            Me.TopMost = False
                            MessageBoxEx.Show("This item already exists.", "Adding", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return
                        End If
                    Next
                    .Items.Add(nitem)
                    .Items(.Items.Count - 1).Checked = True
                End With
            Else
                Me.TopMost = False
                Throw New Exception("Old value camp is required.")
            End If
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same save as btnSave_Click, but the form is lowered before the file is opened, and Finally
    ''' puts it back on top whatever happens.
    ''' </summary>
    Private Sub ButtonX1_Click_1(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim stream As IO.FileStream = Nothing
        Try
            Me.TopMost = False
            ' The snapshot is replaced only once the file is open.
            stream = New IO.FileStream(AppDomain.CurrentDomain.BaseDirectory + "mimic.dat", IO.FileMode.OpenOrCreate)
            If OriginalFilters.Count > 0 Then
                OriginalFilters.Clear()
            End If
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            For Each item As ListViewItem In lstFilters.Items
                OriginalFilters.Add(CType(item.Clone, ListViewItem))
            Next
            Me.TopMost = False
            formatter.Serialize(stream, OriginalFilters)
            MessageBoxEx.Show("Saved successfully!", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If stream IsNot Nothing Then
                stream.Close()
            End If
            Me.TopMost = True
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the list and leaves the snapshot alone. Closing after this prompts to save
    ''' whenever the snapshot still holds rows.
    ''' </summary>
    Private Sub ButtonX1_Click_2(sender As Object, e As EventArgs) Handles btnRemoveAll.Click
        Try
            lstFilters.Items.Clear()
        Catch ex As Exception
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub
End Class
