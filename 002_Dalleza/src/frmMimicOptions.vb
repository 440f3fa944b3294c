Imports DevComponents.DotNetBar

Public Class frmMimicOptions


    Private Sub btnAdd_Click(sender As Object, e As EventArgs)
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

    Dim OriginalFilters As New List(Of ListViewItem)

    Private Sub frmPackets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim file As String = AppDomain.CurrentDomain.BaseDirectory + "mimic.dat"
        Dim stream As IO.FileStream = Nothing
        If IO.File.Exists(file) Then
            Try
                If OriginalFilters.Count > 0 Then
                    OriginalFilters.Clear()
                End If
                If lstFilters.Items.Count > 0 Then
                    lstFilters.Items.Clear()
                End If
                Dim binaryfmt As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                stream = New IO.FileStream(file, IO.FileMode.Open)
                OriginalFilters = DirectCast(binaryfmt.Deserialize(stream), List(Of ListViewItem))
                lstFilters.Items.AddRange(OriginalFilters.ToArray)

            Catch ex As Exception
                MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If stream IsNot Nothing Then
                    stream.Close()
                End If
            End Try
        End If

        If Not CBool(My.Settings.LogFormat64) Then
            Me.TitleText = "Dalleza - Mimic Options (Trial Version)"
        End If

        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Dim stream As IO.FileStream = Nothing
        Try
            If OriginalFilters.Count > 0 Then
                OriginalFilters.Clear()
            End If
            stream = New IO.FileStream(AppDomain.CurrentDomain.BaseDirectory + "mimic.dat", IO.FileMode.OpenOrCreate)
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            For Each item As ListViewItem In lstFilters.Items
                OriginalFilters.Add(item)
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

    Private Sub frmPackets_FormClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        My.Settings.Save()
        e.Cancel = True
        Me.Hide()
        If lstFilters.Items.Count <> OriginalFilters.Count Then
            DisplayAlert()
            Return
        Else
            For i As Integer = 0 To OriginalFilters.Count - 1
                If Not lstFilters.Items(i).Equals(OriginalFilters(i)) Then
                    DisplayAlert()
                    Return
                End If
            Next
            frmSearch.Hide()
            Me.Hide()
        End If
    End Sub

    Private Sub DisplayAlert()
        Dim result As DialogResult = MessageBoxEx.Show("There are unsaved changes, would you like to save them?", "Unsaved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Select Case result
            Case Windows.Forms.DialogResult.Yes
                btnSave_Click(Me, New EventArgs)
                frmSearch.Hide()
                Me.Hide()
                Exit Select
            Case Windows.Forms.DialogResult.No
                frmSearch.Hide()
                Me.Hide()
                lstFilters.Items.Clear()
                lstFilters.Items.AddRange(OriginalFilters.ToArray)
                Exit Select
        End Select
    End Sub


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
            .Item = lstFilters.SelectedItems(0)
            .FullShow = False
            .ShowDialog()
        End With
    End Sub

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

    Private Sub ButtonX1_Click_1(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim stream As IO.FileStream = Nothing
        Try
            Me.TopMost = False
            If OriginalFilters.Count > 0 Then
                OriginalFilters.Clear()
            End If
            stream = New IO.FileStream(AppDomain.CurrentDomain.BaseDirectory + "mimic.dat", IO.FileMode.OpenOrCreate)
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            For Each item As ListViewItem In lstFilters.Items
                OriginalFilters.Add(item)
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
