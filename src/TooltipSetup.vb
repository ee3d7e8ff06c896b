Module TooltipSetup

    ''' <summary>
    ''' Every text is picked by the same FormTextLoader.StepCounter index. Call this again after
    ''' that index changes so all forms switch together. SetToolTip replaces a control's earlier
    ''' text, so repeated calls do not stack. Touching each My.Forms entry creates that form's
    ''' default instance if none exists yet.
    ''' </summary>
    Public Sub ApplyTooltips()
        With My.Forms.Hauptform
            .GetToolTip1.SetToolTip(.GetButton5, StringResources.TipButton5(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetButton4, StringResources.TipButton4(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetTextBox5, StringResources.TipTextBox5(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetTextBox6, StringResources.TipTextBox6(FormTextLoader.StepCounter))
            ' The cancel text is shared by two buttons.
            .GetToolTip1.SetToolTip(.ThirdButton, StringResources.TipCancel(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.CancelButton, StringResources.TipCancel(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetButton8, StringResources.TipButton8(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetButton9, StringResources.TipButton9(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetOptionControl, StringResources.TipOption(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.FilterTextBox, StringResources.TipFilter(FormTextLoader.StepCounter))
            ' One selection text covers the combo box, the check box and the label.
            .GetToolTip1.SetToolTip(.GetFirstComboBox, StringResources.TipSelection(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetSecondCheckBox, StringResources.TipSelection(FormTextLoader.StepCounter))
            .GetToolTip1.SetToolTip(.GetFirstLabel, StringResources.TipSelection(FormTextLoader.StepCounter))
        End With
        With My.Forms.FPreisBrennstoff
            .ToolTip1.SetToolTip(.TextBox2, StringResources.TipPrice(FormTextLoader.StepCounter))
        End With
        With My.Forms.FWaermeSynth
            .GetHelpTooltip.SetToolTip(.GetPresetCombo, StringResources.TipPreset(FormTextLoader.StepCounter))
            .GetHelpTooltip.SetToolTip(.ProfileCombo, StringResources.TipProfile(FormTextLoader.StepCounter))
            .GetHelpTooltip.SetToolTip(.InputBox, StringResources.TipInput(FormTextLoader.StepCounter))
        End With
        With My.Forms.OptionsForm
            ' Reuses the preset text from FWaermeSynth.
            .ToolTip1.SetToolTip(.get_SecondComboBox, StringResources.TipPreset(FormTextLoader.StepCounter))
        End With
        With My.Forms.FWaermeEinheit
            .ToolTip1.SetToolTip(.TextBox1, StringResources.TipUnit(FormTextLoader.StepCounter))
        End With
        With My.Forms.LocalizedForm
            .ToolTip1.SetToolTip(.HintControl, StringResources.TipHint(FormTextLoader.StepCounter))
        End With
    End Sub

End Module
