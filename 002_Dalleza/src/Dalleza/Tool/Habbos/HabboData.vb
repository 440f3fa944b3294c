Namespace Dalleza.Tool.Habbos

    ''' <summary>
    ''' Holds the result of one GetHabboFromPacket call: the parsed Habbo, or Nothing when the entry
    ''' was skipped, and the unparsed rest that ThreadAdd passes into the next call.
    ''' </summary>
    Friend Class HabboData
        Private _Habbo As Habbo
        Private _PacketRest As String
        Public ReadOnly Property Habbo() As Habbo
            Get
                Return Me._Habbo
            End Get
        End Property
        Public ReadOnly Property PacketRest() As String
            Get
                Return Me._PacketRest
            End Get
        End Property

        Public Sub New(ByVal Habbo As Habbo, ByVal PacketRest As String)
            _Habbo = Habbo
            _PacketRest = PacketRest
        End Sub

    End Class

End Namespace
