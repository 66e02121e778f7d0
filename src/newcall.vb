''' <summary>
''' Logs one call. Timer1 puts GMT time in Label5 every second, and Button1 saves the fields to the
''' selected databases, then adds a row to DispatchForm's list.
''' </summary>
Public Class newcall

    ''' <summary>
    ''' Button1_Click declares its own local conn in each Using block, so those saves neither read
    ''' nor set this public field.
    ''' </summary>
    Public conn As MySql.Data.MySqlClient.MySqlConnection

    ''' <summary>
    ''' Closes the form without running any insert or adding a list row.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves to up to two databases chosen by checkboxes on the settings form. With CheckBox3 and
    ''' CheckBox1 both checked, it writes to Calls and then publiccalls. With only CheckBox3
    ''' checked, it writes to Calls alone, and with CheckBox3 unchecked, to publiccalls alone. No
    ''' transaction joins the inserts, so a Calls row stays if the publiccalls insert throws.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If settings.CheckBox3.Checked = True Then
                If settings.CheckBox1.Checked = True Then
                    ' Using disposes the connection even when Open or the insert throws.
                    Using conn As New MySql.Data.MySqlClient.MySqlConnection
                    Dim myInsertQuery2 As String
                    Dim myCommand2 As New MySql.Data.MySqlClient.MySqlCommand
                    Dim myReader2 As MySql.Data.MySqlClient.MySqlDataReader
                    ' Server, user, password and database are read from the settings form at click
                    ' time, so edits there apply to the next save without reopening this form.
                    conn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                    conn.Open()
                    ' Values bind as control text, so every column receives a string.
                    myInsertQuery2 = "INSERT INTO Calls (CaseNumber, CallType, TimeDate, UnitsInvolved, Details)VALUES (@CaseNumber, @CallType, @TimeDate, @UnitsInvolved, @Details)"
                    myCommand2.CommandText = myInsertQuery2
                    myCommand2.Parameters.AddWithValue("@CaseNumber", TextBox4.Text)
                    myCommand2.Parameters.AddWithValue("@CallType", TextBox1.Text)
                    ' TimeDate is the label's text, the GMT time that load and each tick put there.
                    myCommand2.Parameters.AddWithValue("@TimeDate", Label5.Text)
                    myCommand2.Parameters.AddWithValue("@UnitsInvolved", TextBox2.Text)
                    myCommand2.Parameters.AddWithValue("@Details", TextBox3.Text)
                    myCommand2.Connection = conn
                    ' ExecuteReader runs the INSERT; the reader yields no rows and is closed at
                    ' once.
                    myReader2 = myCommand2.ExecuteReader
                    myReader2.Close()
                    conn.Close()
                    End Using

                    Using conn2 As New MySql.Data.MySqlClient.MySqlConnection
                    Dim myInsertQuery As String
                    Dim myCommand As New MySql.Data.MySqlClient.MySqlCommand
                    Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
                    ' The host comes from My.Settings.pdh, while the user and database are fixed
                    ' as vcad whatever the settings form holds.
                    conn2.ConnectionString = "server=" & My.Settings.pdh & ";userid=vcad;password=YOUR_DB_PASSWORD;database=vcad"
                    conn2.Open()
                    myInsertQuery = "INSERT INTO publiccalls (User, CallType, TimeDate, UnitsInvolved, Details)VALUES (@User, @CallType, @TimeDate, @UnitsInvolved, @Details)"
                    myCommand.CommandText = myInsertQuery
                    ' The public row has no case number. It carries DispatchForm.Label1's text as User.
                    myCommand.Parameters.AddWithValue("@User", DispatchForm.Label1.Text)
                    myCommand.Parameters.AddWithValue("@CallType", TextBox1.Text)
                    myCommand.Parameters.AddWithValue("@TimeDate", Label5.Text)
                    myCommand.Parameters.AddWithValue("@UnitsInvolved", TextBox2.Text)
                    myCommand.Parameters.AddWithValue("@Details", TextBox3.Text)
                    myCommand.Connection = conn2
                    myReader = myCommand.ExecuteReader
                    myReader.Close()
                    conn2.Close()
                    End Using
                Else
                    ' With CheckBox1 unchecked, this is the same Calls insert as above, with no
                    ' publiccalls row.
                    Using conn As New MySql.Data.MySqlClient.MySqlConnection
                    Dim myInsertQuery2 As String
                    Dim myCommand2 As New MySql.Data.MySqlClient.MySqlCommand
                    Dim myReader2 As MySql.Data.MySqlClient.MySqlDataReader
                    conn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                    conn.Open()
                    myInsertQuery2 = "INSERT INTO Calls (CaseNumber, CallType, TimeDate, UnitsInvolved, Details)VALUES (@CaseNumber, @CallType, @TimeDate, @UnitsInvolved, @Details)"
                    myCommand2.CommandText = myInsertQuery2
                    myCommand2.Parameters.AddWithValue("@CaseNumber", TextBox4.Text)
                    myCommand2.Parameters.AddWithValue("@CallType", TextBox1.Text)
                    myCommand2.Parameters.AddWithValue("@TimeDate", Label5.Text)
                    myCommand2.Parameters.AddWithValue("@UnitsInvolved", TextBox2.Text)
                    myCommand2.Parameters.AddWithValue("@Details", TextBox3.Text)
                    myCommand2.Connection = conn
                    myReader2 = myCommand2.ExecuteReader
                    myReader2.Close()
                    conn.Close()
                    End Using
                End If
            Else
                ' With CheckBox3 unchecked, only the publiccalls insert runs, so the case number
                ' in TextBox4 reaches the list but no database.
                Using conn2 As New MySql.Data.MySqlClient.MySqlConnection
                Dim myInsertQuery As String
                Dim myCommand As New MySql.Data.MySqlClient.MySqlCommand
                Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
                conn2.ConnectionString = "server=" & My.Settings.pdh & ";userid=vcad;password=YOUR_DB_PASSWORD;database=vcad"
                conn2.Open()
                myInsertQuery = "INSERT INTO publiccalls (User, CallType, TimeDate, UnitsInvolved, Details)VALUES (@User, @CallType, @TimeDate, @UnitsInvolved, @Details)"
                myCommand.CommandText = myInsertQuery
                myCommand.Parameters.AddWithValue("@User", DispatchForm.Label1.Text)
                myCommand.Parameters.AddWithValue("@CallType", TextBox1.Text)
                myCommand.Parameters.AddWithValue("@TimeDate", Label5.Text)
                myCommand.Parameters.AddWithValue("@UnitsInvolved", TextBox2.Text)
                myCommand.Parameters.AddWithValue("@Details", TextBox3.Text)
                myCommand.Connection = conn2
                myReader = myCommand.ExecuteReader
                myReader.Close()
                conn2.Close()
                End Using
            End If

            ' This is reached only if every chosen insert succeeded, since any exception jumps to
            ' the Catch. Subitems follow the order case number, call type, time, units, details.
            Dim np As ListViewItem
            np = New ListViewItem(TextBox4.Text)
            np.SubItems.Add(TextBox1.Text)
            ' The list shows local time while the database gets the GMT label text, so at UTC+2 a
            ' call stored as 10:00 shows 12:00 here.
            np.SubItems.Add(My.Computer.Clock.LocalTime())
            np.SubItems.Add(TextBox2.Text)
            np.SubItems.Add(TextBox3.Text)
            ' DispatchForm is the VB default form instance, so the row goes to that instance's
            ' list.
            DispatchForm.ListView1.Items.Add(np)
        Catch ex As Exception
            ' The form stays open with its fields, so a retry repeats every chosen insert,
            ' including any that already succeeded.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The stored TimeDate is the label's text as of the last tick, not the exact moment of the
    ''' click.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label5.Text = My.Computer.Clock.GmtTime
    End Sub

    ''' <summary>
    ''' Filling the label on load gives a save made before the first tick a time. The Date turns
    ''' into text in the current culture's format.
    ''' </summary>
    Private Sub Newcall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label5.Text = My.Computer.Clock.GmtTime
    End Sub
End Class
