Imports Dalleza.Dalleza.Tool
Imports Dalleza.Dalleza.Tool.Habbos

Public Class EncodingTests

    <Fact>
    Public Sub EncodeDecodeFormEncodesDecodesAndRefusesBadInput()
        Dim Encoded = UI.Run(Function()
                                 Dim Results As New List(Of String)
                                 Forms.EncodeDecodeForm.Show()
                                 Forms.EncodeDecodeForm.rbVL64.Checked = True
                                 For Each Value In {"1", "-5", "1000"}
                                     Forms.EncodeDecodeForm.txtIn.Text = Value
                                     Forms.EncodeDecodeForm.btnEncode.PerformClick()
                                     Results.Add(Forms.EncodeDecodeForm.txtOut.Text)
                                 Next
                                 Forms.EncodeDecodeForm.rbB64.Checked = True
                                 Forms.EncodeDecodeForm.txtIn.Text = "200"
                                 Forms.EncodeDecodeForm.btnEncode.PerformClick()
                                 Results.Add(Forms.EncodeDecodeForm.txtOut.Text)
                                 Forms.EncodeDecodeForm.txtIn.Text = "CH@A"
                                 Forms.EncodeDecodeForm.btnDecode.PerformClick()
                                 Results.Add(Forms.EncodeDecodeForm.txtOut.Text)
                                 Forms.EncodeDecodeForm.rbVL64.Checked = True
                                 Forms.EncodeDecodeForm.txtIn.Text = "IUAXzC"
                                 Forms.EncodeDecodeForm.btnDecode.PerformClick()
                                 Results.Add(Forms.EncodeDecodeForm.txtOut.Text)
                                 Return Results
                             End Function)
        Dim NL As String = Environment.NewLine
        Assert.Equal({"I", "UA", "XzC", "CH", "CH = 200" & NL & "@A = 1" & NL, "I = 1" & NL & "UA = -5" & NL & "XzC = 1000" & NL}, Encoded)

        UI.Post(Sub()
                    Forms.EncodeDecodeForm.txtIn.Text = "XzC" & "X"
                    Forms.EncodeDecodeForm.btnDecode.PerformClick()
                End Sub)
        Assert.Equal("Decoding failed.", UI.TakeMessage())
        UI.Run(Sub() Forms.EncodeDecodeForm.Close())
    End Sub

    <Fact>
    Public Sub NumbersSurviveARoundTripInBothSchemes()
        For Each Value In {0, 3, 4, -4, 255, -1000, 123456, Integer.MaxValue, -Integer.MaxValue}
            Assert.Equal(Value, Encoding.Decode(Encoding.Encode(Value, Encoding.EncodingScheme.VL64), Encoding.EncodingScheme.VL64))
        Next
        For Each Value In {0, 63, 64, 4095}
            Dim B64 = Encoding.Encode(Value, Encoding.EncodingScheme.B64)
            Assert.Equal(2, B64.Length)
            Assert.Equal(Value, Encoding.Decode(B64, Encoding.EncodingScheme.B64))
        Next
        Assert.Equal({7, -8, 90000}, Encoding.SuperDecode(Encoding.Encode(7, Encoding.EncodingScheme.VL64) & Encoding.Encode(-8, Encoding.EncodingScheme.VL64) & Encoding.Encode(90000, Encoding.EncodingScheme.VL64), Encoding.EncodingScheme.VL64))
    End Sub

    <Fact>
    Public Sub OutOfRangeAndInvalidValuesAreRefused()
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() Encoding.Encode(4096, Encoding.EncodingScheme.B64))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() Encoding.Encode(-1, Encoding.EncodingScheme.B64))
        Assert.Throws(Of FormatException)(Sub() Encoding.Decode("", Encoding.EncodingScheme.VL64))
        Assert.Throws(Of FormatException)(Sub() Encoding.Decode("1", Encoding.EncodingScheme.B64))
        Assert.Throws(Of FormatException)(Sub() Encoding.SuperDecode("XzCX", Encoding.EncodingScheme.VL64))
        Assert.Throws(Of FormatException)(Sub() Encoding.SuperDecode("CHC", Encoding.EncodingScheme.B64))
        Assert.True(Encoding.IsVL64("XzC"))
        Assert.False(Encoding.IsVL64("Xz"))
        Assert.False(Encoding.IsVL64("IH"))
        Assert.False(Encoding.IsVL64("1"))
    End Sub

    <Fact>
    Public Sub HabboCollectionReadsUsersFromAPacket()
        Dim C2 As Char = Convert.ToChar(2)
        Dim Vl = Function(V As Integer) Encoding.Encode(V, Encoding.EncodingScheme.VL64)
        Dim Packet As String = Vl(0) & Vl(1234) & "Alice" & C2 & "Hello there" & C2 & "hd-180-1.ch-210-66" & C2 & Vl(3) & Vl(5) & Vl(6) & "0.0" & C2 & "f" & C2 & "ch=s01" & C2 &
                               Vl(0) & Vl(77) & "Bob" & C2 & "" & C2 & "hd-190-2" & C2 & Vl(4) & Vl(1) & Vl(2) & "0.0" & C2 & "m" & C2 & "ch=s02" & C2
        Dim First = HabboCollection.GetHabboFromPacket(Packet)
        Assert.Equal({"Alice", "Hello there", "hd-180-1.ch-210-66"}, {First.Habbo.Username, First.Habbo.Motto, First.Habbo.Figure})
        Assert.Equal(1234, First.Habbo.ID)
        Assert.Equal(3, First.Habbo.RoomIDDecoded)
        Assert.Equal(Habbo.Gender.Female, First.Habbo.Sex)
        Dim Second = HabboCollection.GetHabboFromPacket(First.PacketRest)
        Assert.Equal(("Bob", 77, 4, Habbo.Gender.Male), (Second.Habbo.Username, Second.Habbo.ID, Second.Habbo.RoomIDDecoded, Second.Habbo.Sex))
        Assert.Equal("", Second.PacketRest)
    End Sub

    <Fact>
    Public Sub HabboCollectionIsSearchedWhileItsQueueAddsUsers()
        Dim C2 As Char = Convert.ToChar(2)
        Dim Vl = Function(V As Integer) Encoding.Encode(V, Encoding.EncodingScheme.VL64)
        Dim Users As New HabboCollection()
        Users.BeginAdd(String.Concat(Enumerable.Range(1, 3000).Select(Function(I) Vl(0) & Vl(I) & "U" & I & C2 & C2 & "hd" & C2 & Vl(I) & Vl(1) & Vl(2) & "0.0" & C2 & "m" & C2 & "ch=s01" & C2)))
        Dim Until_ As Date = Date.Now.AddSeconds(60)
        Do Until Users.Find("U3000") IsNot Nothing
            Assert.True(Date.Now < Until_)
        Loop
    End Sub
End Class
