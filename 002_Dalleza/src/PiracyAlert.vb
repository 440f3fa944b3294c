Public Class PiracyAlert

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Application.Exit()
    End Sub
End Class
