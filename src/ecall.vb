Imports MySql.Data.MySqlClient

''' <summary>
''' Replaces the selected call of DispatchForm's list with the edited values, and its row in the
''' user's Calls table when the calls live there.
''' </summary>
Public Class ecall
    Private Sub Ecall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The five list columns are copied in order: case number, call type, time, units and
            ' details. With no row selected, SelectedItems(0) throws and the empty catch lets the
            ' form open with its boxes untouched.
            TextBox1.Text = DispatchForm.ListView1.SelectedItems(0).SubItems(0).Text
            TextBox2.Text = DispatchForm.ListView1.SelectedItems(0).SubItems(1).Text
            TextBox3.Text = DispatchForm.ListView1.SelectedItems(0).SubItems(2).Text
            TextBox4.Text = DispatchForm.ListView1.SelectedItems(0).SubItems(3).Text
            TextBox5.Text = DispatchForm.ListView1.SelectedItems(0).SubItems(4).Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' With no row selected this throws before anything is written.
            Dim oldItem As ListViewItem = DispatchForm.ListView1.SelectedItems(0)
            ' CheckBox3 is the own-database choice that the settings form saves as ucdb. When it
            ' is off, only the on-screen list is edited.
            If settings.CheckBox3.Checked = True Then
                Using conn As New MySqlConnection
                Dim myCommand As New MySqlCommand
                conn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
                conn.Open()
                ' The row is found by the case number it had before the edit, taken from the
                ' selected item, so the case number itself can be changed. Editing 2026-0001 into
                ' 2026-0009 runs WHERE CaseNumber = '2026-0001', and every row with that number
                ' gets the new values.
                myCommand.CommandText = "UPDATE Calls SET CaseNumber = @CaseNumber, CallType = @CallType, TimeDate = @TimeDate, UnitsInvolved = @UnitsInvolved, Details = @Details WHERE CaseNumber = @OldCaseNumber"
                myCommand.Parameters.AddWithValue("@CaseNumber", TextBox1.Text)
                myCommand.Parameters.AddWithValue("@CallType", TextBox2.Text)
                myCommand.Parameters.AddWithValue("@TimeDate", TextBox3.Text)
                myCommand.Parameters.AddWithValue("@UnitsInvolved", TextBox4.Text)
                myCommand.Parameters.AddWithValue("@Details", TextBox5.Text)
                myCommand.Parameters.AddWithValue("@OldCaseNumber", oldItem.Text)
                myCommand.Connection = conn
                myCommand.ExecuteNonQuery()
                conn.Close()
                End Using
            End If

            ' The edited call goes into the list as a new item, and the old item is removed only
            ' after that. An exception from the update skips both steps, so the list keeps the old
            ' call.
            Dim myItem As New ListViewItem(TextBox1.Text)
            myItem.SubItems.Add(TextBox2.Text)
            myItem.SubItems.Add(TextBox3.Text)
            myItem.SubItems.Add(TextBox4.Text)
            myItem.SubItems.Add(TextBox5.Text)
            DispatchForm.ListView1.Items.Add(myItem)
            oldItem.Remove()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
