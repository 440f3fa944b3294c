''' <summary>
''' A private hotel stand-in (stubs/hotel) for one test: `Using H As New Hotel("1.0.0.0")`. It serves a copy of
''' stubs/hotel/www (version.txt replaced by the version given), runs the game server on 127.0.0.2:GamePort
''' (GamePort is free on 127.0.0.1 too, for the program's listener), and is the program's web proxy until disposed.
''' Output holds what the stand-in printed (the HTTP requests, the game packets it received).
''' </summary>
Public Class Hotel
    Implements IDisposable
    Public ReadOnly GamePort As Integer = FreePort()
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath, "hotel-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Server As Process
    Private ReadOnly Printed As New Text.StringBuilder

    Public Sub New(Optional ByVal Version As String = Nothing)
        Dim Stub As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/hotel"))
        Directory.CreateDirectory(Folder)
        For Each F As String In Directory.GetFiles(Path.Combine(Stub, "www"))
            File.Copy(F, Path.Combine(Folder, Path.GetFileName(F)))
        Next
        If Version IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "version.txt"), Version)
        Dim HttpPort As Integer = FreePort()
        Server = New Process With {.StartInfo = New ProcessStartInfo("mono", String.Format("""{0}"" ""WebFolder={1}"" HttpPort={2} GamePort={3}", Path.Combine(Stub, "bin/Debug/net48/Hotel.exe"), Folder, HttpPort, GamePort)) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler Server.OutputDataReceived, Sub(S, E)
                                                  SyncLock Printed
                                                      Printed.AppendLine(E.Data)
                                                  End SyncLock
                                              End Sub
        Server.Start()
        Server.BeginOutputReadLine()
        UI.WaitFor(Function() Output.Contains("Hotel ready"))
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & HttpPort)
    End Sub

    Public ReadOnly Property Output As String
        Get
            SyncLock Printed
                Return Printed.ToString
            End SyncLock
        End Get
    End Property

    Private Shared Function FreePort() As Integer
        Dim L As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        L.Start()
        FreePort = CType(L.LocalEndpoint, Net.IPEndPoint).Port
        L.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Net.WebRequest.DefaultWebProxy = Nothing
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class
