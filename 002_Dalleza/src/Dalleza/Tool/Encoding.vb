Namespace Dalleza.Tool

    ''' <summary>
    ''' The game's number encodings. B64 is a fixed two-character form, each character 64 plus a
    ''' 6-bit group, high group first. VL64 is variable length: the first character holds the
    ''' sign (bit 4), the length (bits 8-32) and the two lowest bits of the number; each further
    ''' character holds the next six bits.
    ''' </summary>
    Public NotInheritable Class Encoding

        Public Enum EncodingScheme
            B64
            VL64
        End Enum

        ''' <summary>
        ''' Encodes a number. Callers pass strings, integers and unsigned integers: all of them
        ''' convert to Long.
        ''' </summary>
        Public Shared Function Encode(ByVal Value As Long, ByVal Scheme As EncodingScheme) As String
            If Scheme = EncodingScheme.B64 Then
                If Value < 0 OrElse Value > 4095 Then Throw New ArgumentOutOfRangeException("Value")
                Return ChrW(64 + CInt((Value >> 6) And 63)) & ChrW(64 + CInt(Value And 63))
            End If

            If Value < Integer.MinValue OrElse Value > Integer.MaxValue Then Throw New ArgumentOutOfRangeException("Value")
            Dim Negative As Boolean = Value < 0
            Dim Rest As Long = Math.Abs(Value)
            Dim Chars As New List(Of Integer)
            Chars.Add(64 + CInt(Rest And 3))
            Rest >>= 2
            While Rest <> 0
                Chars.Add(64 + CInt(Rest And 63))
                Rest >>= 6
            End While
            Chars(0) = Chars(0) Or (Chars.Count << 3) Or If(Negative, 4, 0)

            Dim SB As New System.Text.StringBuilder
            For Each C As Integer In Chars
                SB.Append(ChrW(C))
            Next
            Return SB.ToString
        End Function

        ''' <summary>
        ''' Decodes one value: the whole string for B64, the value the string starts with for VL64.
        ''' </summary>
        Public Shared Function Decode(ByVal Value As String, ByVal Scheme As EncodingScheme) As Integer
            If String.IsNullOrEmpty(Value) Then Throw New FormatException("Nothing to decode.")

            If Scheme = EncodingScheme.B64 Then
                Dim Result As Integer = 0
                For Each C As Char In Value
                    If AscW(C) < 64 OrElse AscW(C) > 127 Then Throw New FormatException("Not a B64 value.")
                    Result = Result * 64 + (AscW(C) - 64)
                Next
                Return Result
            End If

            Dim Length As Integer = VL64Length(Value(0))
            If Length = 0 OrElse Value.Length < Length Then Throw New FormatException("Not a VL64 value.")
            Dim Number As Integer = AscW(Value(0)) And 3
            Dim Shift As Integer = 2
            For I As Integer = 1 To Length - 1
                If AscW(Value(I)) < 64 OrElse AscW(Value(I)) > 127 Then Throw New FormatException("Not a VL64 value.")
                Number = Number Or ((AscW(Value(I)) And 63) << Shift)
                Shift += 6
            Next
            If (AscW(Value(0)) And 4) = 4 Then Number = -Number
            Return Number
        End Function

        ''' <summary>
        ''' Decodes every value the string holds, in order.
        ''' </summary>
        Public Shared Function SuperDecode(ByVal Value As String, ByVal Scheme As EncodingScheme) As Integer()
            If String.IsNullOrEmpty(Value) Then Throw New FormatException("Nothing to decode.")
            Dim Values As New List(Of Integer)
            Dim Pos As Integer = 0
            While Pos < Value.Length
                Dim Length As Integer = If(Scheme = EncodingScheme.B64, 2, VL64Length(Value(Pos)))
                If Length = 0 OrElse Pos + Length > Value.Length Then Throw New FormatException("Incomplete value.")
                Values.Add(Decode(Value.Substring(Pos, Length), Scheme))
                Pos += Length
            End While
            Return Values.ToArray
        End Function

        ''' <summary>
        ''' True when the string is exactly one complete VL64 value.
        ''' </summary>
        Public Shared Function IsVL64(ByVal Value As String) As Boolean
            If String.IsNullOrEmpty(Value) OrElse Value.Length <> VL64Length(Value(0)) Then Return False
            For Each C As Char In Value
                If AscW(C) < 64 OrElse AscW(C) > 127 Then Return False
            Next
            Return True
        End Function

        Private Shared Function VL64Length(ByVal First As Char) As Integer
            If AscW(First) < 64 OrElse AscW(First) > 127 Then Return 0
            Return (AscW(First) >> 3) And 7
        End Function

    End Class

End Namespace
