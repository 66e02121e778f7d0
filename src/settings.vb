''' <summary>
''' The user's choices. Button1 saves them into My.Settings; when the form closes, DispatchForm's
''' Timer2 loads them back into the next instance.
''' </summary>
Public Class settings
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Settings.pcp = CheckBox1.Checked
        My.Settings.upc = CheckBox2.Checked
        My.Settings.ucdb = CheckBox3.Checked
        My.Settings.uds = CheckBox4.Checked
        My.Settings.dh = TextBox8.Text
        My.Settings.dn = TextBox5.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Settings_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        DispatchForm.Timer2.Start()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        'check if premium user
        If Label5.Text = "Premium Account" Then
            If CheckBox3.Checked = True Then
                GroupBox4.Enabled = True
            Else
                GroupBox4.Enabled = False
            End If
        End If
    End Sub
End Class
