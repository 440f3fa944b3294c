Public Class SigningIn
End Class
