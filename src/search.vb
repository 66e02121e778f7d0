Imports MySql.Data.MySqlClient

''' <summary>
''' Lists the calls of the user's Calls table whose case number contains the text in TextBox1.
''' </summary>
Public Class search
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Using conn As New MySqlConnection
            conn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
            Dim reader As MySqlDataReader
            conn.Open()

            Dim cmd As New MySqlCommand
            ' LOCATE gives the 1-based position of the search text inside CaseNumber, or 0 when it
            ' is absent. For example, '26-0' sits at position 3 of 2026-0001, so that call is
            ' kept, but it does not occur in 2025-0100.
            cmd.CommandText = "SELECT * FROM Calls WHERE LOCATE(@CaseNumber, CaseNumber) > 0"
            cmd.Parameters.AddWithValue("@CaseNumber", TextBox1.Text)
            cmd.Connection = conn

            reader = cmd.ExecuteReader
            ' The old results are cleared only after the query has run, so a failed search leaves
            ' the previous list in place.
            ListView1.Items.Clear()

            Dim item As ListViewItem
            Do While reader.Read
                ' Columns are read by position. The table holds CallType, CaseNumber, Details,
                ' TimeDate and UnitsInvolved, and they are rearranged into the list layout of case
                ' number, type, time, units and details.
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
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
