Imports DevComponents.DotNetBar

Public Class EncodeDecodeForm

    Private Sub btnEncode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncode.Click
        Try
            If rbVL64.Checked Then
                txtOut.Text = Global.Dalleza.Dalleza.Tool.Encoding.Encode(txtIn.Text, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.VL64)
            Else
                txtOut.Text = Global.Dalleza.Dalleza.Tool.Encoding.Encode(txtIn.Text, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.B64)
            End If
        Catch ex As Exception
            ' TopMost is switched off around the message box so this always-on-top window cannot
            ' cover it, then switched back on.
            TopMost = False
            MessageBoxEx.Show("Encoding failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TopMost = True
        End Try
    End Sub

    ''' <summary>
    ''' Decodes the input into integers with the chosen scheme; failures leave earlier output
    ''' untouched, because txtOut is cleared only after decoding returns.
    ''' </summary>
    Private Sub btnDecode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecode.Click
        Try
            Dim decoded() As Int32
            If rbVL64.Checked Then
                decoded = Global.Dalleza.Dalleza.Tool.Encoding.SuperDecode(txtIn.Text, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.VL64)
            Else
                decoded = Global.Dalleza.Dalleza.Tool.Encoding.SuperDecode(txtIn.Text, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.B64)
            End If
            txtOut.Clear()
            ' Every value is shown beside its form in the chosen scheme, so a decoded 5 prints as
            ' its encoded text followed by " = 5".
            For Each i As Int32 In decoded
                txtOut.AppendText(Global.Dalleza.Dalleza.Tool.Encoding.Encode(i.ToString, If(rbVL64.Checked, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.VL64, Global.Dalleza.Dalleza.Tool.Encoding.EncodingScheme.B64)) & " = " & i.ToString & Environment.NewLine)
            Next
        Catch ex As Exception
            TopMost = False
            MessageBoxEx.Show("Decoding failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TopMost = True
        End Try
    End Sub

    Private Sub EncodeDecodeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title changes only when the LogFormat64 setting converts to False. The two
        ' MessageBoxEx properties are shared, so they style every later message box, including the
        ' error boxes above.
        If Not CBool(My.Settings.LogFormat64) Then TitleText = "Encode/Decode (Trial Version)"
        MessageBoxEx.MessageBoxTextColor = System.Drawing.Color.White
        MessageBoxEx.EnableGlass = False
    End Sub
End Class
