Imports System.Net.Sockets
''' <summary>
''' Window with a docked browser that the designer points at the fansite.
''' </summary>
Public Class RareExtra
    Private Sub RareExtra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
