Public Class FStrompreisNeu

    Private Sub DateLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateLabel.Click
        PriceConfigurator.SaveConfigDialog()
    End Sub

    Private Sub YearLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearLabel.Click
        Me.Hide()
    End Sub

    Private Sub CountryLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountryLabel.Click
        PriceConfigurator.ResetDefaultSchedule()
    End Sub

    Private Sub PanelCheckBoxes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceDetailsCheckBox.CheckedChanged, ScheduleCheckBox.CheckedChanged, Period1CheckBox.CheckedChanged, Period2CheckBox.CheckedChanged, Period3CheckBox.CheckedChanged
        PriceDetailsPanel.Enabled = PriceDetailsCheckBox.Checked
        SchedulePanel.Enabled = ScheduleCheckBox.Checked
        Period1Panel.Enabled = Period1CheckBox.Checked
        Period2Panel.Enabled = Period2CheckBox.Checked
        Period3Panel.Enabled = Period3CheckBox.Checked
    End Sub

    Friend Function GetBasePriceTextBox() As System.Windows.Forms.TextBox
        Return BasePriceTextBox
    End Function

    Friend Function GetBasePriceUnitComboBox() As System.Windows.Forms.ComboBox
        Return BasePriceUnitComboBox
    End Function

    Friend Function GetBasePriceUnitLabel() As System.Windows.Forms.Label
        Return BasePriceUnitLabel
    End Function

    Friend Function GetCapacityTextBox() As System.Windows.Forms.TextBox
        Return CapacityTextBox
    End Function

    Friend Function GetConsumptionPriceTextBox() As System.Windows.Forms.TextBox
        Return ConsumptionPriceTextBox
    End Function

    Friend Function GetConsumptionPriceUnitComboBox() As System.Windows.Forms.ComboBox
        Return ConsumptionPriceUnitComboBox
    End Function

    Friend Function GetConsumptionPriceUnitLabel() As System.Windows.Forms.Label
        Return ConsumptionPriceUnitLabel
    End Function

    Friend Function GetEfficiencyTextBox() As System.Windows.Forms.TextBox
        Return EfficiencyTextBox
    End Function

    Friend Function GetFirstOptionCheckBox() As System.Windows.Forms.CheckBox
        Return FirstOptionCheckBox
    End Function

    Friend Function GetFirstRateTextBox() As System.Windows.Forms.TextBox
        Return FirstRateTextBox
    End Function

    Friend Function GetFirstRateUnitLabel() As System.Windows.Forms.Label
        Return FirstRateUnitLabel
    End Function

    Friend Function GetPeriod1CheckBox() As System.Windows.Forms.CheckBox
        Return Period1CheckBox
    End Function

    Friend Function GetPeriod1EndComboBox() As System.Windows.Forms.ComboBox
        Return Period1EndComboBox
    End Function

    Friend Function GetPeriod1Panel() As System.Windows.Forms.Panel
        Return Period1Panel
    End Function

    Friend Function GetPeriod1StartComboBox() As System.Windows.Forms.ComboBox
        Return Period1StartComboBox
    End Function

    Friend Function GetPeriod2CheckBox() As System.Windows.Forms.CheckBox
        Return Period2CheckBox
    End Function

    Friend Function GetPeriod2EndComboBox() As System.Windows.Forms.ComboBox
        Return Period2EndComboBox
    End Function

    Friend Function GetPeriod2Panel() As System.Windows.Forms.Panel
        Return Period2Panel
    End Function

    Friend Function GetPeriod2StartComboBox() As System.Windows.Forms.ComboBox
        Return Period2StartComboBox
    End Function

    Friend Function GetPeriod3CheckBox() As System.Windows.Forms.CheckBox
        Return Period3CheckBox
    End Function

    Friend Function GetPeriod3EndComboBox() As System.Windows.Forms.ComboBox
        Return Period3EndComboBox
    End Function

    Friend Function GetPeriod3Panel() As System.Windows.Forms.Panel
        Return Period3Panel
    End Function

    Friend Function GetPeriod3StartComboBox() As System.Windows.Forms.ComboBox
        Return Period3StartComboBox
    End Function

    Friend Function GetPriceDetailsCheckBox() As System.Windows.Forms.CheckBox
        Return PriceDetailsCheckBox
    End Function

    Friend Function GetPriceDetailsPanel() As System.Windows.Forms.Panel
        Return PriceDetailsPanel
    End Function

    Friend Function GetScheduleCheckBox() As System.Windows.Forms.CheckBox
        Return ScheduleCheckBox
    End Function

    Friend Function GetSchedulePanel() As System.Windows.Forms.Panel
        Return SchedulePanel
    End Function

    Friend Function GetSecondOptionCheckBox() As System.Windows.Forms.CheckBox
        Return SecondOptionCheckBox
    End Function

    Friend Function GetSecondRateTextBox() As System.Windows.Forms.TextBox
        Return SecondRateTextBox
    End Function

    Friend Function GetSecondRateUnitLabel() As System.Windows.Forms.Label
        Return SecondRateUnitLabel
    End Function
End Class
