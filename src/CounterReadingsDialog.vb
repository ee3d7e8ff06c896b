Public Class CounterReadingsDialog

    Public Table As Integer

    Private Sub OnLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        SqliteDataSync.ShowCountsOnForm(Table)
    End Sub

    Private Sub OnOkClick(sender As Object, e As EventArgs) Handles OkButton.Click
        If SqliteDataSync.ValidateControlValues() Then
            SqliteDataSync.ReadCountsFromForm(Table)
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

End Class
