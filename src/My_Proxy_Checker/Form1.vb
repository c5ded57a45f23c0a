' A form that checks a text file of proxies in parallel and saves the ones that pass. Button1
' starts a run through CheckFile or, while a run is going, stops it. Stopping works through the
' shared Stoped flag, which every worker reads before it takes its next proxy. The workers update
' shared counters and the current proxy, and Timer1 copies them into the labels. Timer2 looks up
' the public IP once at load, if the settings file exists and CheckBox1 is clear.
Imports System.Net
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Leaf.xNet
Namespace My_Proxy_Checker
Partial Public Class Form1
    Dim Stoped As Boolean = True
    ''' <summary>
    ''' GetDirectoryName of the application folder gives its parent, so C:\App\bin becomes C:\App,
    ''' and both Settings.ini and Hits.txt live there.
    ''' </summary>
    Dim ApplicationPath As String = IO.Path.GetDirectoryName(My.Application.Info.DirectoryPath)
    Dim settingsFile = ApplicationPath + "\\Settings.ini"
    Dim SValue
    ' The working proxies, keyed by ip:port, and the counts of every check; shared by all checks.
    Friend Shared proxiesList As New Dictionary(Of String, String)
    Friend Shared currentWorking As Integer
    Friend Shared currentFailed As Integer
    Friend Hits As Integer
    Friend ProxyTotal As Integer
    Friend Cproxy As String

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Timer1.Stop()
        Timer2.Stop()
        ' Exiting the process also ends any parallel checks that are still running.
        Environment.Exit(1)
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If IO.File.Exists(settingsFile) Then
                If CheckBox1.Checked = False Then
                    Timer2.Start()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ValidVar.Text = ": " & currentWorking
        InvalidVar.Text = ": " & currentFailed
        HitsVar.Text = ": " & Hits
        ProxyCount.Text = ": " & ProxyTotal
        CurrentProxy.Text = ": " & Cproxy

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A click during a run only sets the flag; CheckFile still finishes and writes Hits.txt.
        If Not Stoped Then
            Stoped = True
            Return
        End If
        Using dialog As New OpenFileDialog() With {.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"}
            If dialog.ShowDialog() = DialogResult.OK Then CheckFile(dialog.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Checks each proxy of the file, one a line as ip:port or ip:port:user:password, on several
    ''' threads until all are checked or Stoped is set, then writes the working ones to Hits.txt.
    ''' </summary>
    Friend Async Function CheckFile(fileName As String) As Task
        ' Splitting into at most four parts keeps colons inside the password, so a:1:u:p:q gives
        ' the password p:q; lines with no colon are dropped.
        Dim proxies = IO.File.ReadAllLines(fileName).Select(Function(line) line.Trim().Split({":"c}, 4)).
            Where(Function(parts) parts.Length > 1 AndAlso CheckIp(parts(0) & ":" & parts(1))).ToList()
        Stoped = False
        proxiesList.Clear()
        currentWorking = 0
        currentFailed = 0
        ProxyTotal = proxies.Count
        Button1.Text = "Stop"
        Await Task.Run(Sub() Parallel.ForEach(proxies, New ParallelOptions With {.MaxDegreeOfParallelism = 10},
            Sub(parts, state)
                If Stoped Then
                    state.Stop()
                    Return
                End If
                ' Several threads write this at once, so the label shows whichever proxy was set
                ' last.
                Cproxy = String.Join(":", parts)
                ' A three-part line goes down the IP-only path and its third part is ignored.
                If parts.Length = 4 Then
                    CheckProxyWithAuthentication(parts(0), parts(1), parts(2), parts(3))
                Else
                    CheckProxyWithIP(parts(0), parts(1))
                End If
                Hits = proxiesList.Count
            End Sub))
        ' The values are joined with no separator between them.
        IO.File.WriteAllText(IO.Path.Combine(ApplicationPath, "Hits.txt"), String.Concat(proxiesList.Values))
        Button1.Text = "Start"
        Stoped = True
    End Function

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Using client As New WebClient()
                Dim address = client.DownloadString("http://ipinfo.io/ip")


                PIP.Text = ": " & address

            End Using
            ' The timer is only stopped after a successful lookup, so a failed download is tried
            ' again on the next tick.
            Timer2.Stop()
        Catch

        End Try
    End Sub
End Class
End Namespace
