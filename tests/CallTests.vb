''' <summary>
''' Drives the dispatch forms through their menu items and buttons, then checks the results both in
''' the on-screen lists and in the vcad tables through FormTest's Sql helper. Each test starts from
''' emptied tables and FormTest's default settings, changes only the settings it is about, and opens
''' the main window with StartMain. Reading private calls takes both ucdb and a settings form whose
''' Label5 reads "Premium Account", so tests that need the Calls table set both before starting.
''' Timers are fired with Tick rather than waited for.
''' </summary>
Public Class CallTests
    Inherits FormTest

    Private Const Burglary = "Burglary|2026-0001|Back door forced|1:05|1-ADAM-12"

    <Theory>
    <InlineData(True, True, 1, 1)>
    <InlineData(True, False, 1, 0)>
    <InlineData(False, True, 0, 1)>
    Public Sub NewCallGoesToTheChosenTablesAndTheList(ownDatabase As Boolean, postPublic As Boolean, calls As Integer, publicCalls As Integer)
        My.Settings.ucdb = ownDatabase
        My.Settings.pcp = postPublic
        Dim main = StartMain()
        main.NewToolStripMenuItem.PerformClick()
        Dim form = My.Forms.newcall
        form.TextBox4.Text = "2026-0042"
        form.TextBox1.Text = "Robbery"
        form.TextBox2.Text = "1-ADAM-12"
        form.TextBox3.Text = "Store on Grove St"
        form.Button1.PerformClick()

        ' The call's time is not typed in. It is read back from the newcall form's Label5 and
        ' passed as @p0, so the stored row must carry exactly the time that the form showed.
        Assert.Equal(calls, Sql("SELECT * FROM Calls WHERE CaseNumber = '2026-0042' AND CallType = 'Robbery' AND UnitsInvolved = '1-ADAM-12' AND Details = 'Store on Grove St' AND TimeDate = @p0", form.Label5.Text).Count)
        Assert.Equal(publicCalls, Sql("SELECT * FROM publiccalls WHERE User = @p0 AND CallType = 'Robbery' AND UnitsInvolved = '1-ADAM-12' AND Details = 'Store on Grove St'", main.Label1.Text).Count)
        Dim row = main.ListView1.Items.Cast(Of ListViewItem)().Single()
        Assert.Equal({"2026-0042", "Robbery", "1-ADAM-12", "Store on Grove St"}, {row.SubItems(0).Text, row.SubItems(1).Text, row.SubItems(3).Text, row.SubItems(4).Text})
    End Sub

    <Fact>
    Public Sub PrivateCallsLoadOnlyOnAPremiumAccountAndTimer1ReloadsThem()
        Sql("INSERT INTO Calls VALUES ('Burglary', '2026-0001', 'Back door forced', '1:05', '1-ADAM-12')")
        My.Settings.ucdb = True
        Assert.Empty(StartMain().ListView1.Items)
        ' Clearing the default instance makes the next StartMain build a new main window, so
        ' loading runs again, this time with the premium label set.
        My.Forms.DispatchForm = Nothing

        My.Forms.settings.Label5.Text = "Premium Account"
        Dim main = StartMain()
        ' The insert puts CallType first, but the list row leads with the case number: 'Burglary',
        ' '2026-0001', … shows as 2026-0001|Burglary|1:05|1-ADAM-12|Back door forced.
        Assert.Equal({"2026-0001|Burglary|1:05|1-ADAM-12|Back door forced"}, Rows(main.ListView1))
        Assert.True(My.Forms.settings.GroupBox4.Enabled)
        Sql("INSERT INTO Calls VALUES ('Fire', '2026-0002', 'Smoke', '1:10', 'E-3')")
        Tick(main.Timer1)
        Assert.Equal(2, main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub PrivateCallsThatCannotBeLoadedSaySoAndLeaveNoConnectionOpen()
        My.Settings.ucdb = True
        ' information_schema exists but has no Calls table, so the connection opens and the query
        ' then fails. The test expects exactly one message box captioned Error, and no connection
        ' left open after a Timer1 reload.
        My.Settings.dn = "information_schema"
        My.Forms.settings.Label5.Text = "Premium Account"
        Dim main As DispatchForm = Nothing
        Assert.Equal({"Error"}, Answering("OK", Sub() main = StartMain()))
        Assert.Equal(0, ConnectionsLeftOpen(Sub() Tick(main.Timer1)))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub PublicCallsRefreshFollowsTheSavedChoiceAtStart(viewPublicCalls As Boolean)
        My.Settings.upc = viewPublicCalls
        Assert.Equal(viewPublicCalls, StartMain().Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub EditCallChangesTheListAndTheOwnDatabase()
        Sql("INSERT INTO Calls VALUES ('Burglary', '2026-0001', 'Back door forced', '1:05', '1-ADAM-12')")
        My.Settings.ucdb = True
        My.Forms.settings.Label5.Text = "Premium Account"
        Dim main = StartMain()
        main.ListView1.Items(0).Selected = True
        main.EditToolStripMenuItem.PerformClick()
        Dim form = My.Forms.ecall
        Assert.Equal({"2026-0001", "Burglary", "1:05", "1-ADAM-12", "Back door forced"}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text, form.TextBox5.Text})
        form.TextBox1.Text = "2026-0009"
        form.TextBox2.Text = "Armed Burglary"
        form.Button1.PerformClick()

        Assert.Equal({"2026-0009|Armed Burglary|1:05|1-ADAM-12|Back door forced"}, Rows(main.ListView1))
        ' SELECT * returns the table's own column order, so the new case number 2026-0009 comes
        ' second here while it leads the list row.
        Assert.Equal({"Armed Burglary|2026-0009|Back door forced|1:05|1-ADAM-12"}, Sql("SELECT * FROM Calls"))
    End Sub

    <Fact>
    Public Sub EditCallWithNoCallSelectedOpensEmpty()
        ' No call is selected here, yet the edit form must still open, showing empty boxes.
        StartMain().EditSelectedCallToolStripMenuItem.PerformClick()
        Assert.True(My.Forms.ecall.Visible)
        Assert.Equal("", My.Forms.ecall.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub SearchFindsCallsByPartOfTheCaseNumber()
        Sql("INSERT INTO Calls VALUES ('Burglary', '2026-0001', 'Back door forced', '1:05', '1-ADAM-12'), ('Fire', '2025-0100', 'Smoke', '1:10', 'E-3')")
        StartMain().SearchToolStripMenuItem.PerformClick()
        Dim form = My.Forms.search
        form.TextBox1.Text = "26-0"
        form.Button1.PerformClick()
        Assert.Equal({"2026-0001|Burglary|1:05|1-ADAM-12|Back door forced"}, Rows(form.ListView1))
    End Sub

    <Theory>
    <InlineData("Button1", "newcall")>
    <InlineData("Button2", "addunit")>
    <InlineData("Button3", "addbolo")>
    Public Sub AddNewOpensTheChosenForm(button As String, chosen As String)
        StartMain().AddNewToolStripMenuItem.PerformClick()
        Dim form = My.Forms.addnew
        ' Controls(button) searches only the form's direct children by name, so each button must
        ' sit on the form itself and not inside a container.
        CType(form.Controls(button), Button).PerformClick()
        Assert.True(form.IsDisposed)
        Assert.True(Application.OpenForms(chosen).Visible)
    End Sub
End Class
