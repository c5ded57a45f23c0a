Imports System.Text.RegularExpressions
Imports Leaf.xNet
Namespace My_Proxy_Checker

    Partial Public NotInheritable Class Form1

        ''' <summary>
        ''' Printable ASCII other than the backslash is copied unchanged, and everything else
        ''' becomes UTF-8 percent escapes. Empty input returns an empty string.
        ''' </summary>
        Public Shared Function PercentEncode(ByVal text As String) As String
            Dim finalString As String = ""
            For Each ch As Char In text
                If (AscW(ch) >= 32 AndAlso AscW(ch) <= 126 AndAlso ch <> "\"c) OrElse ch = "="c OrElse ch = "&"c Then
                    finalString &= ch
                ElseIf ch = "%"c Then
                    finalString &= "%2555"
                ElseIf ch = "+"c Then
                    finalString &= " "
                ElseIf AscW(ch) < &H80 Then
                    ' Control characters, the backslash and DEL land here, so a backslash becomes
                    ' "%5C" and a tab "%09".
                    finalString &= $"%{AscW(ch):X2}"
                ElseIf AscW(ch) < &H800 Then
                    ' Two-byte UTF-8 form, so 'é' (U+00E9) becomes "%C3%A9".
                    finalString &= $"%{192 Or (AscW(ch) >> 6) And 31:X2}%{128 Or AscW(ch) And 63:X2}"
                Else
                    ' Each UTF-16 unit is encoded separately, so a surrogate pair yields two
                    ' three-byte sequences. '€' (U+20AC) becomes "%E2%82%AC".
                    finalString &= $"%{224 Or (AscW(ch) >> 12) And 15:X2}%{128 Or (AscW(ch) >> 6) And 63:X2}%{128 Or AscW(ch) And 63:X2}"
                End If
            Next
            Return finalString
        End Function


        '//----------------------Includes Functions------------------------\\


        Public Shared Function CheckIp(line As String) As Boolean
            ' Only the shape is checked, so octets up to 999 and ports up to 99999 pass.
            Dim Crearegex As New Regex("^(\d{1,3}\.){3}\d{1,3}:\d{1,5}$")
            Return Crearegex.IsMatch(line)
        End Function
        Public Shared Function CheckProxyWithIP(ip As String, port As String) As ProxyHandler
            Dim proxy As ProxyHandler = Nothing

            Try
                Dim request As HttpRequest = New HttpRequest() With {
                    .UseCookies = True,
                    .Cookies = New CookieDictionary(),
                    .UserAgent = "python-requests/2.28.1 CPython/3.10.6 Windows/10",
                    .CharacterSet = System.Text.Encoding.UTF8,
                    .AllowAutoRedirect = True,
                    .KeepAliveTimeout = TimeSpan.FromMilliseconds(5000),
                    .ConnectTimeout = TimeSpan.FromMilliseconds(5000),
                    .ReadWriteTimeout = TimeSpan.FromMilliseconds(5000)
                }

                ' The handler is built before the request, so it is returned whether or not the
                ' proxy works.
                proxy = New ProxyHandler(ProxyType.HTTP, ip & ":" & port)

                request.Proxy = ProxyClient.Parse(ProxyType.HTTP, ip & ":" & port)
                request.Get("https://httpbin.org/get?show_env=1").ToString()

                SyncLock proxiesList
                    ' Keyed by address and port, so checking the same proxy again replaces its
                    ' entry instead of adding one.
                    proxiesList(ip & ":" & port) = ip & ":" & port & vbCrLf
                    currentWorking += 1
                End SyncLock

            Catch ex As Exception
                SyncLock proxiesList
                    currentFailed += 1
                End SyncLock

            End Try
            Return proxy
        End Function


        Public Shared Function CheckProxyWithAuthentication(ip As String, port As String, username As String, password As String) As ProxyHandler
            Dim proxy As ProxyHandler = Nothing

            Try
                Dim request As HttpRequest = New HttpRequest() With {
                    .UseCookies = True,
                    .Cookies = New CookieDictionary(),
                    .UserAgent = "python-requests/2.28.1 CPython/3.10.6 Windows/10",
                    .CharacterSet = System.Text.Encoding.UTF8,
                    .AllowAutoRedirect = True,
                    .KeepAliveTimeout = TimeSpan.FromMilliseconds(5000),
                    .ConnectTimeout = TimeSpan.FromMilliseconds(5000),
                    .ReadWriteTimeout = TimeSpan.FromMilliseconds(5000)
                }

                proxy = New ProxyHandler(ProxyType.HTTP, ip & ":" & port & ":" & username & ":" & password)

                request.Proxy = ProxyClient.Parse(ProxyType.HTTP, ip & ":" & port & ":" & username & ":" & password)
                request.Get("https://httpbin.org/get?show_env=1").ToString()

                SyncLock proxiesList
                    ' The key omits the credentials, so the last working login for an address is
                    ' the one kept.
                    proxiesList(ip & ":" & port) = ip & ":" & port & ":" & username & ":" & password & vbCrLf
                    currentWorking += 1
                End SyncLock

            Catch ex As Exception
                SyncLock proxiesList
                    currentFailed += 1
                End SyncLock

            End Try

            Return proxy
        End Function


    End Class

End Namespace
