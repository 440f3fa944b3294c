Imports System.Text.RegularExpressions

Namespace Dalleza.Tool.Connection

    ''' <summary>
    ''' Signs in on the hotel's web site (http://www.habbo + HotelDomain), reads the user's data from the
    ''' client page and writes the loader page: the game client with that data, pointed at this machine
    ''' (127.0.0.1) where the program listens and relays to the game server. The work runs on a worker
    ''' thread; the events are raised on the thread that called BeginMakeFile.
    ''' </summary>
    Public Class LoaderBuilder
        Public Event LoginCompleted(ByVal sender As Object, ByVal e As EventArgs)
        Public Event DataCompleted(ByVal sender As Object, ByVal e As EventArgs)
        Public Event LoaderBuilt(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ErrorOccurred(ByVal ex As Exception)

        Private ReadOnly Mail, Password, Host As String
        Private ReadOnly Cookies As New Net.CookieContainer
        Private Context As Threading.SynchronizationContext
        Private Request As Net.HttpWebRequest
        Private Stopped As Boolean

        ''' <summary>
        ''' Host is the game server used when the client page names none.
        ''' </summary>
        Public Sub New(ByVal Mail As String, ByVal Password As String, ByVal Host As String, ByVal HotelDomain As String)
            If Mail = "" Then Throw New ArgumentException("Please enter your e-mail address.")
            Me.Mail = Mail
            Me.Password = Password
            Me.Host = Host
            _HotelDomain = HotelDomain
        End Sub
        ''' <summary>
        ''' Username Nothing takes the account's default avatar.
        ''' </summary>
        Public Sub BeginMakeFile(ByVal Path As String, ByVal Username As String)
            Context = If(Threading.SynchronizationContext.Current, New Threading.SynchronizationContext)
            Stopped = False
            Dim Worker As New Threading.Thread(Sub() MakeFile(Path, Username))
            Worker.IsBackground = True
            Worker.Start()
        End Sub
        Public Sub EndMakeFile()
            Stopped = True
            If Request IsNot Nothing Then Request.Abort()
        End Sub
        Public ReadOnly Property HabboHost As String
        Public ReadOnly Property HabboPort As Integer
        Public ReadOnly Property SWF As String
        Public ReadOnly Property SSO As String
        Public ReadOnly Property ID As Integer
        Public ReadOnly Property HotelDomain As String

        Private Sub MakeFile(ByVal Path As String, ByVal Username As String)
            Try
                Dim Site As String = "http://www.habbo" & HotelDomain
                Fetch(Site & "/account/submit", "mail=" & Uri.EscapeDataString(Mail) & "&password=" & Uri.EscapeDataString(Password))
                Raise(Sub() RaiseEvent LoginCompleted(Me, EventArgs.Empty))

                Dim Page As String = Fetch(Site & "/client" & If(Username Is Nothing, "", "?avatar=" & Uri.EscapeDataString(Username)), Nothing)
                _HabboHost = Value(Page, "connection.info.host")
                If _HabboHost = "" Then _HabboHost = Host
                _HabboPort = CInt(Value(Page, "connection.info.port"))
                _SSO = Value(Page, "sso.ticket")
                _ID = CInt(Value(Page, "account_id"))
                _SWF = Regex.Match(Page, "embedSWF\(""([^""]*)""").Groups(1).Value
                Raise(Sub() RaiseEvent DataCompleted(Me, EventArgs.Empty))

                Dim Vars As String = "connection.info.host=127.0.0.1&amp;connection.info.port=" & HabboPort & "&amp;sso.ticket=" & SSO & "&amp;account_id=" & ID
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Path))
                IO.File.WriteAllText(Path, "<html><head><title>Hotel</title></head><body style=""margin:0"">" & vbCrLf & _
                    "<embed type=""application/x-shockwave-flash"" src=""" & SWF & """ flashvars=""" & Vars & """ width=""100%"" height=""100%"">" & vbCrLf & "</body></html>")
                Raise(Sub() RaiseEvent LoaderBuilt(Me, EventArgs.Empty))
            Catch ex As Exception
                Raise(Sub() RaiseEvent ErrorOccurred(ex))
            End Try
        End Sub

        ''' <summary>
        ''' Gets (or, with a form, posts) a page of the site in this sign-in's session; the site's refusal
        ''' (its error paragraph) becomes the exception.
        ''' </summary>
        Private Function Fetch(ByVal Url As String, ByVal Form As String) As String
            Request = CType(Net.WebRequest.Create(Url), Net.HttpWebRequest)
            Request.CookieContainer = Cookies
            Request.AllowAutoRedirect = False
            If Form IsNot Nothing Then
                Request.Method = "POST"
                Request.ContentType = "application/x-www-form-urlencoded"
                Dim Bytes() As Byte = Text.Encoding.UTF8.GetBytes(Form)
                Using Stream As IO.Stream = Request.GetRequestStream
                    Stream.Write(Bytes, 0, Bytes.Length)
                End Using
            End If
            Using Response As Net.WebResponse = Request.GetResponse, Reader As New IO.StreamReader(Response.GetResponseStream)
                Dim Page As String = Reader.ReadToEnd
                Dim Refusal As Match = Regex.Match(Page, "<p class=""error"">(.*?)</p>")
                If Refusal.Success Then Throw New Exception(Refusal.Groups(1).Value)
                Return Page
            End Using
        End Function

        Private Shared Function Value(ByVal Page As String, ByVal Name As String) As String
            Return Regex.Match(Page, """" & Regex.Escape(Name) & """:\s*""([^""]*)""").Groups(1).Value
        End Function

        Private Sub Raise(ByVal Handler As Action)
            Context.Post(Sub(State) If Not Stopped Then Handler(), Nothing)
        End Sub
    End Class

End Namespace
