
Namespace Dalleza.Tool.Habbos

    ''' <summary>
    ''' Collection object of Habbo objects.
    ''' </summary>
    Friend Class HabboCollection


        ''' <summary>
        ''' Duplicates are not prevented, so both Find overloads and ThreadRemove act on the first
        ''' entry that matches.
        ''' </summary>
        Private HabboList As New List(Of Habbo)
        ''' <summary>
        ''' Receives each worker thread built by BeginAdd and BeginRemove; nothing in this class
        ''' starts those threads itself.
        ''' </summary>
        Private TQueue As New ThreadsQueue(Threading.ThreadPriority.Lowest)
        Private ReadOnly Chr2 As Char = Convert.ToChar(2)

        Public Event ItemAdded(ByVal Habbo As Habbo)
        Public Event ItemRemoved(ByVal Habbo As Habbo)

        ''' <summary>
        ''' Creates a habbo object from a plist and the rest of the packet
        ''' </summary>
        Public Shared Function GetHabboFromPacket(ByVal PacketNoHeader As String) As HabboData
            Dim Habbo As HabboData = Nothing
            ' Splits on Chr(2) into at most seven fields, so the seventh keeps the rest of the
            ' packet with its separators. For example, A|B|C|D|E|F|G|H, with | standing for
            ' Chr(2), ends with G|H as the last field.
            Dim PSplit() As String = PacketNoHeader.Split(New Char() {Convert.ToChar(2)}, 7)
            'If habbo is modded
            If PSplit(2).Contains(Convert.ToChar(32)) Then
                ' A space in the third field marks the modded layout, which yields no Habbo. Two
                ' VL64 values at the start of the fifth field are skipped, and what follows
                ' becomes the returned rest.
                Dim SB As New System.Text.StringBuilder
                Dim Rest As String = PacketNoHeader.Substring(PacketNoHeader.IndexOf(PSplit(4)))
                Dim Pos As Integer = 0

                For I As Byte = 1 To 2
                    Do
                        ' Characters are added one at a time until the text forms a complete VL64
                        ' value, and that is how the value's length is found.
                        SB.Append(Rest(Pos))
                        Pos += 1
                    Loop Until Encoding.IsVL64(SB.ToString)
                    Rest = Rest.Remove(0, SB.ToString.Length)
                    SB.Clear()
                    Pos = 0
                Next
                'Moderator Contains so no roomid
                Habbo = New HabboData(Nothing, Rest)
            Else
                'Part of string containing the ID
                Dim SB As New System.Text.StringBuilder
                Dim IDPos As Integer = 0
                ' The first VL64 value of the first field is read and discarded. The second is
                ' decoded as the user ID, and IDPos is left just after it, so the username is the
                ' remainder of that field.
                For J As Byte = 0 To 1
                    Do
                        SB.Append(PSplit(0)(IDPos))
                        IDPos += 1
                    Loop Until Encoding.IsVL64(SB.ToString)

                    If (J = 0) Then
                        SB.Clear()
                    Else
                        Dim ID As Integer = Encoding.Decode(SB.ToString, Encoding.EncodingScheme.VL64)
                        ' An ID of -1 yields no Habbo. If the fifth field ends in Chr(1), the rest
                        ' is empty; otherwise one leading VL64 value is skipped from the fifth
                        ' field onward.
                        If ID = -1 Then
                            If PSplit(4).Last = Convert.ToChar(1) Then
                                Habbo = New HabboData(Nothing, String.Empty)
                            Else
                                SB.Clear()
                                IDPos = 0
                                Do
                                    SB.Append(PSplit(4)(IDPos))
                                    IDPos += 1
                                Loop Until Encoding.IsVL64(SB.ToString)
                                Habbo = New HabboData(Nothing, PacketNoHeader.Substring(PacketNoHeader.IndexOf(PSplit(4))).Remove(0, SB.ToString.Length))
                            End If

                        Else
                            ' The fourth field is passed through Various.RemoveNumbers, trimmed of
                            ' dots and decoded as VL64. RoomID is then rebuilt by re-encoding that
                            ' number rather than copied from the packet.
                            Dim RoomIDDecoded As Integer = Encoding.Decode(Various.RemoveNumbers(PSplit(3)).Trim("."c), Encoding.EncodingScheme.VL64)
                            Habbo = New HabboData( _
                                                New Habbo( _
                                                    PSplit(0).Substring(IDPos), _
                                                    ID, _
                                                    PSplit(1), _
                                                    PSplit(2), _
                                                    RoomIDDecoded, _
                                                    Encoding.Encode(RoomIDDecoded, Encoding.EncodingScheme.VL64), IIf(PSplit(4).Last = "m", Habbos.Habbo.Gender.Male, Habbos.Habbo.Gender.Female)), _
                                                    PacketNoHeader.Substring(PacketNoHeader.IndexOf(PSplit(5)) + PSplit(5).Length + 1))
                        End If
                    End If
                Next
            End If
            Return Habbo
        End Function
        ''' <summary>
        ''' Adds a Habbo to the Collection
        ''' </summary>
        Public Sub BeginAdd(ByVal PacketNoHeader As String)
            ' Parsing happens off the caller's thread, at lowest priority and as a background
            ' thread, so it cannot keep the process alive.
            Dim T As New System.Threading.Thread(Sub() ThreadAdd(PacketNoHeader))
            T.Priority = Threading.ThreadPriority.Lowest
            T.IsBackground = True
            TQueue.Enqueue(T)
        End Sub
        Private Sub ThreadAdd(ByVal Packet As String)
            ' Each pass parses one user and continues with the rest returned in HabboData. The
            ' loop stops once no Chr(2) remains, which includes an empty rest.
            While Packet.Contains(Chr2)
                Dim HD As HabboData = GetHabboFromPacket(Packet)
                Packet = HD.PacketRest
                Dim Habbo As Habbo = HD.Habbo
                If Habbo IsNot Nothing Then
                    ' Every use of HabboList locks it: the queued threads and the UI thread share it.
                    SyncLock HabboList
                        HabboList.Add(Habbo)
                    End SyncLock
                    ' ItemAdded is raised once per added user, through Various.SafeEvent and
                    ' outside the lock.
                    Various.SafeEvent(ItemAddedEvent, Habbo)
                End If
            End While
        End Sub
        ''' <summary>
        ''' Removes a Habbo from the Collection
        ''' </summary>
        Public Sub BeginRemove(ByVal RoomID As Integer)
            Dim T As New System.Threading.Thread(Sub() ThreadRemove(RoomID))
            T.Priority = Threading.ThreadPriority.Lowest
            T.IsBackground = True
            TQueue.Enqueue(T)
        End Sub
        Private Sub ThreadRemove(ByVal RoomID As Integer)
            Dim Removed As Habbo = Nothing
            SyncLock HabboList
                ' Removing inside For Each works only because Exit For follows at once, so at most
                ' one user is removed per call.
                For Each K As Habbo In HabboList
                    If K.RoomIDDecoded = RoomID Then
                        HabboList.Remove(K)
                        Removed = K
                        Exit For
                    End If
                Next
            End SyncLock
            ' ItemRemoved fires only when a match was found, and only after the lock has been
            ' released.
            If Removed IsNot Nothing Then Various.SafeEvent(ItemRemovedEvent, Removed)
        End Sub
        ''' <summary>
        ''' Clears the HabboList
        ''' </summary>
        Public Sub Clear()
            SyncLock HabboList
                ' No ItemRemoved events are raised for the cleared users.
                HabboList.Clear()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Searches for the specified user by username.
        ''' </summary>
        Public Function Find(ByVal Username As String) As Habbo
            Dim Habbo As Habbo = Nothing
            SyncLock HabboList
                For Each K As Habbo In HabboList
                    If K.Username = Username Then
                        Habbo = K
                        Exit For
                    End If
                Next
            End SyncLock
            Return Habbo
        End Function
        ''' <summary>
        ''' Searches for the specified user by room ID.
        ''' </summary>
        Public Function Find(ByVal RoomID As Integer) As Habbo
            Dim Habbo As Habbo = Nothing
            SyncLock HabboList
                For Each K As Habbo In HabboList
                    If K.RoomIDDecoded = RoomID Then
                        Habbo = K
                        Exit For
                    End If
                Next
            End SyncLock
            Return Habbo
        End Function

    End Class

End Namespace
