''' <summary>
''' Modal dialog whose action button returns OK and calls RecordRefresher.Prepare, and whose close
''' button returns Cancel and hides the form. Each button has two Click handlers. Keys typed into
''' the note and amount boxes are screened through FormValidation, and the amount is regrouped with
''' thousands separators as it changes.
''' </summary>
Public Class FLastgangDetailsStrom

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        ' ActionButton_Click handles this same event, so the caller gets OK and Prepare also runs.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        RecordRefresher.Prepare()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NoteTextBox.KeyPress
        If FormValidation.IsAllowedChar(Asc(e.KeyChar)) = False Then e.KeyChar = ""
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AmountTextBox.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = ""
    End Sub


    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountTextBox.TextChanged
        If IsNumeric(AmountTextBox.Text) Then
            ' Example: typing 12345 shows 12,345 with the current culture's group separator. CLng
            ' rounds any fraction away.
            AmountTextBox.Text = Format(CLng(AmountTextBox.Text), "#,##0")
            ' Rewriting Text moves the caret, so it is put back at the end to let typing continue.
            AmountTextBox.SelectionStart = Len(AmountTextBox.Text)
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub
End Class
