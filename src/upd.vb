Imports System.Net
Imports System.IO

''' <summary>
''' Compares the installed version with the newest one that the website names, and offers the
''' download when they differ.
''' </summary>
Public Class upd
    Private Sub Upd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim updApp = Application.ProductVersion
        Label1.Text = "Installed Version: " & updApp
        Try
            ' Any failure lands in the catch, which disables the button and keeps the form open.
            ' That covers a refused connection and also an error status such as 404, which
            ' GetResponse raises as a WebException.
            Dim updRequest = CType(WebRequest.Create("http://dispatch.example/VCAD/version.txt"), HttpWebRequest)
            Dim updResponse = CType(updRequest.GetResponse(), HttpWebResponse)
            Dim updReader = New StreamReader(updResponse.GetResponseStream())
            Dim updFullResponse = updReader.ReadToEnd().Trim()
            updReader.Close()

            Label2.Text = "Newest Version: " & updFullResponse
            If updFullResponse = updApp Then
                Label3.Text = "VCAD is up to date."
                Button1.Enabled = False
            Else
                Label3.Text = "An update is available."
                Button1.Enabled = True
            End If
        Catch ex As Exception
            Label2.Text = "Newest Version: the VCAD website could not be reached."
            Label3.Text = ""
            Button1.Enabled = False
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("https://dispatch.example")
    End Sub
End Class
