Namespace Dalleza.Tool.Habbos

    ''' <summary>
    ''' Holds one room user's details as built by HabboCollection.GetHabboFromPacket. Username, ID
    ''' and both room ID forms can be set only through the constructor, while Motto, Figure and Sex
    ''' can change later.
    ''' </summary>
    Friend Class Habbo
        Private Packet As String

        Private _Username As String
        Private _Motto As String
        Private _Figure As String
        ''' <summary>
        ''' RoomID holds the VL64-encoded form of RoomIDDecoded; the constructor takes both and does
        ''' not check that they agree.
        ''' </summary>
        Private _RoomID As String
        Private _ReturnString As String
        Private _RoomIDDecoded As Integer
        Private _ID As Integer

        ''' <summary>
        ''' Defaults to Male, but the constructor always overwrites it with its Sex argument.
        ''' </summary>
        Public Property Sex() As Gender = Gender.Male 'public property to defferentiate between man and woman
        Public ReadOnly Property Username() As String
            Get
                Return _Username
            End Get
        End Property
        Public Property Motto() As String
            Get
                Return _Motto
            End Get
            Set(ByVal value As String)
                _Motto = value
            End Set
        End Property
        Public Property Figure() As String
            Get
                Return _Figure
            End Get
            Set(ByVal value As String)
                _Figure = value
            End Set
        End Property
        Public ReadOnly Property RoomID() As String
            Get
                Return _RoomID
            End Get
        End Property
        Public ReadOnly Property RoomIDDecoded() As Integer
            Get
                Return _RoomIDDecoded
            End Get
        End Property
        Public ReadOnly Property ID() As Integer
            Get
                Return _ID
            End Get
        End Property

        Public Sub New(ByVal Username As String, ByVal ID As Integer, ByVal Motto As String, ByVal Figure As String, ByVal RoomIDDecoded As Integer, ByVal RoomID As String, ByVal Sex As Gender)
            _Username = Username
            _ID = ID
            _Motto = Motto
            _Figure = Figure
            _RoomIDDecoded = RoomIDDecoded
            _RoomID = RoomID
            Me.Sex = Sex
        End Sub
        ''' <summary>
        ''' GetHabboFromPacket picks the gender from the last character of the fifth packet field:
        ''' "m" gives Male, and any other character gives Female.
        ''' </summary>
        Public Enum Gender
            Male
            Female
        End Enum
    End Class

End Namespace
