Imports DevComponents.DotNetBar


Public Class Encode_Decode

    ''' <summary>
    ''' Chooses the scheme from the radio buttons (VL64 starts checked) and encodes the raw input
    ''' text; on any exception the output box keeps its previous text and a generic error box is
    ''' shown.
    ''' </summary>
    Private Sub btnEncode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncode.Click
        Try
            If rbVL64.Checked = True Then
                Me.txtOut.Text = DiamondTool.Encoding.Encode(Me.txtIn.Text, DiamondTool.Encoding.EncodingScheme.VL64)
            Else
                Me.txtOut.Text = DiamondTool.Encoding.Encode(Me.txtIn.Text, DiamondTool.Encoding.EncodingScheme.B64)
            End If
        Catch ex As Exception
            MessageBoxEx.Show("Encoding failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Decodes the input into a list of integers and lists each one on its own line in the form
    ''' "encoded = number".
    ''' </summary>
    Private Sub btnDecode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecode.Click
        Try
            Dim ints As Integer()

            If rbVL64.Checked = True Then
                ints = DiamondTool.Encoding.SuperDecode(Me.txtIn.Text, DiamondTool.Encoding.EncodingScheme.VL64)
            Else
                ints = DiamondTool.Encoding.SuperDecode(Me.txtIn.Text, DiamondTool.Encoding.EncodingScheme.B64)
            End If

            ' Populate the textbox
            Me.txtOut.Clear()

            For Each i As Integer In ints
                Me.txtOut.AppendText(DiamondTool.Encoding.Encode(i.ToString, If(rbVL64.Checked, DiamondTool.Encoding.EncodingScheme.VL64, DiamondTool.Encoding.EncodingScheme.B64)) & " = " & i.ToString & Environment.NewLine)
            Next

        Catch ex As Exception
            MessageBoxEx.Show("Decoding failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Encode_Decode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' While the Entered setting is false, the title bar gets the trial suffix; otherwise the
        ' designer's title stays.
        If Not CBool(My.Settings.Entered) Then
            Me.TitleText = "Encode/Decode (Trial Version)"
        End If
    End Sub
End Class
