Imports System
Public Class AltKeys

    ''' <summary>
    ''' Sends the digits 0, 1, 5 and 1 as separate keystrokes, in that order, to whichever window
    ''' holds the focus.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SendKeys.Send("0")
        SendKeys.Send("1")
        SendKeys.Send("5")
        SendKeys.Send("1")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Hide()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Hide()
        EnableGlass = False
    End Sub

    Private Sub AltKeys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title gains the trial suffix only when LogFormat64 converts to False; otherwise the
        ' designer's "Alt Keys" title stays.
        If Not CBool(My.Settings.LogFormat64) Then
            TitleText = "Alt Keys (Trial Version)"
        End If
    End Sub

End Class
