Namespace Dalleza.Tool.Connection

    Public Class LoaderBuilder
        Public Event LoginCompleted(ByVal sender As Object, ByVal e As EventArgs)
        Public Event DataCompleted(ByVal sender As Object, ByVal e As EventArgs)
        Public Event LoaderBuilt(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ErrorOccurred(ByVal ex As Exception)

        Public Sub New(ByVal Mail As String, ByVal Password As String, ByVal Host As String, ByVal HotelDomain As String)
        End Sub
        Public Sub BeginMakeFile(ByVal Path As String, ByVal Username As String)
        End Sub
        Public Sub EndMakeFile()
        End Sub
        Public ReadOnly Property HabboHost As String
        Public ReadOnly Property HabboPort As Integer
        Public ReadOnly Property SWF As String
        Public ReadOnly Property SSO As String
        Public ReadOnly Property ID As Integer
        Public ReadOnly Property HotelDomain As String
    End Class

End Namespace
