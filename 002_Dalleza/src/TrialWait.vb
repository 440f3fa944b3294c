''' <summary>
''' The trial's wait screen: Continue leads on to the login window once the wait is over.
''' </summary>
Public Class TrialWait

    Private Sub TrialWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmWait.Start()
    End Sub

    Private Sub tmWait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmWait.Tick
        If ProgressBarX1.Value >= ProgressBarX1.Maximum Then
            tmWait.Stop()
            btnContinue.Enabled = True
        Else
            ProgressBarX1.Value += 20
        End If
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Hide()
        frmlogin.Show()
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Register.Show()
    End Sub

    Private Sub btnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayment.Click
        Payment_Methods.Show()
    End Sub

    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        UpgradeInfo.Show()
    End Sub
End Class
