Public Class FHeizwaerme_Details

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        HeatingActions.SaveHeatingDetails()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Hide()
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        TextBox5.Enabled = RadioButton5.Checked
    End Sub

    Private Sub TrackBar4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged
        Label14.Text = Format(TrackBar4.Value / 100.0, StringTable2.GetText(643530957))
        HeatingActions.UpdateBaseLoadEnergy()
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Label7.Text = CStr(TrackBar1.Value) & StringTable2.GetText(643547678)
    End Sub

    Private Sub TrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        Label8.Text = CStr(TrackBar2.Value) & StringTable2.GetText(643547678)
    End Sub

    Private Sub TrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        Label9.Text = CStr(TrackBar3.Value) & StringTable2.GetText(643547678)
    End Sub

    Private Sub TrackBar5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged
        Label1.Text = CStr(TrackBar5.Value) & StringTable2.GetText(643547678)
    End Sub

    Friend Function GetLabel1() As System.Windows.Forms.Label
        Return Label1
    End Function

    Friend Function GetLabel7() As System.Windows.Forms.Label
        Return Label7
    End Function

    Friend Function GetLabel8() As System.Windows.Forms.Label
        Return Label8
    End Function

    Friend Function GetLabel9() As System.Windows.Forms.Label
        Return Label9
    End Function

    Friend Function GetLabel14() As System.Windows.Forms.Label
        Return Label14
    End Function

    Friend Function GetLabel15() As System.Windows.Forms.Label
        Return Label15
    End Function

    Friend Function GetRadioButton5() As System.Windows.Forms.RadioButton
        Return RadioButton5
    End Function

    Friend Function GetRadioButton6() As System.Windows.Forms.RadioButton
        Return RadioButton6
    End Function

    Friend Function GetTextBox5() As System.Windows.Forms.TextBox
        Return TextBox5
    End Function

    Friend Function GetTrackBar1() As System.Windows.Forms.TrackBar
        Return TrackBar1
    End Function

    Friend Function GetTrackBar2() As System.Windows.Forms.TrackBar
        Return TrackBar2
    End Function

    Friend Function GetTrackBar3() As System.Windows.Forms.TrackBar
        Return TrackBar3
    End Function

    Friend Function GetTrackBar4() As System.Windows.Forms.TrackBar
        Return TrackBar4
    End Function

    Friend Function GetTrackBar5() As System.Windows.Forms.TrackBar
        Return TrackBar5
    End Function

End Class
