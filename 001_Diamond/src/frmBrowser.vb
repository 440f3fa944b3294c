Imports DevComponents.DotNetBar

Partial Public Class frmBrowser
    Inherits Office2007Form
    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Shared by all instances; weak references let listed objects still be garbage collected.
    ''' </summary>
    Private Shared __ENCList As System.Collections.Generic.List(Of System.WeakReference)
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Shared Sub __ENCAddToList(ByVal value As Object)
        SyncLock __ENCList
            ' Compacts only when the next Add would grow the list. For example, at Capacity 4 with
            ' two dead entries, the two live ones move to slots 0 and 1.
            If __ENCList.Count = __ENCList.Capacity Then
                Dim index As Integer = 0
                Dim i As Integer
                ' Live entries slide left in their original order, and index is the next free
                ' slot.
                For i = 0 To __ENCList.Count - 1
                    Dim wr As System.WeakReference = __ENCList(i)
                    If wr.IsAlive = True Then
                        If (i <> index) Then
                            __ENCList(index) = __ENCList(i)
                        End If
                        index += 1
                    End If
                Next
                ' Cuts the dead tail, then sets capacity to the live count, so the next Add grows
                ' capacity again.
                __ENCList.RemoveRange(index, __ENCList.Count - index)
                __ENCList.Capacity = __ENCList.Count
            End If
            __ENCList.Add(New System.WeakReference(value))
        End SyncLock
    End Sub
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
