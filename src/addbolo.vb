Imports MySql.Data.MySqlClient

''' <summary>
''' Issues a BOLO: adds it to the BOLOs table of the user's database, stamped with the GMT time of
''' the click, and to the BOLOs list.
''' </summary>
Public Class addbolo
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim time As String = My.Computer.Clock.GmtTime
            Using MyConn As New MySqlConnection
            Dim MyCommand As New MySqlCommand
            MyConn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
            MyConn.Open()
            MyCommand.CommandText = "INSERT INTO BOLOs (TimeDate, IssuedBy, Details) VALUES (@TimeDate, @IssuedBy, @Details)"
            MyCommand.Parameters.AddWithValue("@TimeDate", time)
            MyCommand.Parameters.AddWithValue("@IssuedBy", TextBox1.Text)
            MyCommand.Parameters.AddWithValue("@Details", TextBox2.Text)
            MyCommand.Connection = MyConn
            MyCommand.ExecuteNonQuery()
            MyConn.Close()
            End Using

            Dim lstAll As New ListViewItem(time)
            lstAll.SubItems.Add(TextBox1.Text)
            lstAll.SubItems.Add(TextBox2.Text)
            bolos.ListView1.Items.Add(lstAll)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
