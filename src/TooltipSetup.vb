''' <summary>
''' Assigns hover tips to controls on six forms, taking each text from a StringResources array at
''' the position FormTextLoader.StepCounter. SetToolTip stores the string at call time, so the tips
''' change only when this is called again after the counter changes.
''' </summary>
Module TooltipSetup

    Public Sub ApplyTooltips()
        With My.Forms.Hauptform
            .ToolTip1.SetToolTip(.Button5, StringResources.TipButton5(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.Button4, StringResources.TipButton4(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.TextBox5, StringResources.TipTextBox5(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.TextBox6, StringResources.TipTextBox6(FormTextLoader.StepCounter))
            ' Button2 and Button19 share the same cancel text.
            .ToolTip1.SetToolTip(.Button2, StringResources.TipCancel(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.Button19, StringResources.TipCancel(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.Button8, StringResources.TipButton8(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.Button9, StringResources.TipButton9(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.OptionControl, StringResources.TipOption(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.TextBox33, StringResources.TipFilter(FormTextLoader.StepCounter))
            ' ComboBox2, SecondCheckBox and Label3 share one text, so hovering any of them shows
            ' the same hint.
            .ToolTip1.SetToolTip(.ComboBox2, StringResources.TipSelection(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.SecondCheckBox, StringResources.TipSelection(FormTextLoader.StepCounter))
            .ToolTip1.SetToolTip(.Label3, StringResources.TipSelection(FormTextLoader.StepCounter))
        End With
        With My.Forms.FPreisBrennstoff
            .ToolTip1.SetToolTip(.TextBox2, StringResources.TipPrice(FormTextLoader.StepCounter))
        End With
        ' FWaermeSynth uses its own HelpTooltip component instead of a ToolTip1.
        With My.Forms.FWaermeSynth
            ' The preset text is reused for the second combo box on OptionsForm below.
            .HelpTooltip.SetToolTip(.GetPresetCombo, StringResources.TipPreset(FormTextLoader.StepCounter))
            .HelpTooltip.SetToolTip(.ProfileCombo, StringResources.TipProfile(FormTextLoader.StepCounter))
            .HelpTooltip.SetToolTip(.InputBox, StringResources.TipInput(FormTextLoader.StepCounter))
        End With
        With My.Forms.OptionsForm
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
