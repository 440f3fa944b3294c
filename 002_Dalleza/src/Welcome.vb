''' <summary>
''' The welcomer's settings: frmbrowser greets each user who enters the room with this text.
''' </summary>
Public Class Welcome
End Class
