''' <summary>
''' Dialog that filters and selects boilers, with every handler delegating to BoilerDialogHelper.
''' Type or value changes refilter with True, while ticking column 1 of the upper grid refilters
''' with False. Confirm and Decline set the selection column to True or False. Save and a
''' double-click on a lower-grid row both apply the selected boiler and then close the form.
''' </summary>
Public Class BRIRARIX_Kessel_Vorlage

    Private Sub TypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeComboBox.SelectedIndexChanged

        Dim Index As Integer = TypeComboBox.SelectedIndex

        ' Index 2 is the only type choice that disables the value combo; every other index,
        ' including -1 when nothing is selected, enables it again.
        If Index = 2 Then
            ValueComboBox.Enabled = False
        Else
            ValueComboBox.Enabled = True
        End If

        BoilerDialogHelper.ApplyBoilerFilter(True)

    End Sub

    Private Sub UpperGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles UpperGrid.CellContentClick
        If e.ColumnIndex = 1 Then
            ' The cell's new value is committed first so that the filter reads it rather than the
            ' value from before the click.
            UpperGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            BoilerDialogHelper.ApplyBoilerFilter(False)
        End If

    End Sub

    Private Sub ValueComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueComboBox.SelectedIndexChanged

        BoilerDialogHelper.ApplyBoilerFilter(True)

    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click

        BoilerDialogHelper.SetBoilerSelectionColumn(True)

    End Sub

    Private Sub DeclineButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeclineButton.Click

        BoilerDialogHelper.SetBoilerSelectionColumn(False)

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        '"Übernehmen"
        Me.Close()

    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        '"Sende Anlagen-Request"
        BoilerDialogHelper.ApplySelectedBoiler()
        ' Close leaves a modal dialog undisposed, so both grids keep their rows for the next showing.
        Me.Close()
    End Sub

    Private Sub LowerGrid_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles LowerGrid.CellMouseDoubleClick

        ' Handle the double-click.
        If e.RowIndex < 0 Then Exit Sub
        ' Double-clicks on the header row (row index -1) have already returned, so only a body row
        ' reaches this point and is handled the same way as Save.
        BoilerDialogHelper.ApplySelectedBoiler()
        Me.Close()
    End Sub

End Class
