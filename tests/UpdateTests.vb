Public Class UpdateTests
    Inherits FormTest

    ''' <summary>
    ''' Read from DispatchForm's assembly, so it is the same version the program itself reports.
    ''' </summary>
    Private Shared ReadOnly Installed As String = GetType(DispatchForm).Assembly.GetName().Version.ToString()

    Private Function OpenUpdate() As upd
        StartMain().UpdateToolStripMenuItem.PerformClick()
        Return My.Forms.upd
    End Function

    <Fact>
    Public Sub UpToDateWhenTheWebsiteNamesThisVersion()
        ' The trailing line feed must still count as a match.
        File.WriteAllText(WebFile("version.txt"), Installed & vbLf)
        Dim form = OpenUpdate()
        Assert.Contains(Installed, form.Label1.Text)
        Assert.Equal("VCAD is up to date.", form.Label3.Text)
        Assert.False(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub OffersTheDownloadWhenTheWebsiteNamesAnotherVersion()
        File.WriteAllText(WebFile("version.txt"), "9.9.9.9")
        Dim form = OpenUpdate()
        Assert.Contains("9.9.9.9", form.Label2.Text)
        Assert.Equal("An update is available.", form.Label3.Text)
        Assert.True(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub SaysSoAndStaysOpenWhenTheWebsiteCannotBeReached()
        File.Delete(WebFile("version.txt"))
        Dim form = OpenUpdate()
        Assert.Contains("could not be reached", form.Label2.Text)
        Assert.False(form.Button1.Enabled)
        Assert.True(form.Visible)
    End Sub
End Class
