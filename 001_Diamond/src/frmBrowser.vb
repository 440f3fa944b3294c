Imports DevComponents.DotNetBar

Partial Public Class frmBrowser
    Inherits Office2007Form
    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only on an explicit dispose, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if a component's Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
