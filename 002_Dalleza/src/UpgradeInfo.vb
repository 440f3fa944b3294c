''' <summary>
''' Holds the button handlers for the designer-built form; the WithEvents fields declared there let
''' each Handles clause bind its click.
''' </summary>
Public Class UpgradeInfo

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' A URL passed to Process.Start goes through the Windows shell, so it opens in the default
        ' browser.
        Process.Start("http://vendor.example/#/key-support/4550323869")
    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        Process.Start("http://vendor.example/#/upgrade-to-full-version/4546488838")
    End Sub

End Class
