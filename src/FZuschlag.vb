''' <summary>
''' A dialog that takes a percentage and an amount, checks both when OK is pressed, then hands
''' ResultLabel's text to DatabaseUpdater.ApplyDialogValues and closes with DialogResult OK, while
''' Cancel closes with Cancel. KeyPress handlers filter keystrokes through FormValidation, and
''' TextChanged handlers put "0" back into a box that is emptied, so the OK checks mostly see
''' filled, filtered text.
''' </summary>
Public Class FZuschlag

    '// EVENT //'
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If PercentTextBox.Text = String.Empty Then
            ' Every failed check shows the same resource message under the main form's title and
            ' leaves the dialog open.
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            Exit Sub
        End If

        'Wenn nicht numerisch
        If IsNumeric(PercentTextBox.Text) = False Then
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            Exit Sub
        End If

        ' This compares the text to -100 numerically, which is safe only because IsNumeric has
        ' already passed. For example, "-100" is rejected and "-99.5" gets through.
        If PercentTextBox.Text <= -100 Then
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            Exit Sub
        End If

        If AmountTextBox.Text = String.Empty Then
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            Exit Sub
        End If

        If IsNumeric(AmountTextBox.Text) = False Then
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            Exit Sub
        End If

        ' Only the label's current text is applied. The two text boxes are not passed on.
        DatabaseUpdater.ApplyDialogValues(ResultLabel.Text)

        ' Setting DialogResult before Close lets the code that called ShowDialog see OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '// UI METHOD //'
    Private Sub PercentTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PercentTextBox.KeyPress
        ' Setting KeyChar to Chr(0) swallows the key. Unlike the amount check, this check is also
        ' given the caret position.
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), PercentTextBox.Text, PercentTextBox.SelectionStart) Then
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub AmountTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AmountTextBox.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), AmountTextBox.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub PercentTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PercentTextBox.TextChanged
        If PercentTextBox.Text = String.Empty Then
            ' Assigning "0" raises TextChanged again, but the text is now non-empty, so the
            ' recursion stops after one pass.
            PercentTextBox.Text = "0"
            Exit Sub
        End If
    End Sub
    Private Sub AmountTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountTextBox.TextChanged
        If AmountTextBox.Text = String.Empty Then
            AmountTextBox.Text = "0"
            Exit Sub
        End If
    End Sub

    '// UI Label //'
    Private Sub InfoLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoLabel.Click

    End Sub

    Private Sub FZuschlag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
