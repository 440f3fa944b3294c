Imports Dalleza.Dalleza.Tool

Public Class EncodingTests
    <Fact>
    Public Sub Probe()
        Assert.Equal("I", Encoding.Encode(1, Encoding.EncodingScheme.VL64))
        UI.Post(Sub() DevComponents.DotNetBar.MessageBoxEx.Show("hello there", "Cap", MessageBoxButtons.OK, MessageBoxIcon.Error))
        Dim t = UI.TakeMessage()
        Assert.Equal("hello there", t)
    End Sub
End Class
