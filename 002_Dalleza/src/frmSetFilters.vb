''' <summary>
''' Dialog that edits one filter row of a ListView in place; the caller sets Item and FullShow
''' before showing it.
''' </summary>
Public Class frmSetFilters
    ''' <summary>
    ''' Row being edited: Text holds the original text, SubItems(1) the replacement and, in full
    ''' mode, SubItems(2) the description, so full mode needs at least three subitems.
    ''' </summary>
    Friend Item As ListViewItem
    ''' <summary>
    ''' True shows and loads the description box and fills the fields from Item; False hides the
    ''' description and shrinks the form.
    ''' </summary>
    Friend FullShow As Boolean

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With frmPackets
            If FullShow = True Then
                If .chkConvertCharsFilters.Checked = True Then
                    Item.Text = txtOld.Text.Replace("{2}", frmbrowser.Chr2).Replace("{1}", frmbrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace("{2}", frmbrowser.Chr2).Replace("{1}", frmbrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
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
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub frmSetFilters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.LogFormat64 = False Then
            TitleText = "Dalleza - Filters (Trial Version)"
        End If
        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False
        With frmPackets

            ' Stored text keeps line breaks as frmPackets.SpecialLine, and Load turns them back
            ' into Environment.NewLine so a multi-line rule is edited over several lines.
            If FullShow = True Then
                txtDescription.Visible = True
                txtDescription.Text = Item.SubItems(2).Text.Replace(.SpecialLine, Environment.NewLine)
                lblDescription.Visible = True
                ' Buttons and height are moved to sit below the description box, which the compact
                ' layout hides.
                btnCancel.Location = New Point(88, 309)
                btnOk.Location = New Point(5, 309)
                Height = 362
                ' With conversion on, the characters Chr2 and Chr1 are shown as the markers {2}
                ' and {1}, and OK applies the inverse replacements.
                If .chkConvertCharsFilters.Checked = True Then
                    txtOld.Text = Item.Text.Replace(frmbrowser.Chr2, "{2}").Replace(frmbrowser.Chr1, "{1}").Replace(.SpecialLine, Environment.NewLine)
                    txtNew.Text = Item.SubItems(1).Text.Replace(frmbrowser.Chr2, "{2}").Replace(frmbrowser.Chr1, "{1}").Replace(.SpecialLine, Environment.NewLine)
                Else
                    txtOld.Text = Item.Text.Replace(.SpecialLine, Environment.NewLine)
                    txtNew.Text = Item.SubItems(1).Text.Replace(.SpecialLine, Environment.NewLine)
                End If
            Else
                ' Compact mode does not fill txtOld or txtNew from Item, so OK writes whatever the
                ' boxes hold into Item.Text and SubItems(1).
                txtDescription.Visible = False
                lblDescription.Visible = False
                btnCancel.Location = New Point(88, 206)
                btnOk.Location = New Point(5, 206)
                Height = 263
            End If
        End With
    End Sub

    ''' <summary>
    ''' Conversion follows chkConvertCharsFilters as it is at OK time; any literal {2} or {1} typed
    ''' in a box becomes Chr2 or Chr1, and every line break becomes SpecialLine.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With frmPackets
            If FullShow = True Then
                If .chkConvertCharsFilters.Checked = True Then
                    Item.Text = txtOld.Text.Replace("{2}", frmbrowser.Chr2).Replace("{1}", frmbrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace("{2}", frmbrowser.Chr2).Replace("{1}", frmbrowser.Chr1).Replace(Environment.NewLine, .SpecialLine)
                Else
                    Item.Text = txtOld.Text.Replace(Environment.NewLine, .SpecialLine)
                    Item.SubItems(1).Text = txtNew.Text.Replace(Environment.NewLine, .SpecialLine)
                End If
                ' The description skips the marker conversion, but its line breaks are still
                ' encoded.
                Item.SubItems(2).Text = txtDescription.Text.Replace(Environment.NewLine, .SpecialLine)
            Else
                Item.Text = txtOld.Text.Replace(Environment.NewLine, .SpecialLine)
                Item.SubItems(1).Text = txtNew.Text.Replace(Environment.NewLine, .SpecialLine)
            End If
        End With
        Close()
    End Sub

    ''' <summary>
    ''' Cancel closes without touching Item, since Item is written only by the OK handler.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
