''' <summary>
''' Enables or disables the second combo box based on the first one's selection, commits edits in
''' column 1 of the first grid at once, and hides the form from the close button, the dismiss button
''' or a double-click in the second grid. Hide only makes the form invisible and does not dispose
''' it, so its controls keep their state if it is shown again.
''' </summary>
Public Class BRIRARIX_Waermepumpe_Vorlage


    Private Sub FirstComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstComboBox.SelectedIndexChanged
        Dim variables As Integer = Me.FirstComboBox.SelectedIndex


        ' Index 2 disables the second combo box; any other index, including -1 when nothing is
        ' selected, enables it again.
        If variables = 2 Then
            Me.SecondComboBox.Enabled = False

        Else
            Me.SecondComboBox.Enabled = True


        End If


    End Sub

    Private Sub FirstDataGridView_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles FirstDataGridView.CellContentClick

        ' Only column 1 commits at once, so its new value reaches the grid before the cell loses
        ' focus.
        If e.ColumnIndex = 1 Then
            FirstDataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub

    Private Sub SecondComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondComboBox.SelectedIndexChanged
    End Sub

    Private Sub FirstActionButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirstActionButton.Click
    End Sub

    Private Sub SecondActionButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SecondActionButton.Click
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        'falls übernehmen okey
        Me.Hide()
    End Sub

    Private Sub DismissButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DismissButton.Click
        Me.Hide()
    End Sub

    Private Sub ThirdComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A double-click on any cell hides the form, just like the close button.
    ''' </summary>
    Private Sub SecondDataGridView_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles SecondDataGridView.CellMouseDoubleClick
        Me.Hide()
    End Sub


End Class
