Imports MySql.Data.MySqlClient

''' <summary>
''' Adds a unit to the Units table of the user's database and to the units list.
''' </summary>
Public Class addunit
    ''' <summary>
    ''' The connection string is rebuilt from the settings form's boxes as they stand now: TextBox8
    ''' is the host, TextBox7 the user, TextBox6 the password and TextBox5 the database.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Using mysqlconn As New MySqlConnection
            mysqlconn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";" _
            & "password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
            mysqlconn.Open()

            Dim command As New MySqlCommand
            ' Parameters carry the four boxes in the table's column order, Status to Alias, so
            ' quotes or semicolons typed into a box stay part of its value.
            command.CommandText = "INSERT INTO Units (Status, UnitType, UnitNumber, Alias) VALUES (@Status, @UnitType, @UnitNumber, @Alias)"
            command.Parameters.AddWithValue("@Status", TextBox1.Text)
            command.Parameters.AddWithValue("@UnitType", TextBox2.Text)
            command.Parameters.AddWithValue("@UnitNumber", TextBox3.Text)
            command.Parameters.AddWithValue("@Alias", TextBox4.Text)
            command.Connection = mysqlconn
            command.ExecuteNonQuery()
            mysqlconn.Close()
            End Using

            ' The units list gets its row only after ExecuteNonQuery has returned, so a failed
            ' insert goes straight to the message box and leaves the list unchanged.
            Dim myItem As New ListViewItem(TextBox1.Text)
            myItem.SubItems.Add(TextBox2.Text)
            myItem.SubItems.Add(TextBox3.Text)
            myItem.SubItems.Add(TextBox4.Text)
            units.ListView1.Items.Add(myItem)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
