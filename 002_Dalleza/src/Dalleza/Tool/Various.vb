Imports System.ComponentModel

Namespace Dalleza.Tool

    Public NotInheritable Class Various

        ''' <summary>
        ''' Drops every digit from the text.
        ''' </summary>
        Public Shared Function RemoveNumbers(ByVal Text As String) As String
            Return New String(Text.Where(Function(C) Not Char.IsDigit(C)).ToArray)
        End Function

        ''' <summary>
        ''' Raises an event from a worker thread: each handler whose target is a control runs on
        ''' that control's thread.
        ''' </summary>
        Public Shared Sub SafeEvent(ByVal Handler As [Delegate], ByVal Argument As Object)
            If Handler Is Nothing Then Return
            For Each D As [Delegate] In Handler.GetInvocationList
                Dim Target As ISynchronizeInvoke = TryCast(D.Target, ISynchronizeInvoke)
                If Target IsNot Nothing AndAlso Target.InvokeRequired Then
                    Target.Invoke(D, New Object() {Argument})
                Else
                    D.DynamicInvoke(Argument)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Sends a chat line, or a shout, to the server: the client's packet with its B64 length.
        ''' </summary>
        Public Shared Sub SendString(ByVal Text As String, ByVal Shout As Boolean)
            Dim Body As String = If(Shout, "@w", "@t") & Encoding.Encode(Text.Length, Encoding.EncodingScheme.B64) & Text
            frmbrowser.sckClient.SendData("@" & Encoding.Encode(Body.Length, Encoding.EncodingScheme.B64) & Body)
        End Sub

    End Class

End Namespace
