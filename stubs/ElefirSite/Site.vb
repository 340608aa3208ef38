' Stand-in for the program's web site (program.example: update check, demo start, login,
' registration and licence requests), which is not available here. A small local HTTP server:
' start.sh and test.sh run it and point http_proxy at it, so the program's own requests to the
' *.example hosts reach it unchanged. It answers in the strings clsElefirNetRegistration reads:
' the update check compares the version posted with the newest version it is given (first
' argument; a POST of ver=... to /newest changes it); demo start gives the purchase page; login
' and registration keep the e-mails registered while it runs; every licence request is refused.
' It prints its address (for http_proxy) once it listens.
Imports System.IO
Imports System.Net
Imports System.Web

Module Site
    Private Newest As Version
    Private ReadOnly Registered As New List(Of String)

    Sub Main(ByVal args As String())
        Newest = ToVersion(If(args.Length > 0, args(0), "1.0.0.0"))
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("http://127.0.0.1:" & port & "/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim form = HttpUtility.ParseQueryString(New StreamReader(context.Request.InputStream).ReadToEnd())
            Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(Answer(context.Request.Url.AbsolutePath.ToLower, form))
            context.Response.ContentType = "text/html"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(ByVal path As String, ByVal form As Specialized.NameValueCollection) As String
        Dim user As String = form("email") & ";" & form("bookcode")
        Select Case path & " " & form("act")
            Case "/newest "
                Newest = ToVersion(form("ver"))
                Return Newest.ToString()
            Case "/update.aspx "
                Return Span(If(ToVersion(form("ver")) < Newest, "VERSION_UPDATE", "VERSION_OK"))
            Case "/program.aspx startdemo"
                Return Span("SITE http://shop.example/fire-design-of-steel-structures")
            Case "/program.aspx login"
                If Registered.Contains(user) Then Return Span("LOGIN_OK " & (Registered.IndexOf(user) + 1))
                Return Span("LOGIN_ERROR")
            Case "/program.aspx register"
                If Registered.Exists(Function(u) u.StartsWith(form("email") & ";")) Then Return Span("REGISTER_EMAILALREADYREGISTED")
                Registered.Add(user)
                Return Span("REGISTER_OK")
            Case "/program.aspx license"
                Return Span("LICENSE_ERROR")
        End Select
        Return ""
    End Function

    Private Function Span(ByVal text As String) As String
        Return "<html><body><span id=""result"">" & text & "</span></body></html>"
    End Function

    ''' <summary>
    ''' The version in text such as "1.0.0.0"; 0.0 when there is none.
    ''' </summary>
    Private Function ToVersion(ByVal text As String) As Version
        Dim v As Version = Nothing
        Version.TryParse(text, v)
        Return If(v, New Version(0, 0))
    End Function
End Module
