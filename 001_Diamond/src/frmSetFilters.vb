''' <summary>
''' Edits one filter row of a list view in place. Load copies the row's columns into the text boxes,
''' OK writes them back and closes, and Cancel closes without touching the row. Both directions swap
''' the frmPackets.SpecialLine token for real line breaks. In full mode, when the frmPackets
''' conversion box is ticked, they also swap frmBrowser.Chr1 and Chr2 for the {1} and {2}
''' placeholders.
''' </summary>
Public Class frmSetFilters
    ''' <summary>
    ''' The row being edited. It needs at least two subitems, or three when FullShow is set, or the
    ''' SubItems lookups fail.
    ''' </summary>
    Friend Item As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Full mode shows and edits the description column, allows placeholder conversion and uses the
    ''' taller layout.
    ''' </summary>
    Friend FullShow As Boolean

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With frmPackets
            If FullShow = True Then
                If .chkConvertCharsFilters.Checked Then
                    Item.Text = txtOld.Text.Replace("{2}", frmBrowser.Chr2).Replace("{1}", frmBrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace("{2}", frmBrowser.Chr2).Replace("{1}", frmBrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                Else
                    Item.Text = txtOld.Text.Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace(Environment.NewLine, .SpecialLine)
                End If
                Item.SubItems(2).Text = txtDescription.Text.Replace(Environment.NewLine, .SpecialLine)
            Else
                Item.Text = txtOld.Text.Replace(Environment.NewLine, .SpecialLine)
                Item.SubItems(1).Text = txtNew.Text.Replace(Environment.NewLine, .SpecialLine)
            End If
        End With
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmSetFilters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With frmPackets
            If FullShow = True Then
                txtDescription.Visible = True
                ' Stored text keeps line breaks as SpecialLine, and this turns them back into real
                ' line breaks for editing.
                txtDescription.Text = Item.SubItems(2).Text.Replace(.SpecialLine, Environment.NewLine)
                lblDescription.Visible = True
                btnCancel.Location = New System.Drawing.Point(88, 309)
                btnOk.Location = New System.Drawing.Point(5, 309)
                Me.Height = 362
                If .chkConvertCharsFilters.Checked Then
                    ' Chr2 is swapped before Chr1 here, and {2} before {1} on OK. While the box is
                    ' ticked, any {1} or {2} the user types is saved as the raw character, never
                    ' as literal text.
                    txtOld.Text = Item.Text.Replace(frmBrowser.Chr2, "{2}").Replace(frmBrowser.Chr1, "{1}").Replace(.SpecialLine, Environment.NewLine)
                    txtNew.Text = Item.SubItems(1).Text.Replace(frmBrowser.Chr2, "{2}").Replace(frmBrowser.Chr1, "{1}").Replace(.SpecialLine, Environment.NewLine)
                Else
                    txtOld.Text = Item.Text.Replace(.SpecialLine, Environment.NewLine)
                    txtNew.Text = Item.SubItems(1).Text.Replace(.SpecialLine, Environment.NewLine)
                End If
            Else
                ' Short mode fills neither text box, so they keep whatever the caller put in them.
                ' The buttons move up 103 pixels and the form shrinks by 99.
                txtDescription.Visible = False
                lblDescription.Visible = False
                btnCancel.Location = New System.Drawing.Point(88, 206)
                btnOk.Location = New System.Drawing.Point(5, 206)
                Me.Height = 263
            End If
        End With
    End Sub

    ''' <summary>
    ''' The conversion box is read again here, so ticking or clearing it while this form is open
    ''' changes how the typed text is stored.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With frmPackets
            If FullShow = True Then
                If .chkConvertCharsFilters.Checked Then
                    Item.Text = txtOld.Text.Replace("{2}", frmBrowser.Chr2).Replace("{1}", frmBrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace("{2}", frmBrowser.Chr2).Replace("{1}", frmBrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                Else
                    Item.Text = txtOld.Text.Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace(Environment.NewLine, .SpecialLine)
                End If
                ' Only full mode writes the description; in short mode the third column keeps its
                ' old text.
                Item.SubItems(2).Text = txtDescription.Text.Replace(Environment.NewLine, .SpecialLine)
            Else
                Item.Text = txtOld.Text.Replace(Environment.NewLine, .SpecialLine)
                Item.SubItems(1).Text = txtNew.Text.Replace(Environment.NewLine, .SpecialLine)
            End If
        End With
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
