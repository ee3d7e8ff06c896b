''' <summary>
''' Assigns fixed display text to the controls of two forms, reached through their My.Forms default
''' instances, so no state is kept here beyond what each form holds. The three DetailsForm loaders
''' write the same set of controls, and the two FLastgangGenerator loaders also write one shared set
''' of controls, so whichever loader in a group runs last decides every caption it touches. Of the
''' DetailsForm loaders, the first gives TabPageTwo a different caption from the other two. The
''' second copies Label21 from SixteenthLabel, so its order of assignments matters. The generator
''' loaders differ in wording, and the alternate one replaces the tooltips with a single period.
''' </summary>
Module FormTextLoader

    ''' <summary>
    ''' Writes the first set of DetailsForm captions. Each assignment overwrites the control's
    ''' current Text, so calling this after another Details loader undoes that loader's texts. The
    ''' result matches LoadDetailsLabelsThird except for TabPageTwo.
    ''' </summary>
    Public Sub LoadDetailsLabelsFirst()
        ' My.Forms.DetailsForm yields the project's default instance and creates it on first
        ' access if none exists, so these texts land on the same instance that code later shows
        ' through My.Forms, not on a separately constructed DetailsForm.
        With My.Forms.DetailsForm
            ' Tab pages, group boxes, check boxes, radio buttons and buttons all take their
            ' caption through Text, so one kind of assignment serves every control in this block.
            .TabPageSeven.Text = "Measurement Electrical"
            .OptionsGroup.Text = "Measurement Thermal"
            .SelectionGroup.Text = "Plant Electrical"
            .TabPage.Text = "Plant Natural Gas"
            .SummaryGroup.Text = "Plant Heat Storage"
            .TabPageSix.Text = "Plant Heat Consumer"
            .Button05.Text = "Plant Addition Energysources"
            .FirstLabel.Text = "Plant"
            .CheckBox01.Text = "Financial Fueling"
            .SecondRadio.Text = "Financial General"
            .ThirdCheck.Text = "Maintenance Turnover"
            .SecondCheck.Text = "Model Operation"
            .FirstCheck.Text = "Plant Heat Exchanger"
            .ThirdLabel.Text = "Measurement Temperature"
            .RangeLabel.Text = "Weather"
            .TabPageFour.Text = "Load manager"
            ' Clearing first keeps the combo box at exactly two entries when a loader is called
            ' more than once; without it, each call would append another pair. Clearing also drops
            ' any current selection, so code that reads the selected item must cope with nothing
            ' selected after this runs.
            .PageComboBox.Items.Clear()
            ' The array order fixes the indices, with "Plant Electrical" at 0 and "Measurement
            ' Thermal" at 1, so any code that picks an entry by index depends on this order.
            .PageComboBox.Items.AddRange({"Plant Electrical", "Measurement Thermal"})
            .TabPageOne.Text = "Plant Cooler"
            .TitleLabel.Text = "Software Model Explanation"
            .Label19.Text = "Ecology"
            .LabelTwo.Text = "Plant Heat"
            .LabelThree.Text = "Maintenance Costs"
            .LabelFour.Text = "Maintenance General"

            .LabelSix.Text = "Gas Distributor"
            .LabelSeven.Text = "BSH Bunker"
            .LabelEight.Text = "Maintanance overview"

            .LabelThirteen.Text = "Gas Bunker"
            ' This is the one caption in which this loader differs from LoadDetailsLabelsThird,
            ' where TabPageTwo reads "Preparations" instead.
            .TabPageTwo.Text = "Electric grid sales"
            .TabPageFive.Text = "Full Analysis"
            .TabPageThree.Text = "Heating timing"
            .SortCheckBox.Text = "Cooling timing"
            .SecondGroup.Text = "Electric grid sales"
            .Button01.Text = "Selfuse electric"
            .Label05.Text = "Load cycles gas day"
            .Label10.Text = "Modulation efficiency heating"
            .Label09.Text = "Modulation efficiency elktric"
            .Label04.Text = "Efficiency and demand"
            .SixteenthLabel.Text = "Power developement"
            .EighteenthLabel.Text = "Heating curves related"
            .Label02.Text = "Produced heat and demand"
            .Label08.Text = "Cooler delivery"
            .DetailsTab.Text = "Foerderungen"
            .GroupBox02.Text = "Exhaust Gas Purifying"
            .Label18.Text = "Modulation efficiency heating"
            .Label13.Text = "Efficiency and demand"
            .FourteenthLabel.Text = "Produced heat and demand"
            .GroupBox01.Text = "Cooler delivery"
            .Label17.Text = "Modulation efficiency heating"
            .Label16.Text = "Efficiency and demand"
            .FourthLabel.Text = "Produced heat and demand"
            .FirstGroup.Text = "Electric grid sales"
            .OptionOneRadio.Text = "Thermal Storage supply heating"
            .Button06.Text = "Selfuse electric"

            .OptionTwoRadio.Text = "Thermal Storage demand heating"
            .Label21.Text = "Power developement"
            .Label23.Text = "Heating curves related"
            .Label25.Text = "Produced heat and demand"
            .TenthLabel.Text = "Modulation efficiency heating"
            .TwelfthLabel.Text = "Efficiency and demand"
            .FifthLabel.Text = "Load cycles gas day"
            .Label26.Text = "Modulation efficiency elktric"
            .EighthLabel.Text = "Cooler delivery"

            ' These three buttons get result-view captions. They are written identically in all
            ' three Details loaders.
            .ButtonOne.Text = "Summary"
            .SecondButton.Text = "Result per hour"
            .ThirdButton.Text = "Result dayly mean"


            .Button04.Text = "Maintanance Schedule"
        End With
    End Sub


    ''' <summary>
    ''' Writes the same DetailsForm controls with the same texts as LoadDetailsLabelsThird. The
    ''' visible result is also the same, because the copied Label21 value equals the literal the
    ''' third loader uses.
    ''' </summary>
    Public Sub LoadDetailsLabelsSecond()
        With My.Forms.DetailsForm
            .TabPageSeven.Text = "Measurement Electrical"
            .OptionsGroup.Text = "Measurement Thermal"
            .SelectionGroup.Text = "Plant Electrical"
            .TabPage.Text = "Plant Natural Gas"
            .SummaryGroup.Text = "Plant Heat Storage"
            .TabPageSix.Text = "Plant Heat Consumer"
            .Button05.Text = "Plant Addition Energysources"
            .FirstLabel.Text = "Plant"
            .CheckBox01.Text = "Financial Fueling"
            .SecondRadio.Text = "Financial General"
            .ThirdCheck.Text = "Maintenance Turnover"
            .SecondCheck.Text = "Model Operation"
            .FirstCheck.Text = "Plant Heat Exchanger"
            .ThirdLabel.Text = "Measurement Temperature"
            .RangeLabel.Text = "Weather"
            .TabPageFour.Text = "Load manager"
            .PageComboBox.Items.Clear()
            .PageComboBox.Items.AddRange({"Plant Electrical", "Measurement Thermal"})
            .TabPageOne.Text = "Plant Cooler"
            .TitleLabel.Text = "Software Model Explanation"
            .Label19.Text = "Ecology"
            .LabelTwo.Text = "Plant Heat"
            .LabelThree.Text = "Maintenance Costs"
            .LabelFour.Text = "Maintenance General"

            .LabelSix.Text = "Gas Distributor"
            .LabelSeven.Text = "BSH Bunker"
            .LabelEight.Text = "Maintanance overview"

            .LabelThirteen.Text = "Gas Bunker"
            ' Gives TabPageTwo the "Preparations" caption, which the second and third loaders
            ' share and the first does not.
            .TabPageTwo.Text = "Preparations"
            .TabPageFive.Text = "Full Analysis"
            .TabPageThree.Text = "Heating timing"
            .SortCheckBox.Text = "Cooling timing"
            .SecondGroup.Text = "Electric grid sales"
            .Button01.Text = "Selfuse electric"
            .Label05.Text = "Load cycles gas day"
            .Label10.Text = "Modulation efficiency heating"
            .Label09.Text = "Modulation efficiency elktric"
            .Label04.Text = "Efficiency and demand"
            .SixteenthLabel.Text = "Power developement"
            .EighteenthLabel.Text = "Heating curves related"
            .Label02.Text = "Produced heat and demand"
            .Label08.Text = "Cooler delivery"
            .DetailsTab.Text = "Foerderungen"
            .GroupBox02.Text = "Exhaust Gas Purifying"
            .Label18.Text = "Modulation efficiency heating"
            .Label13.Text = "Efficiency and demand"
            .FourteenthLabel.Text = "Produced heat and demand"
            .GroupBox01.Text = "Cooler delivery"
            .Label17.Text = "Modulation efficiency heating"
            .Label16.Text = "Efficiency and demand"
            .FourthLabel.Text = "Produced heat and demand"
            .FirstGroup.Text = "Electric grid sales"
            .OptionOneRadio.Text = "Thermal Storage supply heating"
            .Button06.Text = "Selfuse electric"

            .OptionTwoRadio.Text = "Thermal Storage demand heating"
            ' Label21 takes SixteenthLabel's text, which this same call set earlier to "Power
            ' developement", so Label21 ends up with that string. If this line moved above that
            ' earlier assignment, Label21 would copy whatever SixteenthLabel held before the call,
            ' such as its designer text or a previous loader's value.
            .Label21.Text = .SixteenthLabel.Text
            .Label23.Text = "Heating curves related"
            .Label25.Text = "Produced heat and demand"
            .TenthLabel.Text = "Modulation efficiency heating"
            .TwelfthLabel.Text = "Efficiency and demand"
            .FifthLabel.Text = "Load cycles gas day"
            .Label26.Text = "Modulation efficiency elktric"
            .EighthLabel.Text = "Cooler delivery"

            .ButtonOne.Text = "Summary"
            .SecondButton.Text = "Result per hour"
            .ThirdButton.Text = "Result dayly mean"

            .Button04.Text = "Maintanance Schedule"
        End With
    End Sub

    ''' <summary>
    ''' Writes the same controls as the other two Details loaders. It uses a literal for Label21, so
    ''' its result does not depend on the order of its assignments.
    ''' </summary>
    Public Sub LoadDetailsLabelsThird()
        With My.Forms.DetailsForm
            .TabPageSeven.Text = "Measurement Electrical"
            .OptionsGroup.Text = "Measurement Thermal"
            .SelectionGroup.Text = "Plant Electrical"
            .TabPage.Text = "Plant Natural Gas"
            .SummaryGroup.Text = "Plant Heat Storage"
            .TabPageSix.Text = "Plant Heat Consumer"
            .Button05.Text = "Plant Addition Energysources"
            .FirstLabel.Text = "Plant"
            .CheckBox01.Text = "Financial Fueling"
            .SecondRadio.Text = "Financial General"
            .ThirdCheck.Text = "Maintenance Turnover"
            .SecondCheck.Text = "Model Operation"
            .FirstCheck.Text = "Plant Heat Exchanger"
            .ThirdLabel.Text = "Measurement Temperature"
            .RangeLabel.Text = "Weather"
            .TabPageFour.Text = "Load manager"
            .PageComboBox.Items.Clear()
            .PageComboBox.Items.AddRange({"Plant Electrical", "Measurement Thermal"})
            .TabPageOne.Text = "Plant Cooler"
            .TitleLabel.Text = "Software Model Explanation"
            .Label19.Text = "Ecology"
            .LabelTwo.Text = "Plant Heat"
            .LabelThree.Text = "Maintenance Costs"
            .LabelFour.Text = "Maintenance General"

            .LabelSix.Text = "Gas Distributor"
            .LabelSeven.Text = "BSH Bunker"
            .LabelEight.Text = "Maintanance overview"


            .LabelThirteen.Text = "Gas Bunker"
            .TabPageTwo.Text = "Preparations"
            .TabPageFive.Text = "Full Analysis"
            .TabPageThree.Text = "Heating timing"
            .SortCheckBox.Text = "Cooling timing"
            .SecondGroup.Text = "Electric grid sales"
            .Button01.Text = "Selfuse electric"
            .Label05.Text = "Load cycles gas day"
            .Label10.Text = "Modulation efficiency heating"
            .Label09.Text = "Modulation efficiency elktric"
            .Label04.Text = "Efficiency and demand"
            .SixteenthLabel.Text = "Power developement"
            .EighteenthLabel.Text = "Heating curves related"
            .Label02.Text = "Produced heat and demand"
            .Label08.Text = "Cooler delivery"
            .DetailsTab.Text = "Foerderungen"
            .GroupBox02.Text = "Exhaust Gas Purifying"
            .Label18.Text = "Modulation efficiency heating"
            .Label13.Text = "Efficiency and demand"
            .FourteenthLabel.Text = "Produced heat and demand"
            .GroupBox01.Text = "Cooler delivery"
            .Label17.Text = "Modulation efficiency heating"
            .Label16.Text = "Efficiency and demand"
            .FourthLabel.Text = "Produced heat and demand"
            .FirstGroup.Text = "Electric grid sales"
            .OptionOneRadio.Text = "Thermal Storage supply heating"
            .Button06.Text = "Selfuse electric"

            .OptionTwoRadio.Text = "Thermal Storage demand heating"
            ' Uses the literal that the second loader obtains by copying SixteenthLabel, so the
            ' visible caption is the same either way.
            .Label21.Text = "Power developement"
            .Label23.Text = "Heating curves related"
            .Label25.Text = "Produced heat and demand"
            .TenthLabel.Text = "Modulation efficiency heating"
            .TwelfthLabel.Text = "Efficiency and demand"
            .FifthLabel.Text = "Load cycles gas day"
            .Label26.Text = "Modulation efficiency elktric"
            .EighthLabel.Text = "Cooler delivery"

            .ButtonOne.Text = "Summary"
            .SecondButton.Text = "Result per hour"
            .ThirdButton.Text = "Result dayly mean"

            .Button04.Text = "Maintanance Schedule"
        End With
    End Sub

    ''' <summary>
    ''' Writes the FLastgangGenerator captions and tooltips on the form's My.Forms default instance,
    ''' creating that instance if needed. It covers the same controls as
    ''' LoadGeneratorLabelsAlternate, so calling either one afterwards replaces every text set here.
    ''' </summary>
    Public Sub LoadGeneratorLabels()
        With My.Forms.FLastgangGenerator
            .GroupBox1.Text = "Observation period"
            .Button22.Text = "Start"
            .Button3.Text = "End"
            .Button12.Text = "Edit Laps"
            .GroupBox2.Text = "Changing laps"
            .TabPage5.Text = "Equity"
            .Button7.Text = "defined as a change of laps"
            .Button8.Text = "Totol run time h per year"
            .Button9.Text = "Gas absolut"
            .TabPage1.Text = "Electrical"
            .GroupBox19.Text = "absolut"
            .Label1.Text = "relativ to power"
            .Label17.Text = "costs"
            .Label110.Text = "scale of costs by inverted quartils"
            .Label22.Text = "compute run time in quartils"
            .Label122.Text = "price"
            .Label21.Text = "absolut heat storage"
            .GroupBox12.Text = "per laps"
            .CheckBox1.Text = "per wash"
            .CheckBoxSlot60.Text = "base price"
            .GroupBox32.Text = "Standby electrical"
            .Button4.Text = "Start"
            .Button53.Text = "End"
            .Button6.Text = "Edit Laps"
            .GroupBox42.Text = "revenues of heating season"
            .Button15.Text = "Open Runtime Editor"
            .TabPage2.Text = "Select BSH Class for Lastprofile"

            ' SetToolTip binds one string per control on ToolTip1 and replaces any earlier string
            ' for that control. Button10, Button13, Button11 and Button5 receive only tooltips
            ' here, so their own Text stays as it was.
            .ToolTip1.SetToolTip(.Button10, "Select if you want to start the heating season defined by the preset laps")
            .ToolTip1.SetToolTip(.Button13, "Select if you want to start the heating season defined by the full load hours equal to 2000")
            .GroupBox62.Text = "Selected Timespan:"
            .Button42.Text = "Days:"
            .TabPage3.Text = "Hours:"
            .ToolTip1.SetToolTip(.Button11, "Select if you want to start the heating season defined by a set gas price in the range of ordering the BSH for a BHKW")
            .ToolTip1.SetToolTip(.Button5, "Select if you want to start the heating season defined by last day of gas orderinn for the BSH for a BHKW")
            .GroupBox7.Text = "Selected Profile:"
            .Button52.Text = "Days:"
            .GroupBox4.Text = "Hours:"

            ' These three buttons receive the same Start, End and Edit Laps captions as Button22,
            ' Button3, Button12 and Button4, Button53, Button6, giving three matching control
            ' groups.
            .Button1.Text = "Start"
            .Button2.Text = "End"
            .Button32.Text = "Edit Laps"

            .TabPage4.Text = "Minimal Load hours:"
            .GroupBox52.Text = "Laps per:"
            .GroupBox6.Text = "Quote start value (q1):"
            .GroupBox22.Text = "Quote target value (q4):"
            .CheckBox32.Text = "Growth limit (ZS):"
            .GroupBox17.Text = "Decrease limit (ZN):"
            .Label16.Text = "Gradient railing (SF):"
            .GroupBox16.Text = "Length minimal laps per year:"
            .Label152.Text = "Laps per day corrosion:"
            .Label8.Text = "isolating constant:"
            .Label132.Text = "Isolation temp. day side:"
            .GroupBox3.Text = "Isolation temp. night side:"
            .Label3.Text = "Saw amplitude:"
            .Label5.Text = "absolut heat storage"
            .Label7.Text = "Price minimum:"
            .GroupBox5.Text = "Temp. Weighting:"
            .Label162.Text = "Laps per full year:"
            .Label173.Text = "Price Gas"
            ' The unit caption is identical in both generator loaders, so switching variants
            ' leaves it unchanged.
            .Label18.Text = "ct./kWh"
            .RadioButton1.Text = "Load hours min. mode 1:"
            .RadioButton2.Text = "Laps per full day:"
            .GroupBox8.Text = "Load hours mode 4:"
            ' Inside the With block, an unqualified .Text refers to the form itself, so this sets
            ' the window caption, not a control.
            .Text = "Create a lastprofile from scratch"
        End With
    End Sub

    ''' <summary>
    ''' Writes the same FLastgangGenerator controls as LoadGeneratorLabels, with different wording
    ''' for most of them. Running this after that loader replaces all of its texts, including the
    ''' explanatory tooltips.
    ''' </summary>
    Public Sub LoadGeneratorLabelsAlternate()
        With My.Forms.FLastgangGenerator
            .GroupBox1.Text = "Observation period"
            .Button22.Text = "Beginning"
            .Button3.Text = "End"
            .Button12.Text = "Edit laps"
            .GroupBox2.Text = "Start lap change"
            .TabPage5.Text = "Balance between..."
            .Button7.Text = "Definiert als Laps Änderung"
            .Button8.Text = "Total laps per year"
            .Button9.Text = "Gas absolut"
            .TabPage1.Text = "Power"
            .GroupBox19.Text = "absolut"
            .Label1.Text = "relativ to power"
            .Label17.Text = "costs"
            .Label110.Text = "compute costs relative on montly costs"
            .Label22.Text = "compute run time in quartils"
            .Label122.Text = "price"
            .Label21.Text = "absolut heat storage"
            .GroupBox12.Text = "day side"
            .CheckBox1.Text = "night side"
            .CheckBoxSlot60.Text = "base price"
            .GroupBox32.Text = "Standby el. power"
            .Button4.Text = "Beginning"
            .Button53.Text = "End"
            .Button6.Text = "Edit laps"
            .GroupBox42.Text = "revenues per heating season"
            .Button15.Text = "open duration time editor"
            .TabPage2.Text = "Select class BLB"


            ' A period as tooltip text replaces the explanatory sentence that LoadGeneratorLabels
            ' gives Button10, so hovering shows only a period. The same happens for Button13,
            ' Button11 and Button5 below.
            .ToolTip1.SetToolTip(.Button10, ".")
            .ToolTip1.SetToolTip(.Button13, ".")
            .GroupBox62.Text = "Selected..."
            .Button42.Text = "Days"
            .TabPage3.Text = "hours"
            .ToolTip1.SetToolTip(.Button11, ".")
            .ToolTip1.SetToolTip(.Button5, ".")

            .GroupBox7.Text = "selected profile"
            .Button52.Text = "Days"
            .GroupBox4.Text = "hours"

            .Button1.Text = "Beginning"
            .Button2.Text = "End"
            .Button32.Text = "Edit laps"

            .TabPage4.Text = "min. full load hours:"
            .GroupBox52.Text = "laps per:"

            .GroupBox6.Text = "percentil quote q1"
            .GroupBox22.Text = "percentil quote q4"
            .CheckBox32.Text = "increment marge"
            .GroupBox17.Text = "decrement marge"
            .Label16.Text = "gradient marge"
            .GroupBox16.Text = "min. length of laps/year"
            ' In this variant, Label152 gets the same caption as Label16, while the other loader
            ' gives the two labels different texts.
            .Label152.Text = "gradient marge"

            .Label8.Text = "insulation constant"
            .Label132.Text = "insulation temp. day"
            .GroupBox3.Text = "insulation temp. night"
            .Label3.Text = "saw amplitude"

            .Label5.Text = "laps length"
            .Label7.Text = "price length"
            .GroupBox5.Text = "temp influence"

            .Label162.Text = "laps/per full year"
            .Label173.Text = "gas price"
            .Label18.Text = "ct./kWh"

            .RadioButton1.Text = "min. load hours (mode 1)"


            .RadioButton2.Text = "laps/full day"
            .GroupBox8.Text = "load hours (mode 4)"

            ' The window caption is the same string in both generator loaders, so it does not show
            ' which variant ran last.
            .Text = "Create a lastprofile from scratch"
        End With
    End Sub

End Module
