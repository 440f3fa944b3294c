''' <summary>
''' Search dialog over a RichTextBox supplied by its caller, where Index carries the search position
''' from one click to the next.
''' </summary>
Public Class frmSearch
    ''' <summary>
    ''' Position where Find Next resumes: one past the end of the last match, or 0 after a miss so
    ''' the next search starts again from the top.
    ''' </summary>
    Dim Index As Integer
    ''' <summary>
    ''' The box being searched, which must be assigned before either button is clicked or the Find
    ''' call fails on Nothing.
    ''' </summary>
    Friend Rtb As RichTextBox

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkCase.Checked = True Then
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.None)
        End If

        ' We need to check if there are any matches at all
        If Index = -1 Then  ' Index=-1 if there are no matches
            Index = 0
            'Notify the user that no matches were found
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            'Set focus back to the Rich TextBox so the selection shows.
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub
    Private Sub btnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If chkCase.Checked = True Then
            Index = Rtb.Find(txtToSearch.Text, Index, RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, Index, RichTextBoxFinds.None)
        End If

        ' We need to check if there are any matches at all
        If Index = -1 Then
            Index = 0
            'Notify the user that no matches were found
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            'Set focus back to the Rich TextBox so the selection shows.
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub

    ''' <summary>
    ''' These are shared MessageBoxEx settings, so they apply to every later message box shown
    ''' through MessageBoxEx, not only this form's.
    ''' </summary>
    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False
        If My.Settings.LogFormat64 = False Then
            TitleText = "Dalleza - Search (Trial Version)"
        End If
    End Sub
    ''' <summary>
    ''' Find always searches from the start of the text; for example, with text abcabc and search
    ''' bc, Find returns 1, the hit is selected and Index becomes 1 + 2 = 3.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If chkCase.Checked = True Then
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.None)
        End If

        ' We need to check if there are any matches at all
        If Index = -1 Then  ' Index=-1 if there are no matches
            Index = 0
            ' Both this form and frmPackets are TopMost, so both are lowered while the message box
            ' is up so it is not hidden behind them, then restored once it is closed.
            TopMost = False
            frmPackets.TopMost = False
            'Notify the user that no matches were found
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            frmPackets.TopMost = True
            TopMost = True
        Else
            Rtb.Select(Index, txtToSearch.TextLength)
            'Set focus back to the Rich TextBox so the selection shows.
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub
    ''' <summary>
    ''' Find Next resumes at Index: continuing the example, searching from 3 finds 4 and Index
    ''' becomes 6, then a third click misses, resets Index to 0 and the following click wraps back
    ''' to the first match.
    ''' </summary>
    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindNext.Click
        ' The text may have been shortened since the last hit: the search starts no later than its end.
        If chkCase.Checked = True Then
            Index = Rtb.Find(txtToSearch.Text, Math.Min(Index, Rtb.TextLength), RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, Math.Min(Index, Rtb.TextLength), RichTextBoxFinds.None)
        End If

        ' We need to check if there are any matches at all
        If Index = -1 Then
            Index = 0
            TopMost = False
            frmPackets.TopMost = False
            'Notify the user that no matches were found
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            frmPackets.TopMost = True
            TopMost = True
        Else
            Rtb.Select(Index, txtToSearch.TextLength)
            'Set focus back to the Rich TextBox so the selection shows.
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub
End Class
