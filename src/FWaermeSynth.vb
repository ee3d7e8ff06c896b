' Event handlers for a Windows Forms dialog that filter keystrokes in its input boxes, reformat
' numeric entries with thousands grouping, enable or disable paired controls when radio buttons
' change, and forward selections to DatabaseLoader and MSenken. Several handlers write the same
' label, so SeasonLabel shows whichever of GetInputText, WattBox or ShadeRadio last fired. Leaving
' ConsumptionBox reformats its text first and then calls MSenken.LookupPostalCode and
' MSenken.ReadFormIntoProfile, in that order.
Imports System.Globalization.CultureInfo

Partial Public Class FWaermeSynth
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what allows a Handles clause in this class to bind to a control's events.
    ''' </summary>
    Friend WithEvents groupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents checkBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents linkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents radioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents radioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents panel11 As System.Windows.Forms.Panel
    Friend WithEvents panel10 As System.Windows.Forms.Panel
    Friend WithEvents panel9 As System.Windows.Forms.Panel
    Friend WithEvents button8 As System.Windows.Forms.Button
    Friend WithEvents groupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents comboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents groupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents comboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents checkBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents button9 As System.Windows.Forms.Button
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents checkBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents radioButton1 As System.Windows.Forms.RadioButton

#Region "Spannen"
    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetResetButton.Click
        ' Setting DialogResult before closing lets a caller that used ShowDialog see Cancel,
        ' whereas OnHideClick below only hides the form and sets no result.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub OnSelectionIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetPresetCombo.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, so the loader is only called for a real
        ' choice.
        If GetPresetCombo.SelectedIndex > -1 Then
            ' The loader takes a one-based number, so the first list entry (index 0) is passed as
            ' 1.
            DatabaseLoader.FillItemList(GetPresetCombo.SelectedIndex + 1)
        End If
    End Sub

    Private Sub OnProductSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetRangeCombo.SelectedIndexChanged
        If GetRangeCombo.SelectedIndex > -1 Then
            ' PriceTable.Records is read one-based in the same way, keeping combo position and
            ' record aligned.
            RangeInfoText.Text = PriceTable.Records(GetRangeCombo.SelectedIndex + 1).Description
        End If
        If IsNumeric(GetInputText.Text) Then
            ' IsNumeric accepts text that already has group separators and CLng reads it back, so
            ' reformatting is stable: "12345" becomes "12,345" under an English culture and stays
            ' that on the next pass.
            GetInputText.Text = Format(CLng(GetInputText.Text), "#,##0")
            ' The season value is the whole amount times the selected record's Factor, so 1,200
            ' with a Factor of 2 shows "2,400".
            SeasonLabel.Text = Format(CLng(GetInputText.Text) * PriceTable.Records(GetRangeCombo.SelectedIndex + 1).Factor, "#,##0")
        Else
            SeasonLabel.Text = String.Empty
        End If
    End Sub

    Private Sub OnRunClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetApplyButton.Click
        MSenken.SaveProfileFromForm(True)
    End Sub
    Private Sub OnHideClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetCloseButton.Click
        Me.Hide()
    End Sub
    Private Sub OnNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GetInputText.KeyPress
        ' Replacing KeyChar with Chr(0) swallows the keystroke so it never reaches the box.
        If FormValidation.IsNumericKey(Asc(e.KeyChar)) = False Then e.KeyChar = Chr(0)
    End Sub
    Private Sub OnAmountLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetInputText.Leave
        If IsNumeric(GetInputText.Text) Then
            GetInputText.Text = Format(CLng(GetInputText.Text), "#,##0")
            ' Rewriting Text moves the caret, so it is put back at the end.
            GetInputText.SelectionStart = Len(GetInputText.Text)
            SeasonLabel.Text = Format(CLng(GetInputText.Text) * PriceTable.Records(GetRangeCombo.SelectedIndex + 1).Factor, "#,##0")
        Else
            SeasonLabel.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' One filter serves all three boxes, so they accept exactly the same keys.
    ''' </summary>
    Private Sub OnIntegerKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles WattBox.KeyPress, AreaBox.KeyPress, SunBox.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub
    Private Sub OnQuantityChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WattBox.TextChanged
        If IsNumeric(WattBox.Text) Then
            ' Setting Text inside TextChanged can raise the event again, but the text is then
            ' already formatted and formats to itself, so the handler settles.
            WattBox.Text = Format(CLng(WattBox.Text), "#,##0")
            ' Without this, the caret would jump away from the end on every keystroke because the
            ' text is replaced while typing.
            WattBox.SelectionStart = Len(WattBox.Text)
            SeasonLabel.Text = WattBox.Text
        Else
            SeasonLabel.Text = String.Empty
        End If
    End Sub
    Private Sub OnEmptyKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GetValueCombo.KeyPress
    End Sub
    Private Sub OnEmptyKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GetValueCombo.KeyDown
    End Sub
    Private Sub OnEmptyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetRangeLabel.Click
    End Sub
