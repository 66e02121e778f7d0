' Shows every row of the BOLOs table in ListView1 and lets the user delete entries. The form's
' load handler and Timer1 each run the same query, then clear and refill the list, so changes made
' elsewhere appear on the next tick. Selecting a row copies its third column into TextBox1. The
' menu remove and the double-click confirm both delete the row matching the time, the issuer and
' that text, then drop the selected list item. Each query opens its own connection built from the
' settings form's text boxes, so those must be filled before any handler runs.
Imports MySql.Data.MySqlClient

Public Class bolos
    Private Sub Bolos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using MyConn As New MySqlConnection
            Dim MySQLSelect As String
            Dim MyCommand As New MySqlCommand
            Dim MyReader As MySqlDataReader
            ' The settings form's TextBox8, TextBox7, TextBox6 and TextBox5 supply server, userid,
            ' password and database, in that order.
            MyConn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
            MySQLSelect = "SELECT * FROM BOLOs"
            MyConn.Open()
            MyCommand.CommandText = MySQLSelect
            MyCommand.Connection = MyConn
            MyReader = MyCommand.ExecuteReader()

            ' The list is cleared only after the reader has opened, so a failed connection leaves
            ' the old list in place. Columns 0, 1 and 2 become time, issuer and details, which
            ' depends on the table's column order because the query selects *.
            ListView1.Items.Clear()
            While MyReader.Read
                Dim lstAll As New ListViewItem(MyReader(0).ToString)
                lstAll.SubItems.Add(MyReader(1).ToString)
                lstAll.SubItems.Add(MyReader(2).ToString)
                ListView1.Items.Add(lstAll)
            End While
            MyReader.Close()
            MyConn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        addbolo.Show()
    End Sub

    ''' <summary>
    ''' Repeats the load query on every tick. Errors are swallowed here, so a lost connection shows
    ''' no dialog and leaves the last list on screen.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Using MyConn As New MySqlConnection
            Dim MySQLSelect As String
            Dim MyCommand As New MySqlCommand
            Dim MyReader As MySqlDataReader
            MyConn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
            MySQLSelect = "SELECT * FROM BOLOs"
            MyConn.Open()
            MyCommand.CommandText = MySQLSelect
            MyCommand.Connection = MyConn
            MyReader = MyCommand.ExecuteReader()

            ListView1.Items.Clear()
            While MyReader.Read
                Dim lstAll As New ListViewItem(MyReader(0).ToString)
                lstAll.SubItems.Add(MyReader(1).ToString)
                lstAll.SubItems.Add(MyReader(2).ToString)
                ListView1.Items.Add(lstAll)
            End While
            MyReader.Close()
            MyConn.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RemoveSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveSelectedToolStripMenuItem.Click
        Try
            ' On a free account the item leaves only the list and the table is not touched, so the
            ' next timer tick brings the row back.
            If settings.Label5.Text = "Free Account" Then

                ' With nothing selected, Item(0) throws and the empty Catch ends the handler with
                ' nothing changed.
                ListView1.Items.RemoveAt(ListView1.SelectedIndices.Item(0))
                TextBox1.Text = ""
            Else
                Using MyConn As New MySqlConnection
                Dim MySQLDelete As String
                Dim MyCommand As New MySqlCommand
                Dim MyReader As MySqlDataReader
                MyConn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                ' Matches the selected row's time, issuer and details, and deletes that one row.
                MySQLDelete = "DELETE FROM BOLOs WHERE TimeDate = @time AND IssuedBy = @issuedby AND Details = @details LIMIT 1"
                MyConn.Open()

                MyCommand.CommandText = MySQLDelete
                ' TextBox1 was filled from this row's third column by the selection handler. If
                ' its text differs from the stored details, no row matches and the table stays as
                ' it was, while the list item is still removed.
                MyCommand.Parameters.AddWithValue("@details", TextBox1.Text)
                MyCommand.Parameters.AddWithValue("@time", ListView1.SelectedItems(0).SubItems(0).Text)
                MyCommand.Parameters.AddWithValue("@issuedby", ListView1.SelectedItems(0).SubItems(1).Text)
                MyCommand.Connection = MyConn
                MyReader = MyCommand.ExecuteReader()
                End Using

                ' Removes the entry locally, so the list reflects the delete before the next tick
                ' reloads it.
                ListView1.Items.RemoveAt(ListView1.SelectedIndices.Item(0))


                TextBox1.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            ' This event also fires when the selection is cleared. SelectedItems(0) then throws,
            ' and the empty Catch leaves TextBox1 holding the previous text.
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(2).Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' These three values are read before the dialog, so the prompt shows the clicked row.
        Dim time As String = ListView1.SelectedItems(0).SubItems(0).Text
        Dim issuedby As String = ListView1.SelectedItems(0).SubItems(1).Text
        Dim details As String = ListView1.SelectedItems(0).SubItems(2).Text
        Try
            If MessageBox.Show("Time & Date BOLO Was issued: " & time & vbNewLine & vbNewLine & "BOLO Issued By: " & issuedby & vbNewLine & vbNewLine & "Details Of BOLO: " & details & vbNewLine & vbNewLine & "To delete this BOLO, Click YES, Otherwise, Click NO.", "BOLO Information", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                Using MyConn As New MySqlConnection
                Dim MySQLDelete As String
                Dim MyCommand As New MySqlCommand
                Dim MyReader As MySqlDataReader
                MyConn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                MySQLDelete = "DELETE FROM BOLOs WHERE TimeDate = @time AND IssuedBy = @issuedby AND Details = @details LIMIT 1"
                MyConn.Open()

                MyCommand.CommandText = MySQLDelete
                ' As in the menu remove, the details value comes from TextBox1, which the
                ' selection handler set from this row, and not from the local details variable.
                MyCommand.Parameters.AddWithValue("@details", TextBox1.Text)
                MyCommand.Parameters.AddWithValue("@time", time)
                MyCommand.Parameters.AddWithValue("@issuedby", issuedby)
                MyCommand.Connection = MyConn
                MyReader = MyCommand.ExecuteReader()
                End Using

                ListView1.Items.RemoveAt(ListView1.SelectedIndices.Item(0))


                TextBox1.Text = ""
            Else

            End If
        Catch ex As Exception
            ' Unlike the menu remove, a failure here is reported to the user.
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
