Imports System.Net
Imports System.IO
Imports MySql.Data.MySqlClient

Public Class DispatchForm
    Public conn As MySqlConnection

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        settings.Show()
    End Sub

    Private Sub Cad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Text + " v." + Application.ProductVersion

        'news feed
        Try
        ' Any failure while fetching the news text is swallowed, so Label5 keeps the text it had
        ' before.
        Dim newsRequest = WebRequest.Create("http://dispatch.example/VCAD/news.txt")
        Dim newsResponse = newsRequest.GetResponse()

        Dim newsReader = New StreamReader(newsResponse.GetResponseStream())
        Dim news = newsReader.ReadToEnd()
        newsReader.Close()


        Label5.Text = news
        Catch ex As Exception

        End Try


        ' CheckBox2 has to be filled from the saved setting first, because both the Timer1 switch
        ' and the TabPage2 visibility below read the checkbox and not the setting.
        settings.CheckBox2.Checked = My.Settings.upc
        'Check for auto public update
        If settings.CheckBox2.Checked = True Then
            Timer1.Enabled = True
        Else
            Timer1.Enabled = False
        End If
        ' The remaining saved values are copied into the settings window; the personal-call
        ' queries later take their host from TextBox8 and their database from TextBox5.
        settings.CheckBox1.Checked = My.Settings.pcp
        settings.CheckBox3.Checked = My.Settings.ucdb
        settings.CheckBox4.Checked = My.Settings.uds
        settings.TextBox8.Text = My.Settings.dh
        settings.TextBox5.Text = My.Settings.dn


        'check if premium user
        If settings.Label5.Text = "Premium Account" Then
            If settings.CheckBox3.Checked = True Then
                settings.GroupBox4.Enabled = True
            Else
                settings.GroupBox4.Enabled = False
            End If
        End If

        'check if user wants to view real time public calls
        If settings.CheckBox2.Checked = True Then
            TabPage2.Visible = True
        Else
            TabPage2.Visible = False
        End If

        'connection to public database
        'public call logs
        Try
            ' The Using block disposes the connection even when Open or the query throws, and the
            ' Catch below turns that failure into a message box.
            Using conn As New MySqlConnection
            ' The host comes from the pdh setting, while the user and database names are fixed in
            ' the string.
            conn.ConnectionString = "server=" & My.Settings.pdh & ";userid=vcad;password=YOUR_DB_PASSWORD;database=vcad"
            Dim reader As MySqlDataReader
            conn.Open()

            Dim query As String

            query = "SELECT * FROM publiccalls"

            Dim cmd As MySqlCommand

            cmd = New MySqlCommand

            cmd.CommandText = query
            cmd.Connection = conn

            reader = cmd.ExecuteReader
            ' The list is cleared only after ExecuteReader has succeeded, so a failed connection
            ' or query leaves the previous rows on screen.
            ListView2.Items.Clear()

            Dim item As ListViewItem
            Do While reader.Read
                ' Columns 0 to 4 go into the item in their original order; the ListView2
                ' double-click handler reads them as name, call type, time and date, units and
                ' details.
                item = New ListViewItem(reader.Item(0).ToString)
                item.SubItems.Add(reader(1).ToString)
                item.SubItems.Add(reader(2).ToString)
                item.SubItems.Add(reader(3).ToString)
                item.SubItems.Add(reader(4).ToString)
                ListView2.Items.Add(item)
            Loop

            reader.Close()
            conn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Public Calls could not be updated, Take a screenshot of the error below and post it on the VCAD Discord." & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

        'personal call logs
        Try
            'check if user is premium
            If settings.Label5.Text = "Free Account" Then

            Else
                ' This branch runs for any account label other than "Free Account". The connection
                ' string is built from settings TextBox8, TextBox7, TextBox6 and TextBox5 as host,
                ' user, password and database.
                Using conn As New MySqlConnection
                conn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                Dim reader As MySqlDataReader
                conn.Open()

                Dim query As String

                query = "SELECT * FROM Calls"

                Dim cmd As MySqlCommand

                cmd = New MySqlCommand

                cmd.CommandText = query
                cmd.Connection = conn

                reader = cmd.ExecuteReader
                ListView1.Items.Clear()

                Dim item As ListViewItem
                Do While reader.Read
                    ' The columns are reordered for display as 1, 0, 3, 4, 2. For example, a row
                    ' (A, B, C, D, E) appears as B, A, D, E, C, and the double-click handler reads
                    ' these as case number, call type, time and date, units and details.
                    item = New ListViewItem(reader.Item(1).ToString)
                    item.SubItems.Add(reader(0).ToString)
                    item.SubItems.Add(reader(3).ToString)
                    item.SubItems.Add(reader(4).ToString)
                    item.SubItems.Add(reader(2).ToString)
                    ListView1.Items.Add(item)
                Loop

                reader.Close()
                conn.Close()
                End Using
            End If
        Catch ex As Exception
            ' A failed personal load is reported only when CheckBox3 is checked; otherwise it
            ' passes silently.
            If settings.CheckBox3.Checked = True Then
                MsgBox("Personal Calls could not be loaded." & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Error")
            End If
        End Try

    End Sub

    Private Sub UnitsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnitsToolStripMenuItem.Click
        units.Show()
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        newcall.Show()
    End Sub

    Private Sub ListView2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView2.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Timer1 is enabled on load only when CheckBox2 is checked. Each tick re-runs the public query
    ''' and then refreshes or appends personal calls.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        'public calls
        Try
            ' The query and row layout are the same as on load, but errors are ignored here, so a
            ' failed refresh leaves the old rows without telling the user.
            Using conn As New MySqlConnection
            conn.ConnectionString = "server=" & My.Settings.pdh & ";userid=vcad;password=YOUR_DB_PASSWORD;database=vcad"
            Dim reader As MySqlDataReader
            conn.Open()

            Dim query As String

            query = "SELECT * FROM publiccalls"

            Dim cmd As MySqlCommand

            cmd = New MySqlCommand

            cmd.CommandText = query
            cmd.Connection = conn

            reader = cmd.ExecuteReader
            ListView2.Items.Clear()

            Dim item As ListViewItem
            Do While reader.Read
                item = New ListViewItem(reader.Item(0).ToString)
                item.SubItems.Add(reader(1).ToString)
                item.SubItems.Add(reader(2).ToString)
                item.SubItems.Add(reader(3).ToString)
                item.SubItems.Add(reader(4).ToString)
                ListView2.Items.Add(item)
            Loop

            reader.Close()
            conn.Close()
            End Using
        Catch ex As Exception

        End Try

        'personal calls
        Try
            ' For a free account, no database is used. One row is built from the newcall window's
            ' fields and appended without clearing, so a new row is added on every tick.
            If settings.Label5.Text = "Free Account" Then
                Dim lvi As New ListViewItem(newcall.Label5.Text(1).ToString)
                lvi.SubItems.Add(newcall.TextBox4.Text(0))
                lvi.SubItems.Add(newcall.TextBox1.Text(3))
                lvi.SubItems.Add(newcall.TextBox2.Text(4))
                lvi.SubItems.Add(newcall.TextBox3.Text(2))
                ListView1.Items.Add(lvi)
            Else
                ' A non-free account reloads from its own database only when CheckBox3 is checked;
                ' otherwise it falls through to the same append-from-newcall path as a free
                ' account.
                If settings.CheckBox3.Checked = True Then
                    Using conn As New MySqlConnection
                    conn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                    Dim reader As MySqlDataReader
                    conn.Open()

                    Dim query As String

                    query = "SELECT * FROM Calls"

                    Dim cmd As MySqlCommand

                    cmd = New MySqlCommand

                    cmd.CommandText = query
                    cmd.Connection = conn

                    reader = cmd.ExecuteReader
                    ' As on load, the list is cleared only after the reader opens successfully,
                    ' which replaces the rows instead of appending to them.
                    ListView1.Items.Clear()

                    Dim item As ListViewItem
                    Do While reader.Read
                        item = New ListViewItem(reader.Item(1).ToString)
                        item.SubItems.Add(reader(0).ToString)
                        item.SubItems.Add(reader(3).ToString)
                        item.SubItems.Add(reader(4).ToString)
                        item.SubItems.Add(reader(2).ToString)

                        ListView1.Items.Add(item)
                    Loop

                    reader.Close()
                    conn.Close()
                    End Using
                Else
                    ' Same as the free-account branch: one row per tick is appended from the
                    ' newcall fields.
                    Dim lvi As New ListViewItem(newcall.Label5.Text(1).ToString)
                    lvi.SubItems.Add(newcall.TextBox4.Text(0))
                    lvi.SubItems.Add(newcall.TextBox1.Text(3))
                    lvi.SubItems.Add(newcall.TextBox2.Text(4))
                    lvi.SubItems.Add(newcall.TextBox3.Text(2))
                    ListView1.Items.Add(lvi)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub AddCallToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddCallToolStripMenuItem.Click
        newcall.Show()

    End Sub

    Private Sub EditSelectedCallToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditSelectedCallToolStripMenuItem.Click
        ecall.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        upd.Show()
    End Sub

    Private Sub MapsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MapsToolStripMenuItem.Click
        MapForm.Show()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ' WaitToComplete blocks the UI thread until the sound has finished playing.
        My.Computer.Audio.Play(My.Resources.RescuePage, AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' This reloads the same saved values as the load handler, except the Timer1 and CheckBox2
        ' setting. The Stop call below makes it run once per start.
        settings.CheckBox1.Checked = My.Settings.pcp
        settings.CheckBox3.Checked = My.Settings.ucdb
        settings.CheckBox4.Checked = My.Settings.uds
        settings.TextBox8.Text = My.Settings.dh
        settings.TextBox5.Text = My.Settings.dn

        ' After stopping, the timer does not fire again until something enables it.
        Timer2.Stop()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SearchToolStripMenuItem.Click
        search.Show()
    End Sub

    Private Sub AddNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewToolStripMenuItem.Click
        addnew.Show()
    End Sub

    Private Sub BOLOsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BOLOsToolStripMenuItem.Click
        bolos.Show()
    End Sub


    Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick

        Try
            ' SelectedItems(0) throws when nothing is selected; the empty Catch turns that into a
            ' silent no-op. A row with fewer than five sub-items fails the same way.
            Dim caseNumber = ListView1.SelectedItems(0).SubItems.Item(0).Text
            Dim callType = ListView1.SelectedItems(0).SubItems.Item(1).Text
            Dim timeDate = ListView1.SelectedItems(0).SubItems.Item(2).Text
            Dim unitsInvolved = ListView1.SelectedItems(0).SubItems.Item(3).Text
            Dim details = ListView1.SelectedItems(0).SubItems.Item(4).Text

            MessageBox.Show("Time & Date Call Was Made: " & timeDate & vbNewLine & vbNewLine & "Case Number: " & caseNumber & vbNewLine & vbNewLine & "Call Type: " & callType & vbNewLine & vbNewLine & "Units Involved: " & unitsInvolved & vbNewLine & vbNewLine & "Details: " & details, "Call Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListView2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView2.MouseDoubleClick
        Try
            ' The labels follow the public-call column order filled in on load: name, call type,
            ' time and date, units, details.
            Dim user = ListView2.SelectedItems(0).SubItems.Item(0).Text
            Dim callType = ListView2.SelectedItems(0).SubItems.Item(1).Text
            Dim timeDate = ListView2.SelectedItems(0).SubItems.Item(2).Text
            Dim unitsInvolved = ListView2.SelectedItems(0).SubItems.Item(3).Text
            Dim details = ListView2.SelectedItems(0).SubItems.Item(4).Text

            MessageBox.Show("Time & Date Call Was Made: " & timeDate & vbNewLine & vbNewLine & "Name: " & user & vbNewLine & vbNewLine & "Call Type: " & callType & vbNewLine & vbNewLine & "Units Involved: " & unitsInvolved & vbNewLine & vbNewLine & "Details: " & details, "Call Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        ecall.Show()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        Process.Start("https://www.dispatch.example")
    End Sub

    Private Sub Label5_MouseHover(sender As Object, e As EventArgs) Handles Label5.MouseHover
        ' Pausing Timer3 stops the news marquee while the pointer is over it, so the text can be
        ' read or clicked. MouseLeave resumes it.
        Timer3.Enabled = False
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave
        Timer3.Enabled = True
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Each tick moves the label 5 pixels left. Once its left edge passes minus the form width,
        ' it restarts at the right edge. On an 800-pixel form, going from 800 to -800 takes 320
        ' ticks.
        Label5.Left -= 5
        If Label5.Left <= -Me.Width Then
            Label5.Left = Me.Width
        End If
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Try
            ' This repeats the news fetch from the load handler. On failure the marquee keeps
            ' showing the last news it received.
            Dim newsRequest = WebRequest.Create("http://dispatch.example/VCAD/news.txt")
            Dim newsResponse = newsRequest.GetResponse()

            Dim newsReader = New StreamReader(newsResponse.GetResponseStream())
            Dim news = newsReader.ReadToEnd()
            newsReader.Close()


            Label5.Text = news
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SupportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupportToolStripMenuItem.Click
        MsgBox("To get support open the live chat on the VCAD website, If no one is available simply leave a message. You can also join the Discord server for support, Invite can be found on the VCAD website.", MsgBoxStyle.Information, "Support")
        ' MsgBox is modal, so the site opens only after the user dismisses the message.
        Process.Start("https://dispatch.example")
    End Sub
End Class