#End Region

#Region "zyklen"
    Private Sub OnConfirmClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetValueCombo.SelectedIndexChanged
        ' While the combo is disabled, index changes are ignored, so nothing is filled or read
        ' back.
        If Not GetValueCombo.Enabled Then
        Else
            ' Building types are filled before the form is read into the profile, so the profile
            ' read sees the refreshed list.
            MSenken.FillBuildingTypes(GetValueCombo.SelectedIndex + 1, False)
            MSenken.ReadFormIntoProfile()
        End If
    End Sub

    Private Sub OnManualModeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetColdRadio.CheckedChanged
        ' This handler and OnAutoModeChanged set the same four controls in opposite directions,
        ' and the handler that runs last decides the final state.
        If GetColdRadio.Checked Then
            GetThresholdText.Enabled = True
            GetThresholdLabel.Enabled = True
            GetLevelSlider.Enabled = False
            GetPressureLabel.Enabled = False
            ' The caption is set only when checked and is not restored in the Else branch.
            GetColdLabel.Text = "Mischform"
        Else
            GetThresholdText.Enabled = False
            GetThresholdLabel.Enabled = False
            GetLevelSlider.Enabled = True
            GetPressureLabel.Enabled = True
        End If
    End Sub

    Private Sub OnAutoModeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CostRadio.CheckedChanged
        If CostRadio.Checked Then
            GetThresholdText.Enabled = False
            GetThresholdLabel.Enabled = False
            GetLevelSlider.Enabled = True
            GetPressureLabel.Enabled = True
        Else
            GetThresholdText.Enabled = True
            GetThresholdLabel.Enabled = True
            GetLevelSlider.Enabled = False
            GetPressureLabel.Enabled = False
        End If
    End Sub
    Private Sub OnTrackValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetLevelSlider.ValueChanged
        ' The tooltip shows the raw slider value as a percentage.
        GetStatusTooltip.SetToolTip(GetLevelSlider, CStr(GetLevelSlider.Value) + " % der Bemessungstemperatur")
        ' The label shows the value as a fraction with two decimals, so a slider at 85 reads
        ' "0.85" (or "0,85" under a German culture).
        GetPressureLabel.Text = Format(GetLevelSlider.Value / 100, "#,##0.00")
    End Sub

    Private Sub OnPercentKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GetThresholdText.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub
    Private Sub OnTextBoxLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetThresholdText.Leave
        ' An emptied threshold box is refilled with the same caption text rather than left blank.
        If GetThresholdText.Text = String.Empty Then
            GetThresholdText.Text = "Mischform"
        End If
    End Sub
    Private Sub OnCodeKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ConsumptionBox.KeyPress
        ' In stage 7, space (code 32) is allowed as well as the keys IsNumericKey accepts; in
        ' every other stage only those keys are allowed.
        If DatabaseHelper.StageIndex = 7 Then
            If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) And Asc(e.KeyChar) <> 32 Then e.KeyChar = Chr(0)
        Else
            If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub OnCodeLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConsumptionBox.Leave
        If DatabaseHelper.StageIndex = 7 Then
            ' In stage 7, a five-character entry with no colon is split after its third character,
            ' so "12345" becomes "123:45"; entries of any other length are left unchanged.
            If ConsumptionBox.Text.Length = 5 And InStr(ConsumptionBox.Text, ":") = 0 Then
                ConsumptionBox.Text = Strings.Left(ConsumptionBox.Text, 3) + ":" + Strings.Right(ConsumptionBox.Text, 2)
                ConsumptionBox.SelectionStart = Len(ConsumptionBox.Text)
            End If
        End If
        ' The lookup runs on every leave, whatever the stage, using the text without surrounding
        ' spaces.
        MSenken.LookupPostalCode(Trim(ConsumptionBox.Text))
        MSenken.ReadFormIntoProfile()
    End Sub
