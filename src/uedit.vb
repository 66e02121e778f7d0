''' <summary>
''' Replaces the selected units row with the edited values.
''' </summary>
Public Class uedit
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Create a new ListViewItem and assign it to myItem
        Dim myItem As New ListViewItem(TextBox1.Text)
        ' Add the SubItems
        myItem.SubItems.Add(TextBox2.Text)
        myItem.SubItems.Add(TextBox3.Text)
        myItem.SubItems.Add(TextBox4.Text)
        ' Add the item to the items collection
        units.ListView1.Items.Add(myItem)

        ' The appended item is not selected, so this removes the old row.
        units.ListView1.SelectedItems(0).Remove() ' DELETES OLD SELECTED UNIT NOT NEEDED UNIT
        ' The new row takes the selection, so a second Edit replaces it in turn.
        myItem.Selected = True
    End Sub

    Private Sub Uedit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Needs a selected row; TextBox1 sits by Unit Status and TextBox3 by Unit Number.
        TextBox1.Text = units.ListView1.SelectedItems(0).SubItems(0).Text
        TextBox2.Text = units.ListView1.SelectedItems(0).SubItems(1).Text
        TextBox3.Text = units.ListView1.SelectedItems(0).SubItems(2).Text
        TextBox4.Text = units.ListView1.SelectedItems(0).SubItems(3).Text
    End Sub
End Class
