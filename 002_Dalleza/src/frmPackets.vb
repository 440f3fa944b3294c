Imports System.Threading
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Partial Public Class frmPackets

    ''' <summary>
    ''' Signature matches RtfAppend, so a worker thread can pass the target box and RTF through
    ''' Control.Invoke and have the append run on the UI thread.
    ''' </summary>
    Public Delegate Sub ThreadSafeAppend(ByVal RichTextBox As RichTextBox, ByVal Rtf As String)

    ''' <summary>
    ''' One ThreadsQueue per direction. AsyncHighlightClient feeds ClientHigh and
    ''' AsyncHighlightServer feeds ServerHigh, and each queued thread is built at BelowNormal
    ''' priority before it is enqueued.
    ''' </summary>
    Dim ClientHigh As New Global.Dalleza.Dalleza.Tool.ThreadsQueue(ThreadPriority.BelowNormal)
    Dim ServerHigh As New Global.Dalleza.Dalleza.Tool.ThreadsQueue(ThreadPriority.BelowNormal)

    Public Sub New()

        InitializeComponent()

    End Sub

#Region "Send"
    ''' <summary>
    ''' Only shows a message box; nothing is sent.
    ''' </summary>
    Private Sub btnSendServer_Click(sender As System.Object, e As System.EventArgs) Handles btnSendServer.Click
        Try
            ' TopMost is turned off so the message box is not covered by this always-on-top
            ' window, then turned back on.
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show("This Feature Isnt Available In Dalleza - Download Lemon Instead", "Try Lemon!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the typed text, optionally expands the {1} and {2} placeholders, and passes the result
    ''' to frmbrowser.sckServer.SendData. Any exception, such as a send failure, is shown as an
    ''' error box.
    ''' </summary>
    Private Sub btnSendClient_Click(sender As System.Object, e As System.EventArgs) Handles btnSendClient.Click
        Try
            Dim text As String = txtSendClient.Text
            ' With chkConvert checked, the literal text "{1}" is replaced by frmbrowser.Chr1 and
            ' "{2}" by frmbrowser.Chr2. Other text is sent unchanged.
            If chkConvert.Checked = True Then
                If text.Contains("{1}") = True Then
                    text = text.Replace("{1}", frmbrowser.Chr1)
                End If
                If text.Contains("{2}") = True Then
                    text = text.Replace("{2}", frmbrowser.Chr2)
                End If
            End If
            frmbrowser.sckServer.SendData(text)
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub
#End Region

#Region "ClientToServer"
    ''' <summary>
    ''' Shared by both Clean buttons. The sender decides which log is cleared, and nothing is
    ''' cleared unless the user answers Yes.
    ''' </summary>
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnCleanClient.Click, btnCleanServer.Click
        Try
            Me.TopMost = False
            If DevComponents.DotNetBar.MessageBoxEx.Show("Do you really want to clean the packet log?", "Clearing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                If sender Is btnCleanClient Then
                    rtbSCKClient.Clear()
                Else
                    rtbSCKServer.Clear()
                End If
            End If
            Me.TopMost = True
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub

    Friend Sub AsyncHighlightClient(ByVal Text As String)

        ' The text is captured by the lambda. All formatting happens later on this thread in
        ' ElaborateClientAppend, not on the caller's thread.
        Dim _Thread As New Thread(Sub() ElaborateClientAppend(Text))

        _Thread.IsBackground = True
        _Thread.Priority = ThreadPriority.BelowNormal

        ClientHigh.Enqueue(_Thread)

        Return

    End Sub

    ''' <summary>
    ''' Runs on a queued worker thread. It builds the formatted line in an off-screen RichTextBox,
    ''' copies its Rtf, and hands that to the visible log through Invoke.
    ''' </summary>
    Private Sub ElaborateClientAppend(ByVal Value As String)

        Dim TempRtb As New RichTextBox()
        ' The characters with codes 1 and 2. They are counted and coloured here, and turned into
        ' "{1}" and "{2}" when chkCHR is checked.
        Dim Chr1 As Char = Convert.ToChar(1)
        Dim Chr2 As Char = Convert.ToChar(2)
        Dim Occurrences As Integer

        With TempRtb
            .Text = Value

            ' Only lines containing "Server says" get per-character colouring. Lines with
            ' "sckClient is connected." turn fully green, and every other line turns dark red.
            ' With "Syntax Highlighting" unticked the line stays plain text.
            If Not chkSyntSCKClient.Checked Then
                If chkCHR.Checked Then .Text = Value.Replace(Chr1, "{1}").Replace(Chr2, "{2}")
            ElseIf .Text.Contains("Server says") = True Then

                ' select chr(2)
                If .Text.Contains(Chr2) = True Then
                    ' Regex.Escape makes the control character a literal pattern. The match count
                    ' tells ColouringClient how many times to search, for example 2 for a line
                    ' holding two such characters.
                    Occurrences = System.Text.RegularExpressions.Regex.Matches(.Text, System.Text.RegularExpressions.Regex.Escape(Chr2)).Count
                    ' Chr2 is always coloured blue. The "{2}" replacement argument is passed only
                    ' when chkCHR is checked.
                    If chkCHR.Checked Then
                        ColouringClient(TempRtb, Chr2, Color.Blue, Occurrences, "{2}")
                    Else
                        ColouringClient(TempRtb, Chr2, Color.Blue, Occurrences)

                    End If
                End If

                If .Text.Contains(Chr1) = True Then
                    Occurrences = System.Text.RegularExpressions.Regex.Matches(.Text, System.Text.RegularExpressions.Regex.Escape(Chr1)).Count

                    ' Chr1 is coloured red only when chkCHR is checked, and is then also replaced
                    ' by "{1}". After that, the first "Server says (a.b.c.d):" header is made bold
                    ' in the log's foreground colour.
                    If chkCHR.Checked Then
                        ColouringClient(TempRtb, Chr1, Color.Red, Occurrences, "{1}")
                    End If
                End If

                ' colour for server says
                ColouringClient(TempRtb, System.Text.RegularExpressions.Regex.Match(Value, "Server says \(\d+\.\d+\.\d+\.\d+\)\:").Value, rtbSCKClient.ForeColor, 1, , New Font(rtbSCKClient.Font.FontFamily, rtbSCKClient.Font.Size, FontStyle.Bold))

            ElseIf Value.Contains("sckClient is connected.") Then
                .SelectAll()
                .SelectionColor = Color.Green
            Else
                ' Disconnected (RED)
                .SelectAll()
                .SelectionColor = Color.DarkRed
            End If
            Try
                ' Marshals the append to rtbSCKClient's UI thread. Exceptions, for example after
                ' the form's handle is gone, are swallowed so the worker thread ends quietly.
                rtbSCKClient.Invoke(New ThreadSafeAppend(AddressOf RtfAppend), rtbSCKClient, .Rtf)

            Catch ex As Exception

            End Try
        End With
        TempRtb.Dispose()
    End Sub

    ''' <summary>
    ''' Finds Highlight Count times, moving forward each time. Each hit is optionally replaced by
    ''' ChrReplace and then given Color and, if supplied, Font.
    ''' </summary>
    Private Sub ColouringClient(ByVal TempRtb As RichTextBox, ByVal Highlight As String, ByVal Color As Color, ByVal Count As Integer, Optional ByVal ChrReplace As String = Nothing, Optional ByVal Font As Font = Nothing)

        Dim position As Integer

        With TempRtb
            While Count <> 0 ' this cycle is used if the command "server says" has more than one occurrence of chr(2)
                ' The hit Find returns is selected, so the later SelectedText and SelectionColor
                ' act on that exact match.
                position = .Find(Highlight, position, RichTextBoxFinds.MatchCase)
                .Select(position, Highlight.Length)
                If ChrReplace IsNot Nothing Then
                    .SelectedText = ChrReplace
                    ' The replacement is three characters long, so the selection is widened to
                    ' cover all of it. Example: in "ab" + Chr2 + "cd" + Chr2, the first hit at 2
                    ' becomes "{2}" at 2–4.
                    .Select(position, 3) ' reselect our replacement (3 len because chr(2) is represented with {2})
                End If

                .SelectionColor = Color
                If Font IsNot Nothing Then
                    .SelectionFont = Font
                End If
                ' Advancing by Highlight.Length, which is 1 for a control character, restarts the
                ' search inside the replacement. That is harmless because "{2}" holds a digit, not
                ' the control character. In the example, the search restarts at 3 and finds the
                ' second Chr2 at 7.
                position += Highlight.Length
                Count -= 1
            End While
        End With
    End Sub

#End Region
#Region "ServerToClient"
    ''' <summary>
    ''' Same queuing pattern as AsyncHighlightClient, but failures to create or enqueue the thread
    ''' are shown to the user instead of propagating.
    ''' </summary>
    Friend Sub AsyncHighlightServer(ByVal Text As String)

        Try
            Dim _Thread As New Thread(Sub() ElaborateServerAppend(Text))
            _Thread.IsBackground = True
            _Thread.Priority = ThreadPriority.BelowNormal

            ServerHigh.Enqueue(_Thread)

        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try

    End Sub

    ''' <summary>
    ''' Bolds the "Client says (a.b.c.d):" header of server-bound lines. Connected lines turn green
    ''' and all others dark red. There is no control-character colouring in this direction.
    ''' </summary>
    Private Sub ElaborateServerAppend(ByVal Value As String)

        Dim TempRtb As New RichTextBox

        With TempRtb
            .Text = Value

            If Not chkSyntSCKServer.Checked Then
                ' "Syntax Highlighting" unticked: the line stays plain text.
            ElseIf .Text.Contains("Client says") = True Then
                ' The header text that Find returns for the regex match is selected, and the
                ' following SelectionFont applies bold to that selection only.
                Dim Header As String = System.Text.RegularExpressions.Regex.Match(.Text, "Client says \(\d+\.\d+\.\d+\.\d+\)\:").Value
                .Select(.Find(Header), Header.Length)

                .SelectionFont = New Font(rtbSCKServer.Font.FontFamily, rtbSCKServer.Font.Size, FontStyle.Bold)
            ElseIf .Text.Contains("sckServer is connected.") = True Then
                .SelectAll()
                .SelectionColor = Color.Green
            Else
                ' Disconnected
                .SelectAll()
                .SelectionColor = Color.DarkRed
            End If

            Try
                rtbSCKServer.Invoke(New ThreadSafeAppend(AddressOf RtfAppend), rtbSCKServer, .Rtf)

            Catch ex As Exception

            End Try
        End With
        TempRtb.Dispose()
    End Sub

    ''' <summary>
    ''' Win32 call that freezes or unfreezes painting of the window whose handle is passed; 0
    ''' unfreezes.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As Integer) As Integer

    ''' <summary>
    ''' Runs on the UI thread through Invoke. It appends RTF at the end of the box while painting of
    ''' this form is locked, which avoids flicker from the temporary selection moves.
    ''' </summary>
    Private Sub RtfAppend(ByVal RichTextBox As RichTextBox, ByVal Rtf As String)
        LockWindowUpdate(Handle.ToInt32)
        Dim selectionstart As Integer
        Dim selectionlength As Integer
        With RichTextBox
            ' If the user has text selected, for example while searching, the selection is saved,
            ' the append is done at the end, and then the selection is restored. This keeps the
            ' user's highlight in place.
            If .SelectionLength > 0 Then
                selectionstart = .SelectionStart
                selectionlength = .SelectionLength
                .SelectionStart = .TextLength
                .SelectedRtf = Rtf
                ' Reselecting puts the caret back on the user's selection, so ScrollToCaret keeps
                ' it in view instead of jumping to the new text.
                .Select(selectionstart, selectionlength)
                .ScrollToCaret()
            Else
                ' With no selection, the caret is placed at the end. Inserting there both appends
                ' the text and leaves the caret after it.
                .SelectionStart = .TextLength
                .SelectedRtf = Rtf
            End If
        End With
        LockWindowUpdate(0)
    End Sub

    ''' <summary>
    ''' Persists the chosen log format index. frmPackets_Load restores it from LogFormat32, which
    ''' also raises this event and writes the same value back.
    ''' </summary>
    Private Sub cmbFormat_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFormat.SelectedIndexChanged
        My.Settings.LogFormat32 = cmbFormat.SelectedIndex
    End Sub

    ''' <summary>
    ''' Shows the shared frmSearch window and points its Rtb at the log whose Search button was
    ''' pressed.
    ''' </summary>
    Private Sub Search(sender As System.Object, e As System.EventArgs) Handles btnSearchClient.Click, btnSearchServer.Click
        With frmSearch
            .Show()
            If sender Is btnSearchClient Then
                .Rtb = rtbSCKClient
            Else
                .Rtb = rtbSCKServer
            End If
        End With
    End Sub
