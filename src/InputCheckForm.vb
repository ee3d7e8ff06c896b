Public Class InputCheckForm

    Private Sub OnErrorsOnlyChanged(sender As Object, e As EventArgs) Handles __nb2269fe06b9dbca18094217a.CheckedChanged
        ResultTable.FillListView(False, False)
    End Sub

End Class
