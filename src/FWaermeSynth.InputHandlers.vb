' Handles the input controls of the FWaermeSynth form. Numeric text boxes are rewritten as whole
' numbers in a format taken from StringTable2.chy, and the result is echoed into a label. Check
' boxes disable a paired control while they are checked. Most handlers then call
' MSenken.ReadFormIntoProfile so the current profile follows the form, while a few hand off to
' MSenken.FillBuildingTypes, ConsumptionActions or WarmwasserDialog instead.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class FWaermeSynth
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the content panel usable only while GetModeRadioButton is checked, and reformats
    ''' SunBox the same way FormatFirstValue does so the label is refreshed when the mode changes.
    ''' </summary>
    Private Sub ToggleAndFormatFirstValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetModeRadioButton.CheckedChanged
        GetContentPanel.Enabled = (GetModeRadioButton.Checked = True)
        If IsNumeric(SunBox.Text) Then
            ' CLng rounds before formatting, so "12.7" becomes 13, and numeric text beyond the
            ' Long range makes CLng throw.
            SunBox.Text = Format(CLng(SunBox.Text), StringTable2.chy(643530951))
            ' Assigning Text puts the caret at the start, so moving it to the end lets typing
            ' continue after the reformatted digits.
            SunBox.SelectionStart = Len(SunBox.Text)
            SunCircuitLabel.Text = SunBox.Text
        Else
            ' Non-numeric or empty text clears the label instead of copying the box into it.
            SunCircuitLabel.Text = ""
        End If
    End Sub

    Private Sub FormatSecondValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreaBox.TextChanged
        If IsNumeric(AreaBox.Text) Then
            ' Assigning Text here raises TextChanged again whenever the formatted text differs, so
            ' this handler re-enters with the already formatted value.
            AreaBox.Text = Format(CLng(AreaBox.Text), StringTable2.chy(643530951))
            AreaBox.SelectionStart = Len(AreaBox.Text)
            WinterLabel.Text = AreaBox.Text
        Else
            WinterLabel.Text = ""
        End If
    End Sub

    Private Sub FormatFirstValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SunBox.TextChanged
        If IsNumeric(SunBox.Text) Then
            SunBox.Text = Format(CLng(SunBox.Text), StringTable2.chy(643530951))
            SunBox.SelectionStart = Len(SunBox.Text)
            SunCircuitLabel.Text = SunBox.Text
        Else
            SunCircuitLabel.Text = ""
        End If
    End Sub

    Private Sub OnFirstOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadeCheck.CheckedChanged
        ' Each of these toggles disables its paired control while the box is checked and then
        ' copies the whole form into the profile.
        HelpLink.Enabled = Not ShadeCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSecondOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsulatedCheck.CheckedChanged
        AreaLink.Enabled = Not InsulatedCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnThirdOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetEnableCheckBox.CheckedChanged
        ' Unlike the other toggles, this one does not update the profile.
        GetHelpLink.Enabled = Not GetEnableCheckBox.Checked
    End Sub

    Private Sub OnBranchSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetCancelButton.Click
        ' Each click flips IsNewBuilding, so two clicks restore the previous value.
        MSenken.CurrentProfile.IsNewBuilding = Not MSenken.CurrentProfile.IsNewBuilding
        ' Combo indices are zero-based while branche is one-based: index 2 gives branche 3, and no
        ' selection (-1) gives 0.
        MSenken.CurrentProfile.branche = GetValueCombo.SelectedIndex + 1
        MSenken.FillBuildingTypes(MSenken.CurrentProfile.branche, True)
    End Sub

    Private Sub OnFirstFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MethodCombo.SelectedIndexChanged
        ' Handlers like this one only resync the profile from the form and read no values
        ' themselves.
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSecondFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DensityBox.TextChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnThirdFieldChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SunRadio.CheckedChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnFourthFieldChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SummerRadio.CheckedChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnFifthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetSecondModeRadio.CheckedChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSixthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductComboBox.SelectedIndexChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSeventhOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetExtraCheckBox.CheckedChanged
        GetCodeComboBox.Enabled = Not GetExtraCheckBox.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnEighthOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetSecondCheckBox.CheckedChanged
        GetThirdCheckBox.Enabled = Not GetSecondCheckBox.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnNinthOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoolingCheck.CheckedChanged
        TemperatureBox.Enabled = Not CoolingCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnTenthOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeatingCheck.CheckedChanged
        ResultBox.Enabled = Not HeatingCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnEleventhFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetCodeComboBox.SelectedIndexChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnTwelfthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultBox.TextChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnThirteenthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemperatureBox.TextChanged
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnHelpButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetConfirmButton.Click
        ConsumptionActions.FillConsumptionList()
    End Sub

    Private Sub OnHelpLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles AreaLink.LinkClicked
        WarmwasserDialog.ShowWarmwasserDialog()
    End Sub

    Private Sub OnOptionCheckedUpdateText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetManualRadioButton.CheckedChanged
        ' Both radio handlers recompute the panel state, so the result is right whichever of the
        ' two events arrives last.
        GetContentPanel.Enabled = (GetModeRadioButton.Checked = True)
        If GetManualRadioButton.Checked Then
            ' While the manual option is checked, the label shows a text from StringTable2 instead
            ' of the SunBox value.
            SunCircuitLabel.Text = StringTable2.chy(643547201)
        End If
    End Sub

End Class
