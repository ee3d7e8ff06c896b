Module FormTextLoader

    ''' <summary>
    ''' Assigns every caption and the page list of DetailsForm. All three variants write the same
    ''' set of controls, so switching between them leaves no text from the previous set behind. This
    ''' one differs from the other two only in TabPageTwo's caption.
    ''' </summary>
    Public Sub LoadDetailsLabelsFirst()
        ' My.Forms returns the default instance and creates it if none exists or it was disposed.
        ' Calling this before the window is shown builds the form without displaying it. A
        ' DetailsForm created with New elsewhere is not affected. The controls must be touched
        ' from the thread that created the form.
        With My.Forms.DetailsForm
            .TabPageSeven.Text = "Measurement Electrical"
            .GetOptionsGroup.Text = "Measurement Thermal"
            .GetSelectionGroup.Text = "Plant Electrical"
            .GetTabPage.Text = "Plant Natural Gas"
            .GetSummaryGroup.Text = "Plant Heat Storage"
            .TabPageSix.Text = "Plant Heat Consumer"
            .Button05.Text = "Plant Addition Energysources"
            .GetFirstLabel.Text = "Plant"
            .CheckBox01.Text = "Financial Fueling"
            .GetSecondRadio.Text = "Financial General"
            .GetThirdCheck.Text = "Maintenance Turnover"
            .GetSecondCheck.Text = "Model Operation"
            .GetFirstCheck.Text = "Plant Heat Exchanger"
            .GetThirdLabel.Text = "Measurement Temperature"
            .WeatherTab.Text = "Weather"
            .TabPageFour.Text = "Load manager"
            ' Clearing first keeps the list at exactly two entries when any of the three variants
            ' runs more than once or after another. Without it, each call would append the pair
            ' again. Clearing also drops the current selection.
            .GetPageComboBox.Items.Clear()
            ' All three variants add the same two entries in the same order. Code reading
            ' SelectedIndex sees 0 for "Plant Electrical" and 1 for "Measurement Thermal"
            ' whichever variant ran.
            .GetPageComboBox.Items.AddRange({"Plant Electrical", "Measurement Thermal"})
            .TabPageOne.Text = "Plant Cooler"
            .GetTitleLabel.Text = "Software Model Explanation"
            .Label19.Text = "Ecology"
            .LabelTwo.Text = "Plant Heat"
            .LabelThree.Text = "Maintenance Costs"
            .MaintenanceGeneralLabel.Text = "Maintenance General"

            .LabelSix.Text = "Gas Distributor"
            .LabelSeven.Text = "BSH Bunker"
            .LabelEight.Text = "Maintanance overview"

            .LabelThirteen.Text = "Gas Bunker"
            ' This is the only caption in which this variant differs; the other two show
            ' "Preparations" here.
            .TabPageTwo.Text = "Electric grid sales"
            .TabPageFive.Text = "Full Analysis"
            .TabPageThree.Text = "Heating timing"
            .GetSortCheckBox.Text = "Cooling timing"
            .GetSecondGroup.Text = "Electric grid sales"
            .Button01.Text = "Selfuse electric"
            .Label05.Text = "Load cycles gas day"
            .Label10.Text = "Modulation efficiency heating"
            .Label09.Text = "Modulation efficiency elktric"
            .EfficiencyDemandLabel.Text = "Efficiency and demand"
            .GetSixteenthLabel.Text = "Power developement"
            .GetEighteenthLabel.Text = "Heating curves related"
            .Label02.Text = "Produced heat and demand"
            .Label08.Text = "Cooler delivery"
            .GetDetailsTab.Text = "Foerderungen"
            .GroupBox02.Text = "Exhaust Gas Purifying"
            .Label18.Text = "Modulation efficiency heating"
            .Label13.Text = "Efficiency and demand"
            .GetFourteenthLabel.Text = "Produced heat and demand"
            .GroupBox01.Text = "Cooler delivery"
            .Label17.Text = "Modulation efficiency heating"
            .Label16.Text = "Efficiency and demand"
            .GetFourthLabel.Text = "Produced heat and demand"
            .GetFirstGroup.Text = "Electric grid sales"
            .GetOptionOneRadio.Text = "Thermal Storage supply heating"
            .Button06.Text = "Selfuse electric"

            .StorageDemandLabel.Text = "Thermal Storage demand heating"
            .Label21.Text = "Power developement"
            .Label23.Text = "Heating curves related"
            .Label25.Text = "Produced heat and demand"
            .GetTenthLabel.Text = "Modulation efficiency heating"
            .GetTwelfthLabel.Text = "Efficiency and demand"
            .GetFifthLabel.Text = "Load cycles gas day"
            .ElectricModulationLabel.Text = "Modulation efficiency elktric"
            .GetEighthLabel.Text = "Cooler delivery"

            .ButtonOne.Text = "Summary"
            .GetSecondButton.Text = "Result per hour"
            .GetThirdButton.Text = "Result dayly mean"


            .MaintenanceScheduleButton.Text = "Maintanance Schedule"
        End With
    End Sub


    ''' <summary>
    ''' Produces the same visible texts as LoadDetailsLabelsThird. It differs from
    ''' LoadDetailsLabelsFirst only in TabPageTwo. Label21 is filled by copying instead of by a
    ''' literal.
    ''' </summary>
    Public Sub LoadDetailsLabelsSecond()
        With My.Forms.DetailsForm
            .TabPageSeven.Text = "Measurement Electrical"
            .GetOptionsGroup.Text = "Measurement Thermal"
            .GetSelectionGroup.Text = "Plant Electrical"
            .GetTabPage.Text = "Plant Natural Gas"
            .GetSummaryGroup.Text = "Plant Heat Storage"
            .TabPageSix.Text = "Plant Heat Consumer"
            .Button05.Text = "Plant Addition Energysources"
            .GetFirstLabel.Text = "Plant"
            .CheckBox01.Text = "Financial Fueling"
            .GetSecondRadio.Text = "Financial General"
            .GetThirdCheck.Text = "Maintenance Turnover"
            .GetSecondCheck.Text = "Model Operation"
            .GetFirstCheck.Text = "Plant Heat Exchanger"
            .GetThirdLabel.Text = "Measurement Temperature"
            .WeatherTab.Text = "Weather"
            .TabPageFour.Text = "Load manager"
            .GetPageComboBox.Items.Clear()
            .GetPageComboBox.Items.AddRange({"Plant Electrical", "Measurement Thermal"})
            .TabPageOne.Text = "Plant Cooler"
            .GetTitleLabel.Text = "Software Model Explanation"
            .Label19.Text = "Ecology"
            .LabelTwo.Text = "Plant Heat"
            .LabelThree.Text = "Maintenance Costs"
            .MaintenanceGeneralLabel.Text = "Maintenance General"

            .LabelSix.Text = "Gas Distributor"
            .LabelSeven.Text = "BSH Bunker"
            .LabelEight.Text = "Maintanance overview"

            .LabelThirteen.Text = "Gas Bunker"
            ' This differs from LoadDetailsLabelsFirst, which shows "Electric grid sales" on this
            ' page.
            .TabPageTwo.Text = "Preparations"
            .TabPageFive.Text = "Full Analysis"
            .TabPageThree.Text = "Heating timing"
            .GetSortCheckBox.Text = "Cooling timing"
            .GetSecondGroup.Text = "Electric grid sales"
            .Button01.Text = "Selfuse electric"
            .Label05.Text = "Load cycles gas day"
            .Label10.Text = "Modulation efficiency heating"
            .Label09.Text = "Modulation efficiency elktric"
            .EfficiencyDemandLabel.Text = "Efficiency and demand"
            .GetSixteenthLabel.Text = "Power developement"
            .GetEighteenthLabel.Text = "Heating curves related"
            .Label02.Text = "Produced heat and demand"
            .Label08.Text = "Cooler delivery"
            .GetDetailsTab.Text = "Foerderungen"
            .GroupBox02.Text = "Exhaust Gas Purifying"
            .Label18.Text = "Modulation efficiency heating"
            .Label13.Text = "Efficiency and demand"
            .GetFourteenthLabel.Text = "Produced heat and demand"
            .GroupBox01.Text = "Cooler delivery"
            .Label17.Text = "Modulation efficiency heating"
            .Label16.Text = "Efficiency and demand"
            .GetFourthLabel.Text = "Produced heat and demand"
            .GetFirstGroup.Text = "Electric grid sales"
            .GetOptionOneRadio.Text = "Thermal Storage supply heating"
            .Button06.Text = "Selfuse electric"

            .StorageDemandLabel.Text = "Thermal Storage demand heating"
            ' This copies whatever GetSixteenthLabel shows at this moment, so it must stay below
            ' the line that sets GetSixteenthLabel. Moved above it, Label21 would keep the caption
            ' left by whichever variant ran before. In this order it reads "Power developement",
            ' the same text the other two variants assign directly.
            .Label21.Text = .GetSixteenthLabel.Text
            .Label23.Text = "Heating curves related"
            .Label25.Text = "Produced heat and demand"
            .GetTenthLabel.Text = "Modulation efficiency heating"
            .GetTwelfthLabel.Text = "Efficiency and demand"
            .GetFifthLabel.Text = "Load cycles gas day"
            .ElectricModulationLabel.Text = "Modulation efficiency elktric"
            .GetEighthLabel.Text = "Cooler delivery"

            .ButtonOne.Text = "Summary"
            .GetSecondButton.Text = "Result per hour"
            .GetThirdButton.Text = "Result dayly mean"

            .MaintenanceScheduleButton.Text = "Maintanance Schedule"
        End With
    End Sub

    ''' <summary>
    ''' Ends with exactly the same captions as LoadDetailsLabelsSecond; only Label21 is assigned
    ''' literally here. A caption change meant for both must be made in both.
    ''' </summary>
    Public Sub LoadDetailsLabelsThird()
        With My.Forms.DetailsForm
            .TabPageSeven.Text = "Measurement Electrical"
            .GetOptionsGroup.Text = "Measurement Thermal"
            .GetSelectionGroup.Text = "Plant Electrical"
            .GetTabPage.Text = "Plant Natural Gas"
            .GetSummaryGroup.Text = "Plant Heat Storage"
            .TabPageSix.Text = "Plant Heat Consumer"
            .Button05.Text = "Plant Addition Energysources"
            .GetFirstLabel.Text = "Plant"
            .CheckBox01.Text = "Financial Fueling"
            .GetSecondRadio.Text = "Financial General"
            .GetThirdCheck.Text = "Maintenance Turnover"
            .GetSecondCheck.Text = "Model Operation"
            .GetFirstCheck.Text = "Plant Heat Exchanger"
            .GetThirdLabel.Text = "Measurement Temperature"
            .WeatherTab.Text = "Weather"
            .TabPageFour.Text = "Load manager"
            .GetPageComboBox.Items.Clear()
            .GetPageComboBox.Items.AddRange({"Plant Electrical", "Measurement Thermal"})
            .TabPageOne.Text = "Plant Cooler"
            .GetTitleLabel.Text = "Software Model Explanation"
            .Label19.Text = "Ecology"
            .LabelTwo.Text = "Plant Heat"
            .LabelThree.Text = "Maintenance Costs"
            .MaintenanceGeneralLabel.Text = "Maintenance General"

            .LabelSix.Text = "Gas Distributor"
            .LabelSeven.Text = "BSH Bunker"
            .LabelEight.Text = "Maintanance overview"


            .LabelThirteen.Text = "Gas Bunker"
            .TabPageTwo.Text = "Preparations"
            .TabPageFive.Text = "Full Analysis"
            .TabPageThree.Text = "Heating timing"
            .GetSortCheckBox.Text = "Cooling timing"
            .GetSecondGroup.Text = "Electric grid sales"
            .Button01.Text = "Selfuse electric"
            .Label05.Text = "Load cycles gas day"
            .Label10.Text = "Modulation efficiency heating"
            .Label09.Text = "Modulation efficiency elktric"
            .EfficiencyDemandLabel.Text = "Efficiency and demand"
            .GetSixteenthLabel.Text = "Power developement"
            .GetEighteenthLabel.Text = "Heating curves related"
            .Label02.Text = "Produced heat and demand"
            .Label08.Text = "Cooler delivery"
            .GetDetailsTab.Text = "Foerderungen"
            .GroupBox02.Text = "Exhaust Gas Purifying"
            .Label18.Text = "Modulation efficiency heating"
            .Label13.Text = "Efficiency and demand"
            .GetFourteenthLabel.Text = "Produced heat and demand"
            .GroupBox01.Text = "Cooler delivery"
            .Label17.Text = "Modulation efficiency heating"
            .Label16.Text = "Efficiency and demand"
            .GetFourthLabel.Text = "Produced heat and demand"
            .GetFirstGroup.Text = "Electric grid sales"
            .GetOptionOneRadio.Text = "Thermal Storage supply heating"
            .Button06.Text = "Selfuse electric"

            .StorageDemandLabel.Text = "Thermal Storage demand heating"
            .Label21.Text = "Power developement"
            .Label23.Text = "Heating curves related"
            .Label25.Text = "Produced heat and demand"
            .GetTenthLabel.Text = "Modulation efficiency heating"
            .GetTwelfthLabel.Text = "Efficiency and demand"
            .GetFifthLabel.Text = "Load cycles gas day"
            .ElectricModulationLabel.Text = "Modulation efficiency elktric"
            .GetEighthLabel.Text = "Cooler delivery"

            .ButtonOne.Text = "Summary"
            .GetSecondButton.Text = "Result per hour"
            .GetThirdButton.Text = "Result dayly mean"

            .MaintenanceScheduleButton.Text = "Maintanance Schedule"
        End With
    End Sub

    ''' <summary>
    ''' Assigns the captions, tooltips and window title of FLastgangGenerator.
    ''' LoadGeneratorLabelsAlternate writes exactly the same controls and tooltips, so either call
    ''' fully replaces the other's texts. Like the detail loaders, this goes through the My.Forms
    ''' default instance and creates it if needed.
    ''' </summary>
    Public Sub LoadGeneratorLabels()
        With My.Forms.FLastgangGenerator
            .GetGroupBox1.Text = "Observation period"
            .GetButton22.Text = "Start"
            .GetButton3.Text = "End"
            .GetButton12.Text = "Edit Laps"
            .GetGroupBox2.Text = "Changing laps"
            .GetTabPage5.Text = "Equity"
            .LapChangeDefinitionLabel.Text = "defined as a change of laps"
            .RunTimePerYearLabel.Text = "Totol run time h per year"
            .GetButton9.Text = "Gas absolut"
            .GetTabPage1.Text = "Electrical"
            .GetGroupBox19.Text = "absolut"
            .GetLabel1.Text = "relativ to power"
            .GetLabel17.Text = "costs"
            .GetLabel110.Text = "scale of costs by inverted quartils"
            .GetLabel22.Text = "compute run time in quartils"
            .GetLabel122.Text = "price"
            .HeatStorageLabel.Text = "absolut heat storage"
            .GetGroupBox12.Text = "per laps"
            .GetCheckBox1.Text = "per wash"
            .CheckBoxSlot60.Text = "base price"
            .GetGroupBox32.Text = "Standby electrical"
            .GetButton4.Text = "Start"
            .GetButton53.Text = "End"
            .GetButton6.Text = "Edit Laps"
            .GetGroupBox42.Text = "revenues of heating season"
            .GetButton15.Text = "Open Runtime Editor"
            .GetTabPage2.Text = "Select BSH Class for Lastprofile"

            ' SetToolTip replaces any earlier tooltip text for the same control. This holds as
            ' long as both variants use the same ToolTip component, so the last variant called
            ' decides what is shown.
            .GetToolTip1.SetToolTip(.PresetLapsButton, "Select if you want to start the heating season defined by the preset laps")
            .GetToolTip1.SetToolTip(.GetButton13, "Select if you want to start the heating season defined by the full load hours equal to 2000")
            .GetGroupBox62.Text = "Selected Timespan:"
            .TimespanDaysLabel.Text = "Days:"
            .GetTabPage3.Text = "Hours:"
            .GetToolTip1.SetToolTip(.GetButton11, "Select if you want to start the heating season defined by a set gas price in the range of ordering the BSH for a BHKW")
            .GetToolTip1.SetToolTip(.GetButton5, "Select if you want to start the heating season defined by last day of gas orderinn for the BSH for a BHKW")
            .GetGroupBox7.Text = "Selected Profile:"
            .GetButton52.Text = "Days:"
            .GetGroupBox4.Text = "Hours:"

            .GetButton1.Text = "Start"
            .GetButton2.Text = "End"
            .GetButton32.Text = "Edit Laps"

            .GetTabPage4.Text = "Minimal Load hours:"
            .GetGroupBox52.Text = "Laps per:"
            .GetGroupBox6.Text = "Quote start value (q1):"
            .GetGroupBox22.Text = "Quote target value (q4):"
            .GetCheckBox32.Text = "Growth limit (ZS):"
            .GetGroupBox17.Text = "Decrease limit (ZN):"
            .GetLabel16.Text = "Gradient railing (SF):"
            .GetGroupBox16.Text = "Length minimal laps per year:"
            .GetLabel152.Text = "Laps per day corrosion:"
            .GetLabel8.Text = "isolating constant:"
            .GetLabel132.Text = "Isolation temp. day side:"
            .GetGroupBox3.Text = "Isolation temp. night side:"
            .GetLabel3.Text = "Saw amplitude:"
            .GetLabel5.Text = "absolut heat storage"
            .GetLabel7.Text = "Price minimum:"
            .GetGroupBox5.Text = "Temp. Weighting:"
            .GetLabel162.Text = "Laps per full year:"
            .GetLabel173.Text = "Price Gas"
            ' The unit caption is identical in both generator variants; the gas price field beside
            ' GetLabel173 is labelled in ct./kWh either way.
            .GetLabel18.Text = "ct./kWh"
            .GetRadioButton1.Text = "Load hours min. mode 1:"
            .GetRadioButton2.Text = "Laps per full day:"
            .GetGroupBox8.Text = "Load hours mode 4:"
            ' The window title is the same in both generator variants; only the inner captions
            ' change.
            .Text = "Create a lastprofile from scratch"
        End With
    End Sub

    ''' <summary>
    ''' This writes the same controls as LoadGeneratorLabels, including the four tooltips and the
    ''' window title. Switching to it therefore overwrites every caption set by the other variant.
    ''' </summary>
    Public Sub LoadGeneratorLabelsAlternate()
        With My.Forms.FLastgangGenerator
            .GetGroupBox1.Text = "Observation period"
            .GetButton22.Text = "Beginning"
            .GetButton3.Text = "End"
            .GetButton12.Text = "Edit laps"
            .GetGroupBox2.Text = "Start lap change"
            .GetTabPage5.Text = "Balance between..."
            ' Unlike the rest of this variant, this caption is not in English.
            .LapChangeDefinitionLabel.Text = "Definiert als Laps Änderung"
            .RunTimePerYearLabel.Text = "Total laps per year"
            .GetButton9.Text = "Gas absolut"
            .GetTabPage1.Text = "Power"
            .GetGroupBox19.Text = "absolut"
            .GetLabel1.Text = "relativ to power"
            .GetLabel17.Text = "costs"
            .GetLabel110.Text = "compute costs relative on montly costs"
            .GetLabel22.Text = "compute run time in quartils"
            .GetLabel122.Text = "price"
            .HeatStorageLabel.Text = "absolut heat storage"
            .GetGroupBox12.Text = "day side"
            .GetCheckBox1.Text = "night side"
            .CheckBoxSlot60.Text = "base price"
            .GetGroupBox32.Text = "Standby el. power"
            .GetButton4.Text = "Beginning"
            .GetButton53.Text = "End"
            .GetButton6.Text = "Edit laps"
            .GetGroupBox42.Text = "revenues per heating season"
            .GetButton15.Text = "open duration time editor"
            .GetTabPage2.Text = "Select class BLB"


            ' These four calls overwrite the longer tooltips from LoadGeneratorLabels. Because "."
            ' is not empty, the controls still show a tooltip, holding just that character.
            .GetToolTip1.SetToolTip(.PresetLapsButton, ".")
            .GetToolTip1.SetToolTip(.GetButton13, ".")
            .GetGroupBox62.Text = "Selected..."
            .TimespanDaysLabel.Text = "Days"
            .GetTabPage3.Text = "hours"
            .GetToolTip1.SetToolTip(.GetButton11, ".")
            .GetToolTip1.SetToolTip(.GetButton5, ".")

            .GetGroupBox7.Text = "selected profile"
            .GetButton52.Text = "Days"
            .GetGroupBox4.Text = "hours"

            .GetButton1.Text = "Beginning"
            .GetButton2.Text = "End"
            .GetButton32.Text = "Edit laps"

            .GetTabPage4.Text = "min. full load hours:"
            .GetGroupBox52.Text = "laps per:"

            ' In this variant several captions name the percentile quotes and margins directly. In
            ' LoadGeneratorLabels the same controls carry the q1, q4, ZS, ZN and SF abbreviations.
            .GetGroupBox6.Text = "percentil quote q1"
            .GetGroupBox22.Text = "percentil quote q4"
            .GetCheckBox32.Text = "increment marge"
            .GetGroupBox17.Text = "decrement marge"
            .GetLabel16.Text = "gradient marge"
            .GetGroupBox16.Text = "min. length of laps/year"
            ' GetLabel152 gets the same text as GetLabel16 in this variant, while
            ' LoadGeneratorLabels gives the two different captions.
            .GetLabel152.Text = "gradient marge"

            .GetLabel8.Text = "insulation constant"
            .GetLabel132.Text = "insulation temp. day"
            .GetGroupBox3.Text = "insulation temp. night"
            .GetLabel3.Text = "saw amplitude"

            .GetLabel5.Text = "laps length"
            .GetLabel7.Text = "price length"
            .GetGroupBox5.Text = "temp influence"

            .GetLabel162.Text = "laps/per full year"
            .GetLabel173.Text = "gas price"
            .GetLabel18.Text = "ct./kWh"

            .GetRadioButton1.Text = "min. load hours (mode 1)"


            .GetRadioButton2.Text = "laps/full day"
            .GetGroupBox8.Text = "load hours (mode 4)"

            .Text = "Create a lastprofile from scratch"
        End With
    End Sub

End Module