#End Region

#Region "GWW"
    Private Sub OnExtraOptionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManualRadio.CheckedChanged
        ' Both radios' CheckedChanged events read ManualRadio, so the box ends up with the right
        ' state whichever event fires first.
        GetOutputText.Enabled = ManualRadio.Checked
    End Sub
    Private Sub OnExtraOptionSync(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetAutoRadio.CheckedChanged
        GetOutputText.Enabled = ManualRadio.Checked
    End Sub
    Private Sub OnEmptyTextCheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetOutputText.Leave
        If GetOutputText.Text = String.Empty Then
            ' Leaving the box empty falls back to the automatic option; if this unchecks
            ' ManualRadio, the handlers above then disable the box.
            GetAutoRadio.Checked = True
        End If
    End Sub
    Private Sub OnPlaceholderClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetOutputLabel.Click
    End Sub
    Private Sub OnPlaceholderEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetOutputGroup.Enter
    End Sub
    Private Sub OnAllowedKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles InputBox.KeyPress
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub
    Private Sub OnPlaceholderLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub OnAllowedCharKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TemperatureBox.KeyPress
        ' The current text is passed along so the check can take into account what the box already
        ' holds, not just the key.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TemperatureBox.Text) Then e.KeyChar = Chr(0)
    End Sub
#End Region

#Region "Optionen"
    Private Sub OnFinishClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetThirdCheckBox.Click
        ' Every click on the check box re-reads the whole form into the profile.
        MSenken.ReadFormIntoProfile()
    End Sub
    Private Sub OnInfoClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetPresetLabel.Click
        ' The message and its title come from two parallel string tables indexed by the same
        ' StepCounter, so they stay paired.
        Dim message As String = StringResources.StringTable065(FormTextLoader.StepCounter)
        MsgBox(message, MsgBoxStyle.Information, StringResources.StringTable064(FormTextLoader.StepCounter))
    End Sub
    Private Sub OnLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLink.LinkClicked
        HeatingActions.LoadHeatingDetails()
    End Sub
#End Region
    Private Sub OnSecondaryToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShadeRadio.CheckedChanged
        ' Same formatting as OnQuantityChanged, and it also runs when the radio is unchecked, so
        ' SeasonLabel is refreshed from WattBox either way.
        GetAutoPanel.Enabled = ShadeRadio.Checked
        If IsNumeric(WattBox.Text) Then
            WattBox.Text = Format(CLng(WattBox.Text), "#,##0")
            WattBox.SelectionStart = Len(WattBox.Text)
            SeasonLabel.Text = WattBox.Text
        Else
            SeasonLabel.Text = String.Empty
        End If
    End Sub
    Private Sub OnTertiaryToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles WinterRadio.CheckedChanged
        ' Mirrors OnSecondaryToggled for AreaBox and WinterLabel, and it likewise runs on both
        ' check and uncheck.
        GetManualPanel.Enabled = WinterRadio.Checked
        If IsNumeric(AreaBox.Text) Then
            AreaBox.Text = Format(CLng(AreaBox.Text), "#,##0")
            AreaBox.SelectionStart = Len(AreaBox.Text)
            WinterLabel.Text = AreaBox.Text
        Else
            WinterLabel.Text = String.Empty
        End If
    End Sub
End Class
