''' <summary>
''' Form that enables or disables its control groups from the combo box and radio button choices,
''' opens two other dialogs, saves through CALDEFEN_Kessel using the number in Label3 with the flag
''' True, and centers itself once shown.
''' </summary>
Public Class BRIRARIX_Kessel

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ApplicationHost.GetForms().BoilerExtraDataDialog.ShowDialog()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indices 0 and 4 pair opposite Panel1 states with opposite flags; an index of -1 (no
        ' selection) or above 4 matches no case and leaves everything unchanged.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Panel1.Enabled = False
                Call CALDEFEN_Kessel.SetPriceFieldsEnabled(True)
            Case 1
                Panel1.Enabled = True
                Call CALDEFEN_Kessel.SetPriceFieldsEnabled(True)
            Case 2, 3
                Panel1.Enabled = False
                Call CALDEFEN_Kessel.SetPriceFieldsEnabled(False)
            Case 4
                Panel1.Enabled = True
                Call CALDEFEN_Kessel.SetPriceFieldsEnabled(False)
        End Select
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' Both radio handlers run the same two lines, so a change to either button keeps each
        ' group box matched to its own button.
        GroupBox1.Enabled = RadioButton1.Checked
        GroupBox2.Enabled = RadioButton2.Checked
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        GroupBox1.Enabled = RadioButton1.Checked
        GroupBox2.Enabled = RadioButton2.Checked
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call BoilerDialogHelper.ShowBoilerDialog()
    End Sub

    Private Sub button1_click(sender As Object, e As EventArgs) Handles Button1.Click
        ' CInt throws if Label3 holds text that cannot convert to an integer.
        CALDEFEN_Kessel.SaveBoilerToPlant(CInt(Label3.Text), True)
    End Sub

    Private Sub button2_click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub form_load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub KP_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.CenterToScreen()

    End Sub

End Class
