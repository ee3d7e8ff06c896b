Public Class FMeineBHKWDetails

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        DetailsModule.SaveDetails()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        DetailsModule.ShowContact(ComboBox7.Text)
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        TaxPanel.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel4.Enabled = CheckBox5.Checked
    End Sub

    Friend Function GetButton2() As System.Windows.Forms.Button
        Return Button2
    End Function

    Friend Function GetCheckBox1() As System.Windows.Forms.CheckBox
        Return CheckBox1
    End Function

    Friend Function GetCheckBox2() As System.Windows.Forms.CheckBox
        Return CheckBox2
    End Function

    Friend Function GetCheckBox3() As System.Windows.Forms.CheckBox
        Return CheckBox3
    End Function

    Friend Function GetCheckBox4() As System.Windows.Forms.CheckBox
        Return CheckBox4
    End Function

    Friend Function GetCheckBox5() As System.Windows.Forms.CheckBox
        Return CheckBox5
    End Function

    Friend Function GetCheckBox6() As System.Windows.Forms.CheckBox
        Return CheckBox6
    End Function

    Friend Function GetCheckBox7() As System.Windows.Forms.CheckBox
        Return CheckBox7
    End Function

    Friend Function GetComboBox1() As System.Windows.Forms.ComboBox
        Return ComboBox1
    End Function

    Friend Function GetComboBox7() As System.Windows.Forms.ComboBox
        Return ComboBox7
    End Function

    Friend Function GetGrantExtraTextBox() As System.Windows.Forms.TextBox
        Return GrantExtraTextBox
    End Function

    Friend Function GetGrantLabel() As System.Windows.Forms.Label
        Return GrantLabel
    End Function

    Friend Function GetGrantTextBox() As System.Windows.Forms.TextBox
        Return GrantTextBox
    End Function

    Friend Function GetGroupBox1() As System.Windows.Forms.GroupBox
        Return GroupBox1
    End Function

    Friend Function GetGroupBox2() As System.Windows.Forms.GroupBox
        Return GroupBox2
    End Function

    Friend Function GetGroupBox3() As System.Windows.Forms.GroupBox
        Return GroupBox3
    End Function

    Friend Function GetGroupBox4() As System.Windows.Forms.GroupBox
        Return GroupBox4
    End Function

    Friend Function GetGroupBox5() As System.Windows.Forms.GroupBox
        Return GroupBox5
    End Function

    Friend Function GetHeatPriceTextBox() As System.Windows.Forms.TextBox
        Return HeatPriceTextBox
    End Function

    Friend Function GetInsulationCheckBox() As System.Windows.Forms.CheckBox
        Return InsulationCheckBox
    End Function

    Friend Function GetInsulationTaxTextBox() As System.Windows.Forms.TextBox
        Return InsulationTaxTextBox
    End Function

    Friend Function GetLabel1() As System.Windows.Forms.Label
        Return Label1
    End Function

    Friend Function GetLabel2() As System.Windows.Forms.Label
        Return Label2
    End Function

    Friend Function GetLabel3() As System.Windows.Forms.Label
        Return Label3
    End Function

    Friend Function GetLabel4() As System.Windows.Forms.Label
        Return Label4
    End Function

    Friend Function GetLabel5() As System.Windows.Forms.Label
        Return Label5
    End Function

    Friend Function GetLabel6() As System.Windows.Forms.Label
        Return Label6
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

    Friend Function GetLabel10() As System.Windows.Forms.Label
        Return Label10
    End Function

    Friend Function GetLabel11() As System.Windows.Forms.Label
        Return Label11
    End Function

    Friend Function GetLabel13() As System.Windows.Forms.Label
        Return Label13
    End Function

    Friend Function GetLabel14() As System.Windows.Forms.Label
        Return Label14
    End Function

    Friend Function GetLabel15() As System.Windows.Forms.Label
        Return Label15
    End Function

    Friend Function GetLabel16() As System.Windows.Forms.Label
        Return Label16
    End Function

    Friend Function GetLabel17() As System.Windows.Forms.Label
        Return Label17
    End Function

    Friend Function GetLabel18() As System.Windows.Forms.Label
        Return Label18
    End Function

    Friend Function GetLabel19() As System.Windows.Forms.Label
        Return Label19
    End Function

    Friend Function GetLabel20() As System.Windows.Forms.Label
        Return Label20
    End Function

    Friend Function GetLabel21() As System.Windows.Forms.Label
        Return Label21
    End Function

    Friend Function GetLabel23() As System.Windows.Forms.Label
        Return Label23
    End Function

    Friend Function GetLabel24() As System.Windows.Forms.Label
        Return Label24
    End Function

    Friend Function GetLabel25() As System.Windows.Forms.Label
        Return Label25
    End Function

    Friend Function GetLabel27() As System.Windows.Forms.Label
        Return Label27
    End Function

    Friend Function GetLabel29() As System.Windows.Forms.Label
        Return Label29
    End Function

    Friend Function GetLabel31() As System.Windows.Forms.Label
        Return Label31
    End Function

    Friend Function GetLabel32() As System.Windows.Forms.Label
        Return Label32
    End Function

    Friend Function GetLabel33() As System.Windows.Forms.Label
        Return Label33
    End Function

    Friend Function GetLabel34() As System.Windows.Forms.Label
        Return Label34
    End Function

    Friend Function GetLabel36() As System.Windows.Forms.Label
        Return Label36
    End Function

    Friend Function GetLabel38() As System.Windows.Forms.Label
        Return Label38
    End Function

    Friend Function GetLabel39() As System.Windows.Forms.Label
        Return Label39
    End Function

    Friend Function GetLabel41() As System.Windows.Forms.Label
        Return Label41
    End Function

    Friend Function GetLabel43() As System.Windows.Forms.Label
        Return Label43
    End Function

    Friend Function GetLabel45() As System.Windows.Forms.Label
        Return Label45
    End Function

    Friend Function GetLabel46() As System.Windows.Forms.Label
        Return Label46
    End Function

    Friend Function GetLabel47() As System.Windows.Forms.Label
        Return Label47
    End Function

    Friend Function GetLabel50() As System.Windows.Forms.Label
        Return Label50
    End Function

    Friend Function GetLabel54() As System.Windows.Forms.Label
        Return Label54
    End Function

    Friend Function GetListView1() As System.Windows.Forms.ListView
        Return ListView1
    End Function

    Friend Function GetNameTextBox() As System.Windows.Forms.TextBox
        Return NameTextBox
    End Function

    Friend Function GetPanel1() As System.Windows.Forms.Panel
        Return Panel1
    End Function

    Friend Function GetPanel2() As System.Windows.Forms.Panel
        Return Panel2
    End Function

    Friend Function GetPanel4() As System.Windows.Forms.Panel
        Return Panel4
    End Function

    Friend Function GetPhoneTextBox() As System.Windows.Forms.TextBox
        Return PhoneTextBox
    End Function

    Friend Function GetPriceLabel() As System.Windows.Forms.Label
        Return PriceLabel
    End Function

    Friend Function GetSoldShareTextBox() As System.Windows.Forms.TextBox
        Return SoldShareTextBox
    End Function

    Friend Function GetTaxPanel() As System.Windows.Forms.Panel
        Return TaxPanel
    End Function

    Friend Function GetTextBox2() As System.Windows.Forms.TextBox
        Return TextBox2
    End Function

    Friend Function GetTextBox3() As System.Windows.Forms.TextBox
        Return TextBox3
    End Function

    Friend Function GetTextBox4() As System.Windows.Forms.TextBox
        Return TextBox4
    End Function

    Friend Function GetTextBox5() As System.Windows.Forms.TextBox
        Return TextBox5
    End Function

    Friend Function GetTextBox8() As System.Windows.Forms.TextBox
        Return TextBox8
    End Function

    Friend Function GetTextBox10() As System.Windows.Forms.TextBox
        Return TextBox10
    End Function

    Friend Function GetTextBox12() As System.Windows.Forms.TextBox
        Return TextBox12
    End Function

    Friend Function GetTextBox14() As System.Windows.Forms.TextBox
        Return TextBox14
    End Function

    Friend Function GetTextBox17() As System.Windows.Forms.TextBox
        Return TextBox17
    End Function

    Friend Function GetTextBox18() As System.Windows.Forms.TextBox
        Return TextBox18
    End Function

    Friend Function GetTextBox21() As System.Windows.Forms.TextBox
        Return TextBox21
    End Function

    Friend Function GetTurnoverShareTextBox() As System.Windows.Forms.TextBox
        Return TurnoverShareTextBox
    End Function
End Class
