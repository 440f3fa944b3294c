Imports DevComponents.DotNetBar

''' <summary>
''' Searches the text of a RichTextBox supplied by the caller for the typed string, using
''' case-sensitive matching when the box is ticked. Find always starts from the top. Find Next
''' continues from Index, which each hit moves just past the match it selected. A miss shows a
''' message and resets Index to 0, so the next Find Next starts from the beginning. The caller must
''' assign Rtb before either button is pressed.
''' </summary>
Public Class frmSearch
    ''' <summary>
    ''' Start position for the next Find Next. Both buttons share it.
    ''' </summary>
    Dim Index As Integer
    Friend Rtb As RichTextBox
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkCase.Checked Then
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.None)
        End If
        If Index = -1 Then
            Index = 0
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub

    Private Sub btnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkCase.Checked Then
            Index = Rtb.Find(txtToSearch.Text, Index, RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, Index, RichTextBoxFinds.None)
        End If
        If Index = -1 Then
            Index = 0
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Find without a start position searches the whole text, so this always selects the first
    ''' match.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If chkCase.Checked Then
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, RichTextBoxFinds.None)
        End If
        If Index = -1 Then
            Index = 0
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Moves keyboard focus to Rtb, where Find has just selected the match.
            Rtb.Focus()
            Index += txtToSearch.TextLength
        End If
    End Sub

    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindNext.Click
        ' The text may have been shortened since the last hit: the search starts no later than its end.
        If chkCase.Checked Then
            Index = Rtb.Find(txtToSearch.Text, Math.Min(Index, Rtb.TextLength), RichTextBoxFinds.MatchCase)
        Else
            Index = Rtb.Find(txtToSearch.Text, Math.Min(Index, Rtb.TextLength), RichTextBoxFinds.None)
        End If
        If Index = -1 Then
            Index = 0
            MessageBoxEx.Show("Text not found.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Rtb.Focus()
            ' Example: with the text "abcabc" and the search "bc", Find returns 1 and Index
            ' becomes 3. Find Next then searches from 3, returns 4 and sets Index to 6.
            Index += txtToSearch.TextLength
        End If
    End Sub
End Class
