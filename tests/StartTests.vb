Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub MainWindowShowsVersionNewsAndPublicCalls()
        Sql("INSERT INTO publiccalls VALUES ('Dispatcher 1', 'Traffic Stop', '1:00', '1-ADAM-12', 'Red sedan')")
        Dim main = StartMain()
        Assert.EndsWith(" v." & GetType(DispatchForm).Assembly.GetName().Version.ToString(), main.Text)
        Assert.Equal(File.ReadAllText(WebFile("news.txt")), main.Label5.Text)
        Assert.Equal({"Dispatcher 1|Traffic Stop|1:00|1-ADAM-12|Red sedan"}, Rows(main.ListView2))
    End Sub

    <Fact>
    Public Sub MainWindowStartsWhenTheWebsiteCannotBeReached()
        Sql("INSERT INTO publiccalls VALUES ('Dispatcher 1', 'Traffic Stop', '1:00', '1-ADAM-12', 'Red sedan')")
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            Dim main = StartMain()
            Assert.True(main.Timer1.Enabled)
            Assert.Equal({"Dispatcher 1|Traffic Stop|1:00|1-ADAM-12|Red sedan"}, Rows(main.ListView2))
        Finally
            ' The default proxy is shared by the whole process, so it is restored even when an
            ' assertion fails.
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Public Sub NewsReloadsEveryMinute()
        Dim main = StartMain()
        File.WriteAllText(WebFile("news.txt"), "Route 68 closed")
        Assert.True(main.Timer4.Enabled)
        Tick(main.Timer4)
        Assert.Equal("Route 68 closed", main.Label5.Text)
    End Sub
End Class
