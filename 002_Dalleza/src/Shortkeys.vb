Public Class Shortkeys
End Class
