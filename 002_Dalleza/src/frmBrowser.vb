Partial Public Class frmbrowser
    Inherits DevComponents.DotNetBar.Office2007Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public Const MOUSEEVENTF_MIDDLEDOWN As Integer = &H20
    ''' <summary>
    ''' Holds two characters: code 29, then the character whose code is MOUSEEVENTF_MIDDLEDOWN's
    ''' value, so changing that constant changes this string.
    ''' </summary>
    Friend ReadOnly SpecialLine As String = Convert.ToChar(29) & Convert.ToChar(MOUSEEVENTF_MIDDLEDOWN)
    ''' <summary>
    ''' Control characters with codes 1 and 2, kept as Char values to join into message text.
    ''' </summary>
    Friend ReadOnly Chr1 As Char = Convert.ToChar(1)
    Friend ReadOnly Chr2 As Char = Convert.ToChar(2)

    ''' <summary>
    ''' Both sockets share one type; WithEvents lets the form handle events from either.
    ''' </summary>
    Friend WithEvents sckServer As New Global.Dalleza.Dalleza.Tool.Connection.VMSocket
    Friend WithEvents sckClient As New Global.Dalleza.Dalleza.Tool.Connection.VMSocket
    Friend WithEvents HabboList As New Global.Dalleza.Dalleza.Tool.Habbos.HabboCollection

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally disposes the base form even when disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
