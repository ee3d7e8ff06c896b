''' <summary>
''' A price-adjustment dialog: keystrokes in the price box are filtered through
''' FormValidation.IsValidCommaInput, the slider's value is shown in a label as one tenth of its
''' value, and both the Apply and OK buttons hand off to PriceHelper.ApplyPriceDialog.
''' </summary>
Public Class FWaermeeinspeisungPreis
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PriceTextBox.KeyPress
        ' Chr(0) swallows the rejected keystroke.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PriceTextBox.Text) Then e.KeyChar = Chr(0)
    End Sub
    Private Sub ValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceTrackBar.ValueChanged
        ' Slider runs -50..50, so dividing by 10 gives -5.0 to 5.0; e.g. 25 shows 2.5.
        ValueLabel.Text = Format(PriceTrackBar.Value / 10, StringTable2.GetString(643515915))
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' If the slider was off zero, this raises ValueChanged, which refreshes the label as well.
        PriceTrackBar.Value = 0
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Hide, not Close, keeps the instance and its inputs.
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        PriceHelper.ApplyPriceDialog()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        ' This is the same call as Apply, and this handler does not hide the form, so it stays
        ' open afterwards.
        PriceHelper.ApplyPriceDialog()
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles PriceTrackBar.Scroll
    End Sub
End Class
