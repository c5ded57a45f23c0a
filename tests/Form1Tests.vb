Imports My_Proxy_Checker

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IClassFixture(Of StandIn)

    Private ReadOnly standIn As StandIn
    ' Where the program looks for Settings.ini and writes Hits.txt: the parent of its folder.
    Private ReadOnly applicationPath As String = IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location))

    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
        Form1.proxiesList.Clear()
        Form1.currentWorking = 0
        Form1.currentFailed = 0
    End Sub

    <Fact>
    Public Sub CheckIpAcceptsOnlyTheShapeIpColonPort()
        Assert.True(Form1.CheckIp("127.0.0.1:8080"))
        Assert.False(Form1.CheckIp("localhost:8080"))
        Assert.False(Form1.CheckIp("127.0.0.1:8080:user:secret"))
    End Sub

    <Fact>
    Public Sub PercentEncodeKeepsPrintableTextAndEscapesTheRest()
        Assert.Equal("a b=c&d%5C%C3%A9%E2%82%AC", Form1.PercentEncode("a b=c&d\é€"))
    End Sub

    <Fact>
    Public Sub CheckProxyWithIPKeepsAWorkingProxyAndCountsAClosedOneFailed()
        Form1.CheckProxyWithIP("127.0.0.1", standIn.Port.ToString())
        Form1.CheckProxyWithIP("127.0.0.1", standIn.ClosedPort.ToString())
        Assert.Equal(1, Form1.currentWorking)
        Assert.Equal(1, Form1.currentFailed)
        Assert.Equal($"127.0.0.1:{standIn.Port}" & vbCrLf, Form1.proxiesList($"127.0.0.1:{standIn.Port}"))
        Assert.Equal(1, Form1.proxiesList.Count)
    End Sub

    <Fact>
    Public Sub CheckProxyWithAuthenticationKeepsTheRightLoginAndCountsAWrongOneFailed()
        Dim port = standIn.LoginPort.ToString()
        Form1.CheckProxyWithAuthentication("127.0.0.1", port, "user", "secret")
        Form1.CheckProxyWithAuthentication("127.0.0.1", port, "user", "wrong")
        Assert.Equal(1, Form1.currentWorking)
        Assert.Equal(1, Form1.currentFailed)
        Assert.Equal($"127.0.0.1:{port}:user:secret" & vbCrLf, Form1.proxiesList($"127.0.0.1:{port}"))
    End Sub

    <Fact>
    Public Sub ARunCountsFromZeroAndWritesTheWorkingProxiesToHitsTxt()
        Dim list = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(list, {$"127.0.0.1:{standIn.Port}", $"127.0.0.1:{standIn.LoginPort}:user:secret",
                                     $"127.0.0.1:{standIn.ClosedPort}", "127.0.0.1"})
        Form1.currentFailed = 5
        Using form As New Form1()
            Dim run = form.CheckFile(list)
            While Not run.IsCompleted ' the run ends on the window's thread, as in the program
                System.Windows.Forms.Application.DoEvents()
            End While
            Assert.Equal(2, Form1.currentWorking)
            Assert.Equal(1, Form1.currentFailed)
            Assert.Equal(2, form.Hits)
            Assert.Equal(3, form.ProxyTotal)
        End Using
        Dim hitsFile = IO.Path.Combine(applicationPath, "Hits.txt")
        Assert.Equal({$"127.0.0.1:{standIn.Port}", $"127.0.0.1:{standIn.LoginPort}:user:secret"},
                     IO.File.ReadAllLines(hitsFile).OrderBy(Function(line) line.Length))
        IO.File.Delete(hitsFile)
    End Sub

    <Fact>
    Public Sub WithSettingsIniTheWindowShowsTheAddressTheLookupReports()
        Dim settings = IO.Path.Combine(applicationPath, "Settings.ini")
        IO.File.WriteAllText(settings, "")
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", standIn.Port)
        Dim form As New Form1()
        form.Show()
        Dim deadline = DateTime.Now.AddSeconds(20)
        While form.PIP.Text = ":" AndAlso DateTime.Now < deadline
            System.Windows.Forms.Application.DoEvents()
        End While
        form.Hide()
        IO.File.Delete(settings)
        Assert.Equal(": 127.0.0.1", form.PIP.Text.Trim())
    End Sub
End Class
