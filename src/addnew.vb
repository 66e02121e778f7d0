''' <summary>
''' Lets the user pick what to add: a call, a unit or a BOLO, each in its own form.
''' </summary>
Public Class addnew
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        newcall.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        addunit.Show()
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        addbolo.Show()
        Me.Close()
    End Sub
End Class
