''' <summary>
''' A dialog for reordering the rows shown in ListView1: each move swaps two rows through
''' MaintenanceSheet, refills the list and reselects the moved item, so the buttons can be pressed
''' repeatedly. Button1 passes the two checkbox states to MaintenanceSheet.RecalculateAndStore and
''' closes.
''' </summary>
Public Class FGesamtanlagePrio

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MaintenanceSheet.RecalculateAndStore(CheckBox1.Checked, CheckBox7.Checked)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Button4 is enabled only when the selection isn't the first item, and Button5 only when it
    ''' isn't the last, so a swap never reaches past either end.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            If ListView1.SelectedIndices(0) > 0 Then
                Button4.Enabled = True
            Else
                Button4.Enabled = False
            End If
            If ListView1.SelectedIndices(0) + 1 < ListView1.Items.Count Then
                Button5.Enabled = True
            Else
                Button5.Enabled = False
            End If
        Else
            Button4.Enabled = False
            Button5.Enabled = False
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        ' temp is the selection as a 1-based row; selecting index 2 gives temp 3, and after the
        ' refill index temp - 2 = 1, one above, is reselected.
        Dim temp As Integer = ListView1.SelectedIndices(0) + 1
        MaintenanceSheet.SwapRows(temp, True)
        MaintenanceSheet.FillDetailsView(True)
        ' Focuses the list so the restored selection is visible.
        ListView1.Select()
        ListView1.Items(temp - 2).Selected = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        Dim temp As Integer = ListView1.SelectedIndices(0) + 1
        MaintenanceSheet.SwapRows(temp, False)
        MaintenanceSheet.FillDetailsView(True)
        ListView1.Select()
        ' Index temp is one below the old selection, e.g. index 2 becomes 3.
        ListView1.Items(temp).Selected = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Message text and title come from paired string tables indexed by StepCounter.
        Dim g As String = StringResources.StringTable008(FormTextLoader.StepCounter)
        MsgBox(g, MsgBoxStyle.Information, StringResources.StringTable007(FormTextLoader.StepCounter))
    End Sub

    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox21.Click
        Dim g As String = StringResources.StringTable005(FormTextLoader.StepCounter)
        MsgBox(g, MsgBoxStyle.Information, StringResources.StringTable006(FormTextLoader.StepCounter))
    End Sub
End Class
