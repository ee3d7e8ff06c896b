' Connects handlers to events of the form's grid and controls; only the ComboBox17 selection
' change does any work, calling HeatPumpGridLoader.ApplyFilters, while the other handlers have
' empty bodies.
Partial Public Class Hauptform
    Inherits Form

    Private Sub HandleGridCellEvent(ByVal sender As Object, _
ByVal e As DataGridViewCellEventArgs) Handles DataGridView5.CellContentClick
    End Sub

    Private Sub HandleFormEventOne(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox38.Enter
    End Sub

    Private Sub HandleFormEventTwo(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label86.Click
    End Sub

    Private Sub HandleFormEventThree(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        ' Runs on every selection change, including one set from code, because
        ' SelectedIndexChanged fires in both cases.
        HeatPumpGridLoader.ApplyFilters()
    End Sub

    Private Sub HandleFormEventFour(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel15.Click
    End Sub

End Class
