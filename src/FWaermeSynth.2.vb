Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class FWaermeSynth
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables the content panel only while the mode option is checked, then normalises the first
    ''' value and mirrors it into the hot-water field.
    ''' </summary>
    Private Sub ToggleAndFormatFirstValue(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetContentPanel.Enabled = (GetModeRadioButton.Checked = True)
        If IsNumeric(SunBox.Text) Then
            ' CLng rounds a fraction to a whole number, so 1234.6 becomes 1235; a value outside
            ' the Long range throws instead.
            SunBox.Text = Format(CLng(SunBox.Text), ResourceLookup.chy(643530951))
            ' Replacing Text puts the caret at the start; moving it to the end lets typing
            ' continue where it was.
            SunBox.SelectionStart = Len(SunBox.Text)
            TBwarmwasserNebenkosten.Text = SunBox.Text
        Else
            ' Empty or non-numeric input clears the mirrored field rather than leaving a stale
            ' number.
            TBwarmwasserNebenkosten.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rounding and caret handling as the first value, mirrored into the winter label.
    ''' </summary>
    Private Sub FormatSecondValue(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsNumeric(AreaBox.Text) Then
            AreaBox.Text = Format(CLng(AreaBox.Text), ResourceLookup.chy(643530951))
            AreaBox.SelectionStart = Len(AreaBox.Text)
            WinterLabel.Text = AreaBox.Text
        Else
            WinterLabel.Text = ""
        End If
    End Sub

    Private Sub FormatFirstValue(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsNumeric(SunBox.Text) Then
            SunBox.Text = Format(CLng(SunBox.Text), ResourceLookup.chy(643530951))
            SunBox.SelectionStart = Len(SunBox.Text)
            TBwarmwasserNebenkosten.Text = SunBox.Text
        Else
            TBwarmwasserNebenkosten.Text = ""
        End If
    End Sub

    Private Sub OnFirstOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A checked option disables the input it replaces; the profile is re-read so the change
        ' takes effect at once.
        HelpLink.Enabled = Not ShadeCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSecondOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InsulatedBox.Enabled = Not InsulatedCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnThirdOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetHelpLink.Enabled = Not GetEnableCheckBox.Checked
    End Sub

    Private Sub OnBranchSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.CurrentProfile.IsNewBuilding = Not MSenken.CurrentProfile.IsNewBuilding
        ' The combo is zero-based and branche one-based: index 0 gives branche 1, no selection
        ' gives 0.
        MSenken.CurrentProfile.branche = GetValueCombo.SelectedIndex + 1
        MSenken.FillBuildingTypes(MSenken.CurrentProfile.branche, True)
    End Sub

    Private Sub OnFirstFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSecondFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnThirdFieldChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnFourthFieldChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnFifthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSixthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnSeventhOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetCodeComboBox.Enabled = Not GetExtraCheckBox.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnEighthOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetThirdCheckBox.Enabled = Not GetSecondCheckBox.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnNinthOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TemperatureBox.Enabled = Not CoolingCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnTenthOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HeatingBox.Enabled = Not HeatingCheck.Checked
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnEleventhFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnTwelfthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnThirteenthFieldChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MSenken.ReadFormIntoProfile()
    End Sub

    Private Sub OnHelpButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ConsumptionActions.FillConsumptionList()
    End Sub

    Private Sub OnHelpLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        WarmwasserDialog.ShowWarmwasserDialog()
    End Sub

    Private Sub OnOptionCheckedUpdateText(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetContentPanel.Enabled = (GetModeRadioButton.Checked = True)
        ' Manual mode replaces the mirrored value with fixed text from the resource table.
        If GetManualRadioButton.Checked Then
            TBwarmwasserNebenkosten.Text = ResourceLookup.chy(643547201)
        End If
    End Sub

End Class
