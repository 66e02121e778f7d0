''' <summary>
''' Covers the units and BOLOs windows along their load, add, edit and delete paths, checking each
''' result against both the list and the table. OpenUnits and OpenBolos first seed one row and then
''' open the window from the main menu, so that row is there to be loaded. BOLOs are deleted in two
''' ways: by double-click, answered Yes through Answering, and by the Remove Selected menu item,
''' whose effect on the table depends on the account label.
''' </summary>
Public Class UnitBoloTests
    Inherits FormTest

    Private Function OpenUnits() As units
        Sql("INSERT INTO Units VALUES ('Available', 'Patrol', '1-ADAM-12', 'Reed')")
        StartMain().UnitsToolStripMenuItem.PerformClick()
        Return My.Forms.units
    End Function

    Private Function OpenBolos() As bolos
        Sql("INSERT INTO BOLOs VALUES ('1:00', 'Sgt. Miller', 'Blue van')")
        StartMain().BOLOsToolStripMenuItem.PerformClick()
        Return My.Forms.bolos
    End Function

    <Fact>
    Public Sub UnitsLoadFromTheTable()
        ' A NULL Alias must appear as an empty last column, and loading must raise no message box.
        Sql("INSERT INTO Units VALUES ('Busy', 'Traffic', '2-LINCOLN-5', NULL)")
        Dim list As ListView = Nothing
        Assert.Empty(Answering("OK", Sub() list = OpenUnits().ListView1))
        Assert.Equal({"Busy|Traffic|2-LINCOLN-5|", "Available|Patrol|1-ADAM-12|Reed"}, Rows(list))
    End Sub

    <Fact>
    Public Sub AddUnitWritesTheTableAndTheList()
        Dim list = OpenUnits().ListView1
        My.Forms.units.AddToolStripMenuItem.PerformClick()
        Dim form = My.Forms.addunit
        form.TextBox1.Text = "Busy"
        form.TextBox2.Text = "Traffic"
        form.TextBox3.Text = "2-LINCOLN-5"
        form.TextBox4.Text = "Malloy"
        form.Button1.PerformClick()
        Dim expected = {"Available|Patrol|1-ADAM-12|Reed", "Busy|Traffic|2-LINCOLN-5|Malloy"}
        Assert.Equal(expected, Sql("SELECT * FROM Units"))
        Assert.Equal(expected, Rows(list))
    End Sub

    <Fact>
    Public Sub FullEditReplacesTheSelectedUnit()
        Dim form = OpenUnits()
        Sql("INSERT INTO Units VALUES ('Busy', 'Traffic', '2-LINCOLN-5', 'Malloy')")
        ' The second unit goes into the table and also, by hand, into the list, because the list
        ' was filled before this row existed.
        form.ListView1.Items.Add(New ListViewItem({"Busy", "Traffic", "2-LINCOLN-5", "Malloy"}))
        form.ListView1.Items(0).Selected = True
        form.FullEditToolStripMenuItem.PerformClick()
        Dim edit = My.Forms.uedit
        Assert.Equal({"Available", "Patrol", "1-ADAM-12", "Reed"}, {edit.TextBox1.Text, edit.TextBox2.Text, edit.TextBox3.Text, edit.TextBox4.Text})
        edit.TextBox1.Text = "Out Of Service"
        ' The edit is applied twice to the same selection, and each time the edited unit is
        ' expected after Malloy's row.
        edit.Button1.PerformClick()
        Assert.Equal({"Busy|Traffic|2-LINCOLN-5|Malloy", "Out Of Service|Patrol|1-ADAM-12|Reed"}, Rows(form.ListView1))
        edit.TextBox1.Text = "Available"
        edit.Button1.PerformClick()
        Assert.Equal({"Busy|Traffic|2-LINCOLN-5|Malloy", "Available|Patrol|1-ADAM-12|Reed"}, Rows(form.ListView1))
    End Sub

    <Fact>
    Public Sub BolosLoadAndReloadEveryMinute()
        Dim form = OpenBolos()
        Assert.Equal({"1:00|Sgt. Miller|Blue van"}, Rows(form.ListView1))
        Sql("INSERT INTO BOLOs VALUES ('1:30', 'Dispatch', 'Red truck')")
        Assert.True(form.Timer1.Enabled)
        Tick(form.Timer1)
        Assert.Equal({"1:00|Sgt. Miller|Blue van", "1:30|Dispatch|Red truck"}, Rows(form.ListView1))
    End Sub

    <Fact>
    Public Sub AddBoloWritesTheTableAndTheListWithTheGmtTime()
        Dim list = OpenBolos().ListView1
        My.Forms.bolos.AddToolStripMenuItem.PerformClick()
        Dim form = My.Forms.addbolo
        form.TextBox1.Text = "Dispatch"
        form.TextBox2.Text = "Red truck"
        form.Button1.PerformClick()
        ' The stamp is not known beforehand, so the stored row is fetched and must equal the list
        ' row exactly. Its first column is then parsed and must fall within one minute of the
        ' current UTC time.
        Dim added = Sql("SELECT * FROM BOLOs WHERE IssuedBy = 'Dispatch'").Single()
        Assert.Equal({"1:00|Sgt. Miller|Blue van", added}, Rows(list))
        Assert.EndsWith("|Dispatch|Red truck", added)
        Dim stamped = Date.Parse(added.Split("|"c)(0))
        Assert.InRange(stamped, Date.UtcNow.AddMinutes(-1), Date.UtcNow.AddMinutes(1))
    End Sub

    <Fact>
    Public Sub DoubleClickDeletesTheBoloAndLeavesNoConnectionOpen()
        Dim form = OpenBolos()
        form.ListView1.Items(0).Selected = True
        ' ListView has no public way to raise a double-click, so the protected OnMouseDoubleClick
        ' is invoked through reflection.
        Dim doubleClick = Sub() GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ListView1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        ' The confirmation box must be captioned BOLO Information and is answered Yes. The pool
        ' count must show no connection left open afterwards.
        Assert.Equal(0, ConnectionsLeftOpen(Sub() Assert.Equal({"BOLO Information"}, Answering("Yes", doubleClick))))
        Assert.Empty(form.ListView1.Items)
        Assert.Empty(Sql("SELECT * FROM BOLOs"))
    End Sub

    <Theory>
    <InlineData("Free Account", 1)>
    <InlineData("Premium Account", 0)>
    Public Sub RemoveSelectedBoloLeavesTheTableOnAFreeAccount(account As String, left As Integer)
        ' On a free account the BOLO leaves the list but stays in the table, so one row is left.
        ' On a premium account it leaves both.
        My.Forms.settings.Label5.Text = account
        Dim form = OpenBolos()
        form.ListView1.Items(0).Selected = True
        form.RemoveSelectedToolStripMenuItem.PerformClick()
        Assert.Empty(form.ListView1.Items)
        Assert.Equal(left, Sql("SELECT * FROM BOLOs").Count)
    End Sub
End Class
