Public Class FBetriebsferien

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Label2 holds the number of the period being edited; an empty or zero text adds a new one.
        Scheduler.SavePeriod(CInt(Val(Label2.Text)))
        If DatePicker1.Value > DatePicker2.Value Then Exit Sub
        Scheduler.RefreshPeriodList()
        Me.Close()
    End Sub

End Class
