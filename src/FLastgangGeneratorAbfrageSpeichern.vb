Public Class FLastgangGeneratorAbfrageSpeichern

    Private Sub OptionTwo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionTwo.CheckedChanged
        ' Only saving as a new set takes the entered title.
        ValueTextBox.Enabled = OptionTwo.Checked
    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        ' Scheduler.SaveSchedule reads these after the dialog: 1 overwrite, 2 save as new, 3 cancel.
        If OptionOne.Checked Then Scheduler._currentAction = 1
        If OptionTwo.Checked Then Scheduler._currentAction = 2
        If OptionThree.Checked Then Scheduler._currentAction = 3
        Scheduler._currentActionText = ValueTextBox.Text
        Me.Close()
    End Sub

End Class
