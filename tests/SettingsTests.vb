''' <summary>
''' Checks the settings form. Button1 saves the four check boxes and the host and database boxes
''' into My.Settings and closes the form, and that close starts DispatchForm's Timer2. One Tick then
''' stops the timer and leaves a new settings instance that shows the saved choices. The test also
''' checks that GroupBox4 is enabled only when Label5 reads Premium Account and CheckBox3 is
''' checked.
''' </summary>
Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub SaveKeepsTheChoicesForTheNextSettingsWindow()
        Dim main = StartMain()
        main.SettingsToolStripMenuItem.PerformClick()
        Dim form = My.Forms.settings
        form.CheckBox1.Checked = True
        form.CheckBox2.Checked = False
        form.CheckBox3.Checked = True
        form.CheckBox4.Checked = True
        form.TextBox8.Text = "db.example"
        form.TextBox5.Text = "dispatch"
        form.Button1.PerformClick()

        Assert.True(form.IsDisposed)
        Assert.Equal({True, False, True, True}, {My.Settings.pcp, My.Settings.upc, My.Settings.ucdb, My.Settings.uds})
        Assert.Equal({"db.example", "dispatch"}, {My.Settings.dh, My.Settings.dn})
        Assert.True(main.Timer2.Enabled)
        Tick(main.Timer2)
        Assert.False(main.Timer2.Enabled)
        Dim again = My.Forms.settings
        Assert.NotSame(form, again)
        Assert.Equal({True, True, True}, {again.CheckBox1.Checked, again.CheckBox3.Checked, again.CheckBox4.Checked})
        Assert.Equal({"db.example", "dispatch"}, {again.TextBox8.Text, again.TextBox5.Text})
    End Sub

    <Fact>
    Public Sub DatabaseBoxOpensOnlyForAPremiumAccountThatUsesItsOwnDatabase()
        Dim form = My.Forms.settings
        form.Show()
        form.CheckBox3.Checked = True
        ' A fresh settings form shows Free Account, so checking CheckBox3 leaves GroupBox4
        ' disabled.
        Assert.Equal("Free Account", form.Label5.Text)
        Assert.False(form.GroupBox4.Enabled)

        form.Label5.Text = "Premium Account"
        form.CheckBox3.Checked = False
        Assert.False(form.GroupBox4.Enabled)
        form.CheckBox3.Checked = True
        Assert.True(form.GroupBox4.Enabled)
    End Sub
End Class
