Public Class BRIRARIX_Waermespeicher_Vorlage

    Private Sub GetSelectionComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetSelectionComboBox.SelectedIndexChanged
        StorageDialogHelper.ApplyStorageFilter(True)
    End Sub

    Private Sub GetTopDataGrid_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GetTopDataGrid.CellContentClick
        If e.ColumnIndex = 1 Then
            GetTopDataGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            StorageDialogHelper.ApplyStorageFilter(False)
        End If
    End Sub

    Private Sub SelectAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllButton.Click
        StorageDialogHelper.SetStorageSelectionColumn(True)
    End Sub

    Private Sub SelectNoneButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectNoneButton.Click
        StorageDialogHelper.SetStorageSelectionColumn(False)
    End Sub

    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyButton.Click
        If GetBottomDataGrid.SelectedRows.Count > 0 Then
            StorageDialogHelper.ShowStorageDetails()
        End If
        Me.Hide()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

    Private Sub GetBottomDataGrid_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles GetBottomDataGrid.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        If GetBottomDataGrid.SelectedRows.Count > 0 Then
            StorageDialogHelper.ShowStorageDetails()
            Me.Hide()
        End If
    End Sub

End Class
