''' <summary>
''' Offers two payment buttons, and each one hides this form and opens an external payment page in
''' the default browser. TrialWait loses TopMost while this form is open and gets it back when a
''' payment page opens or the form closes.
''' </summary>
Public Class Payment_Methods

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Payment_Methods_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TrialWait.TopMost = True
    End Sub

    Private Sub Payment_Methods_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TrialWait.TopMost = False
        Me.Focus()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.Hide()

        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        TrialWait.TopMost = True
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click

        Me.Hide()
        Process.Start("https://www.onebip.com/tinyurl/YOUR_PAYMENT_LINK_ID")
        TrialWait.TopMost = True

    End Sub
End Class
