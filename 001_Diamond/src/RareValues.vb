Public Class RareValues

    Private Sub RareValues_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.EnableGlass = False
        ' Entered is a String setting defaulting to "True"; comparing with False converts it to
        ' Boolean, so other text throws.
        If My.Settings.Entered = False Then
            Me.TitleText = "Rare Values - (Trial Version)"
        End If
    End Sub
End Class
