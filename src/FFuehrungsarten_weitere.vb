Public Class FFuehrungsarten_weitere

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ExtraOptions.SaveOptions()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

End Class
