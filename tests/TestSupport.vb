' What several test classes do alike: act on a control as the user would, find the cause of an
' exception, give the program a database file of its own, and write a heat pump's measured point.
Friend Module TestSupport

    ' Raises an event of a control as the user's action would, e.g. "OnClick", also on a form that is
    ' not shown; an exception of the program's handler comes out as it is.
    Friend Sub Raise(target As Control, eventMethod As String, args As EventArgs)
        Try
            GetType(Control).GetMethod(eventMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {args})
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Friend Sub Click(button As Button)
        Raise(button, "OnClick", EventArgs.Empty)
    End Sub

    ' The innermost exception: where a job really stopped.
    Friend Function Inner(ex As Exception) As Exception
        Do While ex.InnerException IsNot Nothing
            ex = ex.InnerException
        Loop
        Return ex
    End Function

    ' A new SQLite file with the given statements run; returns its connection string.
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

    ' A heat pump's measured point: output kW at COP cop at outside °C and flow °C.
    Friend Function Point(outside As Double, flow As Double, output As Double, cop As Double) As MWP_Anlagen.wp_mess_typ
        Return New MWP_Anlagen.wp_mess_typ With {.aussentemp = outside, .innentemp = flow, .leistung = output, .cop = cop}
    End Function

End Module