#End Region
#Region "Filters"
    ''' <summary>
    ''' Builds a three-column filter item (old, new, description) and adds it checked, unless an
    ''' item with the same old value already exists. An empty old value raises an error that the
    ''' Catch shows.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs)
        Try
            If txtOld.Text <> String.Empty Then
                With lstFilters
                    Dim nitem As New ListViewItem
                    If chkConvertCharsFilters.Checked = True Then
                        ' Placeholders are expanded in the old and new values only. Newlines in
                        ' all three fields become SpecialLine.
                        nitem = New ListViewItem(New String() {txtOld.Text.Replace("{1}", frmbrowser.Chr1).Replace("{2}", frmbrowser.Chr2).Replace(Environment.NewLine, SpecialLine), txtNew.Text.Replace("{1}", frmbrowser.Chr1).Replace("{2}", frmbrowser.Chr2).Replace(Environment.NewLine, SpecialLine), txtDescription.Text.Replace(Environment.NewLine, SpecialLine)})
                    Else
                        nitem = New ListViewItem(New String() {txtOld.Text.Replace(Environment.NewLine, SpecialLine), txtNew.Text.Replace(Environment.NewLine, SpecialLine), txtDescription.Text.Replace(Environment.NewLine, SpecialLine)})
                    End If
                    ' Duplicates are judged only by item.Text, the first column, using an exact,
                    ' case-sensitive string comparison.
                    For Each item As ListViewItem In .Items
                        If item.Text = nitem.Text Then
                            DevComponents.DotNetBar.MessageBoxEx.Show("This item already exists.", "Adding", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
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
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub

    Private Sub btnRemoveAll_Click(sender As System.Object, e As System.EventArgs)
        Try
            lstFilters.Items.Clear()
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub

    ''' <summary>
    ''' Two-character marker that stands in for Environment.NewLine inside filter fields.
    ''' </summary>
    Friend ReadOnly SpecialLine As String = Convert.ToChar(29) + Convert.ToChar(32)
    ''' <summary>
    ''' Snapshot of the filters as last loaded or saved: copies of the ListViewItem objects shown
    ''' in lstFilters, so that frmPackets_FormClosing sees a filter ticked, unticked or edited
    ''' since then as an unsaved edit.
    ''' </summary>
    Dim OriginalFilters As New List(Of ListViewItem)

    ''' <summary>
    ''' Loads filters.dat from the application folder, if it exists, into both OriginalFilters and
    ''' the list. It then restores the log format and message box styling. A read error is shown,
    ''' but the format index is still restored in Finally.
    ''' </summary>
    Private Sub frmPackets_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim FileName As String = AppDomain.CurrentDomain.BaseDirectory & "filters.dat"
        Dim fs As FileStream = Nothing
        Try
            If IO.File.Exists(FileName) Then
                ' Both collections are emptied first, so a repeated load replaces the filters
                ' instead of appending duplicates.
                If OriginalFilters.Count > 0 Then OriginalFilters.Clear()
                If lstFilters.Items.Count > 0 Then lstFilters.Items.Clear()
                Dim bf As New BinaryFormatter
                fs = New System.IO.FileStream(FileName, System.IO.FileMode.Open)
                OriginalFilters = bf.Deserialize(fs)
                ' The list shows copies of the items held in OriginalFilters, so immediately after
                ' loading, frmPackets_FormClosing sees no changes.
                lstFilters.Items.AddRange(OriginalFilters.Select(Function(Filter) CType(Filter.Clone, ListViewItem)).ToArray)
            End If
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        Finally
            If fs IsNot Nothing Then
                fs.Close()
            End If
            cmbFormat.SelectedIndex = My.Settings.LogFormat32
        End Try

        DevComponents.DotNetBar.MessageBoxEx.MessageBoxTextColor = Color.White
        DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
        rtbSCKClient.ForeColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' Same steps as ButtonX2_Click: rebuild OriginalFilters from lstFilters and serialise it to
    ''' filters.dat. DisplayAlert calls this method directly when the user chooses to save.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs)
        Dim file As FileStream = Nothing
        Dim bf As BinaryFormatter
        Try
            ' The snapshot is replaced only once the file is open.
            file = New FileStream(AppDomain.CurrentDomain.BaseDirectory & "filters.dat", FileMode.OpenOrCreate)
            If OriginalFilters.Count > 0 Then
                OriginalFilters.Clear()
            End If
            bf = New BinaryFormatter
            For Each item As ListViewItem In lstFilters.Items
                OriginalFilters.Add(CType(item.Clone, ListViewItem))
            Next
            ' The whole List(Of ListViewItem) is written with BinaryFormatter, the same format
            ' that frmPackets_Load deserialises.
            bf.Serialize(file, OriginalFilters)

            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show("Saved successfully!", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TopMost = True
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        Finally
            If file IsNot Nothing Then
                file.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The user's close never destroys the form. Settings are saved, the close is cancelled, and the
    ''' form is only hidden, so logs and filters survive until it is shown again.
    ''' </summary>
    Private Sub frmPackets_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The checkboxes bound to My.Settings update on property change, so this writes their
        ' current states too.
        My.Settings.Save()
        ' Only the user's close is turned into a hide; the program's exit or Windows' shutdown goes on.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        ' A different count means filters were added or removed since the last load or save.
        If lstFilters.Items.Count <> OriginalFilters.Count Then
            DisplayAlert()
            Exit Sub
        End If
        ' With equal counts, each list item's tick and texts are compared with the snapshot entry at
        ' the same index, so a reorder, a replaced, ticked or edited item also counts as unsaved.
        For i As Integer = 0 To OriginalFilters.Count - 1
            Dim Item As ListViewItem = lstFilters.Items.Item(i), Saved As ListViewItem = OriginalFilters.Item(i)
            If Item.Checked <> Saved.Checked OrElse Not Enumerable.SequenceEqual(Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text), Saved.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text)) Then
                DisplayAlert()
                Exit Sub
            End If
        Next
        frmSearch.Hide()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Yes saves, then hides. No hides and rolls lstFilters back to OriginalFilters. Cancel leaves
    ''' the form open, because the close was already cancelled.
    ''' </summary>
    Private Sub DisplayAlert()
        Me.TopMost = False
        Dim question As System.Windows.Forms.DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show("There are unsaved changes, would you like to save them?", "Unsaved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Me.TopMost = True
        If question = System.Windows.Forms.DialogResult.Yes Then
            btnSave_Click(Me, New EventArgs)
            frmSearch.Hide()
            Me.Hide()
        ElseIf question = System.Windows.Forms.DialogResult.No Then
            frmSearch.Hide()
            Me.Hide()
            ' Rolling back discards added items and restores removed ones, using copies of the
            ' snapshot.
            lstFilters.Items.Clear()
            lstFilters.Items.AddRange(OriginalFilters.Select(Function(Filter) CType(Filter.Clone, ListViewItem)).ToArray)
        Else
            ' do nothing
        End If
    End Sub

    ''' <summary>
    ''' The context menu needs at least one selected filter. Edit, item 0, works on a single item,
    ''' so it is disabled when several are selected.
    ''' </summary>
    Private Sub ctmValue_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ctmValue.Opening
        If lstFilters.SelectedItems.Count = 0 Then
            e.Cancel = True
        ElseIf lstFilters.SelectedItems.Count > 1 Then
            ctmValue.Items.Item(0).Enabled = False
        Else
            ctmValue.Items.Item(0).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected filters from the list only. filters.dat changes on the next save, and
    ''' until then closing will prompt.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Try
            For Each item As ListViewItem In lstFilters.SelectedItems
                item.Remove()
            Next
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try

    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EditToolStripMenuItem.Click
        With frmSetFilters
            ' Hands the first selected item to frmSetFilters, whose code decides how it is edited.
            ' ctmValue_Opening ensures exactly one item is selected here.
            .Item = lstFilters.SelectedItems(0)
            .FullShow = True
            .Show()
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Handles btnAdd. It has the same steps as btnAdd_Click, but also drops TopMost around the
    ''' duplicate warning so the box stays visible.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Try
            If txtOld.Text <> String.Empty Then
                With lstFilters
                    Dim nitem As New ListViewItem
                    If chkConvertCharsFilters.Checked = True Then
                        nitem = New ListViewItem(New String() {txtOld.Text.Replace("{1}", frmbrowser.Chr1).Replace("{2}", frmbrowser.Chr2).Replace(Environment.NewLine, SpecialLine), txtNew.Text.Replace("{1}", frmbrowser.Chr1).Replace("{2}", frmbrowser.Chr2).Replace(Environment.NewLine, SpecialLine), txtDescription.Text.Replace(Environment.NewLine, SpecialLine)})
                    Else
                        nitem = New ListViewItem(New String() {txtOld.Text.Replace(Environment.NewLine, SpecialLine), txtNew.Text.Replace(Environment.NewLine, SpecialLine), txtDescription.Text.Replace(Environment.NewLine, SpecialLine)})
                    End If
                    For Each item As ListViewItem In .Items
                        If item.Text = nitem.Text Then
                            Me.TopMost = False
                            DevComponents.DotNetBar.MessageBoxEx.Show("This item already exists.", "Adding", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Me.TopMost = True
                            Exit Sub
                        End If
                    Next
                    ' The new item is added checked and last, so Items.Count - 1 addresses it.
                    .Items.Add(nitem)
                    .Items(.Items.Count - 1).Checked = True
                End With
            Else
                Throw New Exception("Old value camp is required.")
            End If
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub

    ''' <summary>
    ''' Replaces OriginalFilters with the current list items and serialises that list to
    ''' filters.dat. After this, counts and items match, so closing no longer prompts.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim file As FileStream = Nothing
        Dim bf As BinaryFormatter
        Try
            ' The snapshot is replaced only once the file is open.
            file = New FileStream(AppDomain.CurrentDomain.BaseDirectory & "filters.dat", FileMode.OpenOrCreate)
            If OriginalFilters.Count > 0 Then
                OriginalFilters.Clear()
            End If
            bf = New BinaryFormatter
            For Each item As ListViewItem In lstFilters.Items
                OriginalFilters.Add(CType(item.Clone, ListViewItem))
            Next
            bf.Serialize(file, OriginalFilters)

            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show("Saved successfully!", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TopMost = True
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        Finally
            If file IsNot Nothing Then
                file.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles btnRemoveAll. It empties the list without touching OriginalFilters or filters.dat,
    ''' so closing afterwards offers to save or roll back.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveAll.Click
        Try
            lstFilters.Items.Clear()
        Catch ex As Exception
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try
    End Sub
End Class
