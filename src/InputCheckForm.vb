Public Class InputCheckForm

    Private Sub OnErrorsOnlyChanged(sender As Object, e As EventArgs) Handles ErrorsOnlyCheckBox.CheckedChanged
        ResultTable.FillListView(False, False)
    End Sub

End Class
