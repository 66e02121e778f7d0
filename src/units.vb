Imports System.ComponentModel
Imports MySql.Data.MySqlClient

''' <summary>
''' Lists rows of the Units table; the first four columns fill Status, Type, Number and Alias in
''' that order.
''' </summary>
Public Class units
    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        addunit.Show()
    End Sub

    ''' <summary>
    ''' With nothing selected, SelectedItems(0) throws; the catch keeps that from stopping the
    ''' program.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        ' line below  phrases genereate an error if selected item is nothing and halts process
        Try
            Dim a As String = ListView1.SelectedItems(0).SubItems(0).Text
            Dim b As String = ListView1.SelectedItems(0).SubItems(1).Text
            Dim c As String = ListView1.SelectedItems(0).SubItems(2).Text
            Dim d As String = ListView1.SelectedItems(0).SubItems(3).Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FullEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FullEditToolStripMenuItem.Click
        ' uedit reads the selected row on load, so a row must be selected first.
        uedit.Show()

    End Sub

    Private Sub Units_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using mysqlconn As New MySqlConnection
            ' Read from the settings form each time this form loads.
            mysqlconn.ConnectionString = "server=" & settings.TextBox8.Text & ";userid=" & settings.TextBox7.Text & ";" _
            & "password=" & settings.TextBox6.Text & ";database=" & settings.TextBox5.Text & ""
            mysqlconn.Open()
            Dim Query As String

            'provide variables for reading from and entering into database MUST BE SQL DATABSE  from connection 
            Query = "SELECT * FROM  Units"
            Dim reader As MySqlDataReader
            Dim command As New MySqlCommand


            'FOLLOWING COMANDS ASSIGNDATA COMMAND PREPARED
            command.CommandText = Query
            command.Connection = mysqlconn

            'WE CALL DATABASE QUERY AND RETURN THE VALUES AS DATA COMMAND
            reader = command.ExecuteReader

            'CLEAR CURRENT LISTVIEW TO CALL DATABASE CONTENTS UPDATE WITH DISCONNECT/UPDATE
            ListView1.Items.Clear()

            'FOLLOWING LOOP ADDS TEXT TO LIST FOR THE LISTVIEW1
            While reader.Read()
                Dim unitItem As ListViewItem
                ' Each column goes through ToString, so a NULL shows as an empty cell.
                unitItem = New ListViewItem(reader(0).ToString) ' UNITITEM COMMAND WILL POPULATE CID COLUMNN TIEM WILL BE REPEATED AS NEW UNITITEM.SUBITEMS.ADD ($Column) FOR ADDITIONAL COLUMNS

                'FOLLOWING COMMAND READ THE CONTENTS OF COLUMN 1 CELL FOR UNITITEM ITEM
                unitItem.SubItems.Add(reader(1).ToString) 'CODE ADDS EACH ROWS COLUMN 2 ITEM TO CREATE NEW ROW
                unitItem.SubItems.Add(reader(2).ToString) 'COLUMN 3 READ 
                unitItem.SubItems.Add(reader(3).ToString) 'COLUMN 4 READ

                ListView1.Items.Add(unitItem)


            End While
            reader.Close()
            'following closes database after read
            mysqlconn.Close()
            End Using

        Catch ex As Exception
            ' Rows added before a failure stay in the list.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub units_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

End Class
