Imports System.Net
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Leaf.xNet
Namespace My_Proxy_Checker
Public Class Form1
    Dim Stoped As Boolean = True
    ''' <summary>
    ''' Parent of the program folder, e.g. C:\Tool\bin gives C:\Tool.
    ''' </summary>
    Dim ApplicationPath As String = IO.Path.GetDirectoryName(My.Application.Info.DirectoryPath)
    Dim fileVar = ApplicationPath + "\\Settings.ini"
    Dim SValue

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Timer1.Stop()
        Timer2.Stop()
        ' Ends the process at once, even with other threads still running.
        Environment.Exit(1)
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If IO.File.Exists(fileVar) Then
                ' IP lookup needs Settings.ini present and CheckBox1 unchecked.
                If CheckBox1.Checked = False Then
                    Timer2.Start()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ValidVar.Text = ": " & GoodProxies
        InvalidVar.Text = ": " & BadProxies
        HitsVar.Text = ": " & Hits
        ProxyCount.Text = ": " & ProxyTotal
        CurrentProxy.Text = ": " & Cproxy

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Dim myaddress As New WebClient()
            Dim tb = myaddress.DownloadString("http://ipinfo.io/ip")


            PIP.Text = ": " & tb.ToString

            myaddress.Dispose()
            ' Reached only on success; a failed lookup leaves the timer running to retry.
            Timer2.Stop()
        Catch

        End Try
    End Sub
End Class
End Namespace
