' Closes the modal windows (message boxes, dialogs) that a job opens, so the job runs on to its
' end under the test runner. Returns how many were closed.
Friend Module ModalDialogs

    Friend Function Run(job As Action) As Integer
        Dim closed As Integer
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   f.Close()
                                   closed += 1
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return closed
    End Function

    Friend Function NewDatabase(ParamArray statements As String()) As String
        Dim file = IO.Path.GetTempFileName()
        Dim cs = "Data Source=" & file
        Using c As New System.Data.SQLite.SQLiteConnection(cs)
            c.Open()
            For Each statement In statements
                Using cmd = c.CreateCommand()
                    cmd.CommandText = statement
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return cs
    End Function

End Module
