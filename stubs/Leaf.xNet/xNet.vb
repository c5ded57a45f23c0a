' Stand-in for the Leaf.xNet HTTP library, which NuGet does not serve: only the members that
' Form1.ProxyChecks.vb uses, handing the real work on to System.Net.HttpWebRequest through a WebProxy.
Imports System.Net
Imports System.Text

Namespace Leaf.xNet

    Public Enum ProxyType
        HTTP
    End Enum

    Public Class CookieDictionary
        Inherits Dictionary(Of String, String)
    End Class

    Public Class ProxyClient
        Friend ReadOnly WebProxy As WebProxy

        Private Sub New(webProxy As WebProxy)
            Me.WebProxy = webProxy
        End Sub

        ''' <summary>
        ''' Reads "host:port" or "host:port:user:password"; any other shape throws FormatException.
        ''' </summary>
        Public Shared Function Parse(type As ProxyType, address As String) As ProxyClient
            Dim parts = address.Split(":"c)
            If parts.Length <> 2 AndAlso parts.Length <> 4 Then Throw New FormatException("Not a proxy address: " & address)
            Dim proxy As New WebProxy(parts(0), Integer.Parse(parts(1)))
            If parts.Length = 4 Then proxy.Credentials = New NetworkCredential(parts(2), parts(3))
            Return New ProxyClient(proxy)
        End Function
    End Class

    Public Class HttpRequest
        Public Property UseCookies As Boolean
        Public Property Cookies As CookieDictionary
        Public Property UserAgent As String
        Public Property CharacterSet As Encoding
        Public Property AllowAutoRedirect As Boolean
        Public Property KeepAliveTimeout As TimeSpan
        Public Property ConnectTimeout As TimeSpan
        Public Property ReadWriteTimeout As TimeSpan
        Public Property Proxy As ProxyClient

        ''' <summary>
        ''' Fetches url through Proxy; a refused, failed or non-2xx request throws.
        ''' </summary>
        Public Function [Get](url As String) As HttpResponse
            Dim request = DirectCast(WebRequest.Create(url), HttpWebRequest)
            request.Proxy = Proxy?.WebProxy
            ' Each request has a connection of its own, so no check rides on another's login.
            request.KeepAlive = False
            request.UserAgent = UserAgent
            request.AllowAutoRedirect = AllowAutoRedirect
            request.Timeout = CInt(ConnectTimeout.TotalMilliseconds)
            request.ReadWriteTimeout = CInt(ReadWriteTimeout.TotalMilliseconds)
            ' Like the library, any server certificate is accepted.
            request.ServerCertificateValidationCallback = Function(sender, certificate, chain, errors) True
            If UseCookies Then
                request.CookieContainer = New CookieContainer()
                For Each cookie In If(Cookies, New CookieDictionary())
                    request.CookieContainer.Add(request.RequestUri, New Cookie(cookie.Key, cookie.Value))
                Next
            End If
            Using response = DirectCast(request.GetResponse(), HttpWebResponse)
                If response.StatusCode < 200 OrElse response.StatusCode >= 300 Then
                    Throw New WebException("HTTP status " & CInt(response.StatusCode))
                End If
                Using reader As New IO.StreamReader(response.GetResponseStream(), If(CharacterSet, Encoding.UTF8))
                    Return New HttpResponse(reader.ReadToEnd())
                End Using
            End Using
        End Function
    End Class

    Public Class HttpResponse
        Private ReadOnly body As String

        Friend Sub New(body As String)
            Me.body = body
        End Sub

        Public Overrides Function ToString() As String
            Return body
        End Function
    End Class

End Namespace
