''' <summary>
''' Base of the tests: each test starts with empty tables, the settings that point the program at
''' this machine's database, and new forms. The database and the website stand-in are started by
''' run.sh, which names the stand-in's folder in VCAD_WEB_ROOT.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        My.Settings.pdh = "127.0.0.1"
        My.Settings.dh = "127.0.0.1"
        My.Settings.dn = "vcad"
        My.Settings.pcp = False
        My.Settings.ucdb = False
        My.Settings.uds = False
        My.Settings.upc = True
        Sql("DELETE FROM publiccalls; DELETE FROM Calls; DELETE FROM Units; DELETE FROM BOLOs")
    End Sub

    ''' <summary>Disposes every form that the test opened or touched.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim forms = My.Forms
        For Each p In forms.GetType().GetProperties()
            p.SetValue(forms, Nothing)
        Next
    End Sub

    ''' <summary>Runs a query as root on the vcad database; returns each row as "a|b|c".</summary>
    Protected Shared Function Sql(query As String, ParamArray values() As Object) As List(Of String)
        Dim rows As New List(Of String)
        Using conn As New MySqlConnection("server=127.0.0.1;userid=root;password=;database=vcad")
            conn.Open()
            Dim cmd As New MySqlCommand(query, conn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using reader = cmd.ExecuteReader()
                Do
                    While reader.Read()
                        rows.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(c) reader(c).ToString())))
                    End While
                Loop While reader.NextResult()
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>The rows of a list as "a|b|c".</summary>
    Protected Shared Function Rows(list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem)().Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>Raises a timer's Tick as its interval would.</summary>
    Protected Shared Sub Tick(timer As Timer)
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs an action, answers each message box that it shows with the button of that
    ''' text, and returns the boxes' captions.</summary>
    Protected Shared Function Answering(reply As String, action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Using answerer As New Timer With {.Interval = 100}
            AddHandler answerer.Tick, Sub()
                                          For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                              captions.Add(box.Text)
                                              box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = reply).PerformClick()
                                          Next
                                      End Sub
            answerer.Start()
            action()
        End Using
        Return captions
    End Function

    ''' <summary>How many more database connections are open after the action than before it,
    ''' the pool's idle ones left out.</summary>
    Protected Shared Function ConnectionsLeftOpen(action As Action) As Integer
        Dim count = Function()
                        MySqlConnection.ClearAllPools()
                        Threading.Thread.Sleep(200)
                        Return CInt(Sql("SELECT COUNT(*) FROM information_schema.PROCESSLIST").Single())
                    End Function
        Dim before = count()
        action()
        Return count() - before
    End Function

    ''' <summary>The path of a file that the website stand-in serves under /VCAD/.</summary>
    Protected Shared Function WebFile(name As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("VCAD_WEB_ROOT"), "VCAD", name)
    End Function

    ''' <summary>Starts the main window as the program does.</summary>
    Protected Shared Function StartMain() As DispatchForm
        My.Forms.DispatchForm.Show()
        Return My.Forms.DispatchForm
    End Function
End Class
