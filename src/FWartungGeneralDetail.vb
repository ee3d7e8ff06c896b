Public Class FWartungGeneralDetail

    Private Sub PhoneButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhoneButton.Click
        MaintenanceListModule.SaveDialogInput()
    End Sub

    Private Sub chkEndHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEndHours.CheckedChanged
        pnlEndHours.Enabled = chkEndHours.Checked
    End Sub

    Private Sub chkEndValue_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEndValue.CheckedChanged
        pnlEndValue.Enabled = chkEndValue.Checked
    End Sub

    Friend Function GetCustomerStatusLabel() As System.Windows.Forms.ToolStripStatusLabel
        Return CustomerStatusLabel
    End Function

    Friend Function GetNextButton() As System.Windows.Forms.Button
        Return NextButton
    End Function

    Friend Function GetObjectStatusLabel() As System.Windows.Forms.ToolStripStatusLabel
        Return ObjectStatusLabel
    End Function

    Friend Function GetPageStatusLabel() As System.Windows.Forms.ToolStripStatusLabel
        Return PageStatusLabel
    End Function

    Friend Function GetPhoneButton() As System.Windows.Forms.Button
        Return PhoneButton
    End Function

    Friend Function GetStatusStrip() As System.Windows.Forms.StatusStrip
        Return StatusStrip
    End Function

    Friend Function GetTechnicianStatusLabel() As System.Windows.Forms.ToolStripStatusLabel
        Return TechnicianStatusLabel
    End Function
End Class
