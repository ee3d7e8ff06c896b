Partial Module FormTextLoader

    ''' <summary>
    ''' Sets every caption that the report-selection variants touch on FBerichtAuswahl: seventeen
    ''' report options, ten option groups, eight action buttons, the OK button, the header label and
    ''' the window title. LocalizeReportSelectionSecond and LocalizeReportSelectionThird assign
    ''' exactly these members. Switching among the three therefore replaces every caption set here.
    ''' Keeping the member list identical in all three is what stops one variant's text from
    ''' surviving a switch, so a control added to one must be added to the other two.
    ''' </summary>
    Sub LocalizeReportSelectionFirst()
        With FBerichtAuswahl
            ' Each assignment makes its own call to StringTable2.chy and nothing is cached here,
            ' so every run of a variant looks up all of its keys again.
            .HeaderLabel.Text = StringTable2.chy(643432281)
            .ReportOption1.Text = StringTable2.chy(643431982)
            .ReportOption2.Text = StringTable2.chy(643432083)
            .ReportOption3.Text = StringTable2.chy(643428678)
            .ReportOption4.Text = StringTable2.chy(643428827)
            .ReportOption5.Text = StringTable2.chy(643428795)
            .ReportOption6.Text = StringTable2.chy(643428458)
            .ReportOption7.Text = StringTable2.chy(643428399)
            .ReportOption8.Text = StringTable2.chy(643428590)
            .ReportOption9.Text = StringTable2.chy(643429239)
            .ReportOption10.Text = StringTable2.chy(643429124)
            .ReportOption11.Text = StringTable2.chy(643429263)
            .ReportOption12.Text = StringTable2.chy(643429118)
            .ReportOption13.Text = StringTable2.chy(643429737)
            .ReportOption14.Text = StringTable2.chy(643429850)
            .ReportOption15.Text = StringTable2.chy(643429803)
            .OkButton.Text = StringTable2.chy(643429462)
            .OptionGroup1.Text = StringTable2.chy(643429432)
            .OptionGroup2.Text = StringTable2.chy(643429623)
            .OptionGroup3.Text = StringTable2.chy(643447075)
            .OptionGroup4.Text = StringTable2.chy(643434268)
            .OptionGroup7.Text = StringTable2.chy(643429522)
            .OptionGroup6.Text = StringTable2.chy(643430265)
            ' ReportOption17 and ReportOption16 come after the option groups rather than with
            ' ReportOption1 to ReportOption15. The Second and Third variants keep this same
            ' sequence, so the three methods can be compared statement by statement when a control
            ' is added to all of them.
            .ReportOption17.Text = StringTable2.chy(643430252)
            .ReportOption16.Text = StringTable2.chy(643430155)
            .ActionButton4.Text = StringTable2.chy(643430360)
            .OptionGroup5.Text = StringTable2.chy(643430299)
            .ActionButton2.Text = StringTable2.chy(643430014)
            .OptionGroup8.Text = StringTable2.chy(643429997)
            .ActionButton5.Text = StringTable2.chy(643429977)
            ' ActionButton3, ActionButton7 and ActionButton9 reuse the ActionButton2 key (643430014
            ' here). ActionButton5, ActionButton6 and ActionButton8 share one key of their own. So
            ' each trio always shows identical text, and the other two variants keep the same
            ' pairing. Giving one button its own key breaks that link.
            .ActionButton3.Text = StringTable2.chy(643430014)
            .OptionGroup9.Text = StringTable2.chy(643429966)
            .ActionButton6.Text = StringTable2.chy(643429977)
            .ActionButton7.Text = StringTable2.chy(643430014)
            .OptionGroup10.Text = StringTable2.chy(643429942)
            .ActionButton8.Text = StringTable2.chy(643429977)
            .ActionButton9.Text = StringTable2.chy(643430014)
            .Text = StringTable2.chy(643429926)
        End With
    End Sub

    ''' <summary>
    ''' Second report-selection variant, with the same members as LocalizeReportSelectionFirst and
    ''' its own keys. Within this method the only repeated keys are those of the ActionButton
    ''' groups.
    ''' </summary>
    Sub LocalizeReportSelectionSecond()
        With FBerichtAuswahl
            .HeaderLabel.Text = StringTable2.chy(643430091)
            .ReportOption1.Text = StringTable2.chy(643426584)
            .ReportOption2.Text = StringTable2.chy(643426788)
            .ReportOption3.Text = StringTable2.chy(643426743)
            .ReportOption4.Text = StringTable2.chy(643426700)
            .ReportOption5.Text = StringTable2.chy(643426405)
            .ReportOption6.Text = StringTable2.chy(643426355)
            .ReportOption7.Text = StringTable2.chy(643426331)
            .ReportOption8.Text = StringTable2.chy(643426554)
            .ReportOption9.Text = StringTable2.chy(643426514)
            .ReportOption10.Text = StringTable2.chy(643426466)
            .ReportOption11.Text = StringTable2.chy(643427188)
            .ReportOption12.Text = StringTable2.chy(643427136)
            .ReportOption13.Text = StringTable2.chy(643427076)
            .ReportOption14.Text = StringTable2.chy(643427282)
            .ReportOption15.Text = StringTable2.chy(643427232)
            .OkButton.Text = StringTable2.chy(643426932)
            .OptionGroup1.Text = StringTable2.chy(643426915)
            .OptionGroup2.Text = StringTable2.chy(643426867)
            .OptionGroup3.Text = StringTable2.chy(643426818)
            .OptionGroup4.Text = StringTable2.chy(643448050)
            .OptionGroup7.Text = StringTable2.chy(643427042)
            .OptionGroup6.Text = StringTable2.chy(643427020)
            .ReportOption17.Text = StringTable2.chy(643427006)
            .ReportOption16.Text = StringTable2.chy(643426980)
            .ActionButton4.Text = StringTable2.chy(643426960)
            .OptionGroup5.Text = StringTable2.chy(643427704)
            .ActionButton2.Text = StringTable2.chy(643427680)
            .OptionGroup8.Text = StringTable2.chy(643427665)
            ' Here the ActionButton5 group reads 643463092 and the ActionButton2 group reads
            ' 643427680. Changing the text behind either key alters three or four buttons at once.
            .ActionButton5.Text = StringTable2.chy(643463092)
            .ActionButton3.Text = StringTable2.chy(643427680)
            .OptionGroup9.Text = StringTable2.chy(643427646)
            .ActionButton6.Text = StringTable2.chy(643463092)
            .ActionButton7.Text = StringTable2.chy(643427680)
            .OptionGroup10.Text = StringTable2.chy(643427616)
            .ActionButton8.Text = StringTable2.chy(643463092)
            .ActionButton9.Text = StringTable2.chy(643427680)
            .Text = StringTable2.chy(643427588)
        End With
    End Sub

    ''' <summary>
    ''' Third report-selection variant. Key 643424922 feeds the four-button ActionButton2 group and
    ''' 643425651 feeds the three-button ActionButton5 group, matching the grouping of the other two
    ''' variants.
    ''' </summary>
    Sub LocalizeReportSelectionThird()
        With FBerichtAuswahl
            .HeaderLabel.Text = StringTable2.chy(643427771)
            .ReportOption1.Text = StringTable2.chy(643427496)
            .ReportOption2.Text = StringTable2.chy(643428133)
            .ReportOption3.Text = StringTable2.chy(643428318)
            .ReportOption4.Text = StringTable2.chy(643428235)
            .ReportOption5.Text = StringTable2.chy(643427926)
            .ReportOption6.Text = StringTable2.chy(643428083)
            .ReportOption7.Text = StringTable2.chy(643428016)
            .ReportOption8.Text = StringTable2.chy(643424629)
            .ReportOption9.Text = StringTable2.chy(643424528)
            .ReportOption10.Text = StringTable2.chy(643424739)
            .ReportOption11.Text = StringTable2.chy(643424376)
            .ReportOption12.Text = StringTable2.chy(643424271)
            .ReportOption13.Text = StringTable2.chy(643424414)
            .ReportOption14.Text = StringTable2.chy(643425071)
            .ReportOption15.Text = StringTable2.chy(643425030)
            .OkButton.Text = StringTable2.chy(643425237)
            .OptionGroup1.Text = StringTable2.chy(643425200)
            .OptionGroup2.Text = StringTable2.chy(643425175)
            .OptionGroup3.Text = StringTable2.chy(643446006)
            .OptionGroup4.Text = StringTable2.chy(643445253)
            .OptionGroup7.Text = StringTable2.chy(643424854)
            .OptionGroup6.Text = StringTable2.chy(643424825)
            .ReportOption17.Text = StringTable2.chy(643424812)
            .ReportOption16.Text = StringTable2.chy(643425005)
            .ActionButton4.Text = StringTable2.chy(643424974)
            .OptionGroup5.Text = StringTable2.chy(643424937)
            .ActionButton2.Text = StringTable2.chy(643424922)
            .OptionGroup8.Text = StringTable2.chy(643424901)
            .ActionButton5.Text = StringTable2.chy(643425651)
            .ActionButton3.Text = StringTable2.chy(643424922)
            .OptionGroup9.Text = StringTable2.chy(643425638)
            .ActionButton6.Text = StringTable2.chy(643425651)
            .ActionButton7.Text = StringTable2.chy(643424922)
            .OptionGroup10.Text = StringTable2.chy(643425608)
            .ActionButton8.Text = StringTable2.chy(643425651)
            .ActionButton9.Text = StringTable2.chy(643424922)
            .Text = StringTable2.chy(643425594)
        End With
    End Sub

    ''' <summary>
    ''' Sets both group boxes, the label, both buttons and the title of FBetriebsferien. All five
    ''' variants assign these same six members, so any one of them fully replaces another's
    ''' captions.
    ''' </summary>
    Sub LocalizeOperatingHolidaysFirst()
        With FBetriebsferien
            .GroupBox1.Text = StringTable2.chy(643551504)
            .GroupBox2.Text = StringTable2.chy(643551710)
            .Label1.Text = StringTable2.chy(643551669)
            ' This key, 643551643, is also GetButton1 in LocalizeGeneralOverhaulIndividualFirst.
            ' The Third (643425290) and Fifth (643426086) variants share Button1 with that form in
            ' the same way. The Second and Fourth variants use separate keys, so only the
            ' odd-numbered variants tie these two buttons together.
            .Button1.Text = StringTable2.chy(643551643)
            ' Button2 shares its key with FCheckliste.GetButton2 in the same-numbered checklist
            ' variant in all five pairs: 643551626 here, then 643474891, 643421771, 643419047 and
            ' 643419761 in the Second to Fifth variants. Changing the text behind one of these
            ' keys changes both forms at once.
            .Button2.Text = StringTable2.chy(643551626)
            .Text = StringTable2.chy(643551319)
        End With
    End Sub

    ''' <summary>
    ''' Second variant for FBetriebsferien. Button1 uses 643474878, while
    ''' LocalizeGeneralOverhaulIndividualSecond uses 643406535 for its GetButton1, so in this
    ''' variant those two buttons can show different text.
    ''' </summary>
    Sub LocalizeOperatingHolidaysSecond()
        With FBetriebsferien
            .GroupBox1.Text = StringTable2.chy(643425743)
            .GroupBox2.Text = StringTable2.chy(643425726)
            .Label1.Text = StringTable2.chy(643425705)
            .Button1.Text = StringTable2.chy(643474878)
            .Button2.Text = StringTable2.chy(643474891)
            .Text = StringTable2.chy(643443502)
        End With
    End Sub

    ''' <summary>
    ''' Third variant. Both buttons are tied to other forms: Button1 through 643425290 with the
    ''' general-overhaul form, and Button2 through 643421771 with the checklist form.
    ''' </summary>
    Sub LocalizeOperatingHolidaysThird()
        With FBetriebsferien
            .GroupBox1.Text = StringTable2.chy(643425679)
            .GroupBox2.Text = StringTable2.chy(643425380)
            .Label1.Text = StringTable2.chy(643425349)
            .Button1.Text = StringTable2.chy(643425290)
            .Button2.Text = StringTable2.chy(643421771)
            .Text = StringTable2.chy(643444397)
        End With
    End Sub

    ''' <summary>
    ''' Fourth variant. Only Button2 (643419047) is shared, with LocalizeChecklistFourth. Button1's
    ''' 643425457 appears nowhere else in this module.
    ''' </summary>
    Sub LocalizeOperatingHolidaysFourth()
        With FBetriebsferien
            .GroupBox1.Text = StringTable2.chy(643425531)
            .GroupBox2.Text = StringTable2.chy(643425511)
            .Label1.Text = StringTable2.chy(643425489)
            .Button1.Text = StringTable2.chy(643425457)
            .Button2.Text = StringTable2.chy(643419047)
            .Text = StringTable2.chy(643425441)
        End With
    End Sub

    ''' <summary>
    ''' Fifth variant. As in the Third, both buttons are tied to other forms: Button1 through
    ''' 643426086 and Button2 through 643419761.
    ''' </summary>
    Sub LocalizeOperatingHolidaysFifth()
        With FBetriebsferien
            .GroupBox1.Text = StringTable2.chy(643425423)
            .GroupBox2.Text = StringTable2.chy(643426170)
            .Label1.Text = StringTable2.chy(643426135)
            .Button1.Text = StringTable2.chy(643426086)
            .Button2.Text = StringTable2.chy(643419761)
            .Text = StringTable2.chy(643422758)
        End With
    End Sub

    ''' <summary>
    ''' Sets FCheckliste's label, two buttons, GroupBox4 and title. In every checklist variant,
    ''' GetButton2 is the only member whose key also appears elsewhere in this module. GetLabel1,
    ''' GetButton1, GroupBox4 and the title use keys found nowhere else, so editing their text
    ''' affects this form alone.
    ''' </summary>
    Sub LocalizeChecklistFirst()
        With FCheckliste
            .GetLabel1.Text = StringTable2.chy(643551282)
            .GetButton1.Text = StringTable2.chy(643551463)
            .GetButton2.Text = StringTable2.chy(643551626)
            .GroupBox4.Text = StringTable2.chy(643551423)
            .Text = StringTable2.chy(643551368)
        End With
    End Sub

    ''' <summary>
    ''' Second checklist variant. It assigns the same five members as the First, so it replaces
    ''' every caption the First set.
    ''' </summary>
    Sub LocalizeChecklistSecond()
        With FCheckliste
            .GetLabel1.Text = StringTable2.chy(643426075)
            .GetButton1.Text = StringTable2.chy(643426266)
            .GetButton2.Text = StringTable2.chy(643474891)
            .GroupBox4.Text = StringTable2.chy(643426230)
            .Text = StringTable2.chy(643426202)
        End With
    End Sub

    ''' <summary>
    ''' Third checklist variant, with its keys distinct from every other checklist variant.
    ''' </summary>
    Sub LocalizeChecklistThird()
        With FCheckliste
            .GetLabel1.Text = StringTable2.chy(643425909)
            .GetButton1.Text = StringTable2.chy(643425796)
            .GetButton2.Text = StringTable2.chy(643421771)
            .GroupBox4.Text = StringTable2.chy(643426016)
            .Text = StringTable2.chy(643425953)
        End With
    End Sub

    ''' <summary>
    ''' Fourth checklist variant. Only the GetButton2 key links it to another form.
    ''' </summary>
    Sub LocalizeChecklistFourth()
        With FCheckliste
            .GetLabel1.Text = StringTable2.chy(643406172)
            .GetButton1.Text = StringTable2.chy(643406101)
            .GetButton2.Text = StringTable2.chy(643419047)
            .GroupBox4.Text = StringTable2.chy(643406313)
            .Text = StringTable2.chy(643406277)
        End With
    End Sub

    ''' <summary>
    ''' Fifth checklist variant, closing the set of five whose GetButton2 keys track
    ''' FBetriebsferien's Button2.
    ''' </summary>
    Sub LocalizeChecklistFifth()
        With FCheckliste
            .GetLabel1.Text = StringTable2.chy(643406237)
            .GetButton1.Text = StringTable2.chy(643405876)
            .GetButton2.Text = StringTable2.chy(643419761)
            .GroupBox4.Text = StringTable2.chy(643406067)
            .Text = StringTable2.chy(643406014)
        End With
    End Sub

    ''' <summary>
    ''' FFehleranzeige gets GroupBox1 from 643535875 in all five variants, so only the window title
    ''' key differs between them. The same key fills LocalizedForm.GroupBox212 in all five
    ''' supplementary variants, so those two captions always come from one entry.
    ''' </summary>
    Sub LocalizeErrorDisplayFirst()
        With FFehleranzeige
            .GroupBox1.Text = StringTable2.chy(643535875)
            .Text = StringTable2.chy(643536097)
        End With
    End Sub

    ''' <summary>
    ''' Only the title key, 643405971, differs from LocalizeErrorDisplayFirst. GroupBox1 is given
    ''' the same key again.
    ''' </summary>
    Sub LocalizeErrorDisplaySecond()
        With FFehleranzeige
            .GroupBox1.Text = StringTable2.chy(643535875)
            .Text = StringTable2.chy(643405971)
        End With
    End Sub

    ''' <summary>
    ''' Title key 643406703. GroupBox1 again uses the key shared by all variants.
    ''' </summary>
    Sub LocalizeErrorDisplayThird()
        With FFehleranzeige
            .GroupBox1.Text = StringTable2.chy(643535875)
            .Text = StringTable2.chy(643406703)
        End With
    End Sub

    ''' <summary>
    ''' Title key 643406634, with GroupBox1 as in the other variants.
    ''' </summary>
    Sub LocalizeErrorDisplayFourth()
        With FFehleranzeige
            .GroupBox1.Text = StringTable2.chy(643535875)
            .Text = StringTable2.chy(643406634)
        End With
    End Sub

    ''' <summary>
    ''' Title key 643406842, with GroupBox1 as in the other variants.
    ''' </summary>
    Sub LocalizeErrorDisplayFifth()
        With FFehleranzeige
            .GroupBox1.Text = StringTable2.chy(643535875)
            .Text = StringTable2.chy(643406842)
        End With
    End Sub

    ''' <summary>
    ''' Sets the window title first, then two labels and two buttons of
    ''' FGeneralueberholung_Individuell. Only these five Text properties change, and all five
    ''' variants assign the same five.
    ''' </summary>
    Sub LocalizeGeneralOverhaulIndividualFirst()
        With FGeneralueberholung_Individuell
            .Text = StringTable2.chy(643505218)
            .GetLabel3.Text = StringTable2.chy(643406771)
            .GetLabel1.Text = StringTable2.chy(643533925)
            ' GetButton2's key differs in each of the five variants and appears nowhere else in
            ' this module.
            .GetButton2.Text = StringTable2.chy(643534047)
            .GetButton1.Text = StringTable2.chy(643551643)
        End With
    End Sub

    Sub LocalizeGeneralOverhaulIndividualSecond()
        With FGeneralueberholung_Individuell
            .Text = StringTable2.chy(643474918)
            .GetLabel3.Text = StringTable2.chy(643406401)
            .GetLabel1.Text = StringTable2.chy(643406570)
            .GetButton2.Text = StringTable2.chy(643406545)
            ' GetButton1's 643406535 is not shared with FBetriebsferien's Button1 in the matching
            ' Second variant.
            .GetButton1.Text = StringTable2.chy(643406535)
        End With
    End Sub

    Sub LocalizeGeneralOverhaulIndividualThird()
        With FGeneralueberholung_Individuell
            .Text = StringTable2.chy(643452434)
            .GetLabel3.Text = StringTable2.chy(643406522)
            .GetLabel1.Text = StringTable2.chy(643407351)
            .GetButton2.Text = StringTable2.chy(643464028)
            ' This 643425290 is the same key as Button1 in LocalizeOperatingHolidaysThird.
            .GetButton1.Text = StringTable2.chy(643425290)
        End With
    End Sub

    Sub LocalizeGeneralOverhaulIndividualFourth()
        With FGeneralueberholung_Individuell
            .Text = StringTable2.chy(643462738)
            .GetLabel3.Text = StringTable2.chy(643407323)
            .GetLabel1.Text = StringTable2.chy(643406956)
            .GetButton2.Text = StringTable2.chy(643406932)
            ' GetButton1's 643406909 belongs to this form alone. As in the Second variant, the
            ' even-numbered variant keeps this button separate from FBetriebsferien.
            .GetButton1.Text = StringTable2.chy(643406909)
        End With
    End Sub

    Sub LocalizeGeneralOverhaulIndividualFifth()
        With FGeneralueberholung_Individuell
            .Text = StringTable2.chy(643437316)
            .GetLabel3.Text = StringTable2.chy(643406898)
            .GetLabel1.Text = StringTable2.chy(643407741)
            .GetButton2.Text = StringTable2.chy(643435763)
            ' Shares 643426086 with Button1 in LocalizeOperatingHolidaysFifth.
            .GetButton1.Text = StringTable2.chy(643426086)
        End With
    End Sub

    ''' <summary>
    ''' Sets the button, label, checkbox, group box and window title of FGesamtanlagePrio.
    ''' </summary>
    Sub LocalizeOverallPlantPriorityFirst()
        With FGesamtanlagePrio
            .Button1.Text = StringTable2.chy(643533953)
            .Label1.Text = StringTable2.chy(643534693)
            .Text = StringTable2.chy(643534557)
            .GroupBox1.Text = StringTable2.chy(643534779)
            ' CheckBox1 uses a different key in each of the five variants, none of which appears
            ' elsewhere in this module.
            .CheckBox1.Text = StringTable2.chy(643520868)
            .GroupBox1.Text = StringTable2.chy(643534760)
        End With
    End Sub

    ''' <summary>
    ''' Second plant-priority variant, setting Button1, the title, GroupBox1 and CheckBox1.
    ''' </summary>
    Sub LocalizeOverallPlantPrioritySecond()
        With FGesamtanlagePrio
            .Button1.Text = StringTable2.chy(643407696)
            .Text = StringTable2.chy(643407674)
            .GroupBox1.Text = StringTable2.chy(643475154)
            .CheckBox1.Text = StringTable2.chy(643407631)
            .GroupBox1.Text = StringTable2.chy(643407796)
        End With
    End Sub

    ''' <summary>
    ''' Third plant-priority variant, with its own key for each member it sets.
    ''' </summary>
    Sub LocalizeOverallPlantPriorityThird()
        With FGesamtanlagePrio
            .Button1.Text = StringTable2.chy(643407455)
            .Text = StringTable2.chy(643407392)
            .GroupBox1.Text = StringTable2.chy(643449507)
            .CheckBox1.Text = StringTable2.chy(643407579)
            .GroupBox1.Text = StringTable2.chy(643404104)
        End With
    End Sub

    ''' <summary>
    ''' Fourth plant-priority variant.
    ''' </summary>
    Sub LocalizeOverallPlantPriorityFourth()
        With FGesamtanlagePrio
            .Button1.Text = StringTable2.chy(643404197)
            .Text = StringTable2.chy(643404165)
            .GroupBox1.Text = StringTable2.chy(643475154)
            .CheckBox1.Text = StringTable2.chy(643403869)
            .GroupBox1.Text = StringTable2.chy(643403787)
        End With
    End Sub

    ''' <summary>
    ''' Fifth plant-priority variant.
    ''' </summary>
    Sub LocalizeOverallPlantPriorityFifth()
        With FGesamtanlagePrio
            .Button1.Text = StringTable2.chy(643403942)
            .Text = StringTable2.chy(643404653)
            .GroupBox1.Text = StringTable2.chy(643438530)
            .CheckBox1.Text = StringTable2.chy(643404594)
            .GroupBox1.Text = StringTable2.chy(643404717)
        End With
    End Sub

    ''' <summary>
    ''' Sets seventeen group boxes and the title of LocalizedForm. The four other supplementary
    ''' variants assign the same eighteen members. Some keys repeat across variants, so those boxes
    ''' keep identical text when switching between those particular variants.
    ''' </summary>
    Sub LocalizeSupplementaryFormFirst()
        With LocalizedForm
            ' GroupBox212 reads 643535875 in every supplementary variant, the same key
            ' FFehleranzeige uses for GroupBox1.
            .GroupBox212.Text = StringTable2.chy(643535875)
            .GroupBox22.Text = StringTable2.chy(643532229)
            .GroupBox25.Text = StringTable2.chy(643532178)
            .GroupBox20.Text = StringTable2.chy(643531778)
            .GroupBox19.Text = StringTable2.chy(643530888)
            .GroupBox21.Text = StringTable2.chy(643531888)
            ' GroupBox18 uses 643531807 in the First, Second and Third variants. Only the Fourth
            ' and Fifth variants give it different keys.
            .GroupBox18.Text = StringTable2.chy(643531807)
            .GroupBox13.Text = StringTable2.chy(643531879)
            .GroupBox17.Text = StringTable2.chy(643531792)
            .GroupBox12.Text = StringTable2.chy(643561971)
            .GroupBox16.Text = StringTable2.chy(643531999)
            .GroupBox15.Text = StringTable2.chy(643531932)
            .GroupBox14.Text = StringTable2.chy(643521369)
            .GroupBox24.Text = StringTable2.chy(643532658)
            .GroupBox7.Text = StringTable2.chy(643532594)
            .GroupBox1.Text = StringTable2.chy(643532785)
            .GroupBox10.Text = StringTable2.chy(643532726)
            .Text = StringTable2.chy(643532409)
        End With
    End Sub

    ''' <summary>
    ''' Second supplementary variant. Besides the shared GroupBox212 and GroupBox18 keys, its
    ''' GroupBox17 key 643405136 recurs in the Fourth variant.
    ''' </summary>
    Sub LocalizeSupplementaryFormSecond()
        With LocalizedForm
            .GroupBox212.Text = StringTable2.chy(643535875)
            .GroupBox22.Text = StringTable2.chy(643404318)
            .GroupBox25.Text = StringTable2.chy(643473540)
            .GroupBox20.Text = StringTable2.chy(643404516)
            .GroupBox19.Text = StringTable2.chy(643404491)
            .GroupBox21.Text = StringTable2.chy(643404458)
            .GroupBox18.Text = StringTable2.chy(643531807)
            .GroupBox13.Text = StringTable2.chy(643404441)
            ' The same 643405136 is used for GroupBox17 in LocalizeSupplementaryFormFourth.
            .GroupBox17.Text = StringTable2.chy(643405136)
            .GroupBox12.Text = StringTable2.chy(643405117)
            .GroupBox16.Text = StringTable2.chy(643405098)
            .GroupBox15.Text = StringTable2.chy(643405279)
            .GroupBox14.Text = StringTable2.chy(643405266)
            .GroupBox24.Text = StringTable2.chy(643405228)
            .GroupBox7.Text = StringTable2.chy(643404922)
            .GroupBox1.Text = StringTable2.chy(643404856)
            .GroupBox10.Text = StringTable2.chy(643405038)
            .Text = StringTable2.chy(643405008)
        End With
    End Sub

    ''' <summary>
    ''' Third supplementary variant. GroupBox15's 643405528 recurs in the Fifth variant.
    ''' </summary>
    Sub LocalizeSupplementaryFormThird()
        With LocalizedForm
            .GroupBox212.Text = StringTable2.chy(643535875)
            .GroupBox22.Text = StringTable2.chy(643404986)
            .GroupBox25.Text = StringTable2.chy(643451690)
            .GroupBox20.Text = StringTable2.chy(643405629)
            .GroupBox19.Text = StringTable2.chy(643451666)
            .GroupBox21.Text = StringTable2.chy(643405603)
            .GroupBox18.Text = StringTable2.chy(643531807)
            .GroupBox13.Text = StringTable2.chy(643405580)
            .GroupBox17.Text = StringTable2.chy(643405705)
            .GroupBox12.Text = StringTable2.chy(643405434)
            .GroupBox16.Text = StringTable2.chy(643405393)
            ' The same 643405528 is used for GroupBox15 in LocalizeSupplementaryFormFifth.
            .GroupBox15.Text = StringTable2.chy(643405528)
            .GroupBox14.Text = StringTable2.chy(643405516)
            .GroupBox24.Text = StringTable2.chy(643405487)
            .GroupBox7.Text = StringTable2.chy(643402018)
            .GroupBox1.Text = StringTable2.chy(643401855)
            .GroupBox10.Text = StringTable2.chy(643401940)
            .Text = StringTable2.chy(643401873)
        End With
    End Sub

    ''' <summary>
    ''' Fourth supplementary variant, the first in which GroupBox18 gets a key other than 643531807.
    ''' </summary>
    Sub LocalizeSupplementaryFormFourth()
        With LocalizedForm
            .GroupBox212.Text = StringTable2.chy(643535875)
            .GroupBox22.Text = StringTable2.chy(643402582)
            .GroupBox25.Text = StringTable2.chy(643402521)
            .GroupBox20.Text = StringTable2.chy(643402496)
            .GroupBox19.Text = StringTable2.chy(643402716)
            .GroupBox21.Text = StringTable2.chy(643402690)
            .GroupBox18.Text = StringTable2.chy(643402674)
            .GroupBox13.Text = StringTable2.chy(643402663)
            .GroupBox17.Text = StringTable2.chy(643405136)
            .GroupBox12.Text = StringTable2.chy(643402355)
            .GroupBox16.Text = StringTable2.chy(643402328)
            .GroupBox15.Text = StringTable2.chy(643402266)
            .GroupBox14.Text = StringTable2.chy(643402254)
            .GroupBox24.Text = StringTable2.chy(643402478)
            .GroupBox7.Text = StringTable2.chy(643402410)
            .GroupBox1.Text = StringTable2.chy(643403100)
            .GroupBox10.Text = StringTable2.chy(643403256)
            .Text = StringTable2.chy(643403231)
        End With
    End Sub

    ''' <summary>
    ''' Fifth supplementary variant. Apart from GroupBox212 and the GroupBox15 key shared with the
    ''' Third variant, its keys are unique in this module.
    ''' </summary>
    Sub LocalizeSupplementaryFormFifth()
        With LocalizedForm
            .GroupBox212.Text = StringTable2.chy(643535875)
            .GroupBox22.Text = StringTable2.chy(643403180)
            .GroupBox25.Text = StringTable2.chy(643439621)
            .GroupBox20.Text = StringTable2.chy(643402821)
            .GroupBox19.Text = StringTable2.chy(643402794)
            .GroupBox21.Text = StringTable2.chy(643402981)
            .GroupBox18.Text = StringTable2.chy(643402969)
            .GroupBox13.Text = StringTable2.chy(643402957)
            .GroupBox17.Text = StringTable2.chy(643403602)
            .GroupBox12.Text = StringTable2.chy(643403584)
            .GroupBox16.Text = StringTable2.chy(643403545)
            .GroupBox15.Text = StringTable2.chy(643405528)
            .GroupBox14.Text = StringTable2.chy(643403658)
            .GroupBox24.Text = StringTable2.chy(643403345)
            .GroupBox7.Text = StringTable2.chy(643403264)
            .GroupBox1.Text = StringTable2.chy(643403403)
            .GroupBox10.Text = StringTable2.chy(643400178)
            .Text = StringTable2.chy(643400139)
        End With
    End Sub

    ''' <summary>
    ''' Sets four group boxes and the title of FLastgaenge. Its four variants assign the same five
    ''' members, and none of their keys appears elsewhere in this module, so editing this text
    ''' affects no other form.
    ''' </summary>
    Sub LocalizeLastWorkdaysFirst()
        With FLastgaenge
            .GroupBox3.Text = StringTable2.chy(643532390)
            .GroupBox4.Text = StringTable2.chy(643400080)
            .GroupBox17.Text = StringTable2.chy(643545521)
            .GroupBox23.Text = StringTable2.chy(643545499)
            .Text = StringTable2.chy(643545202)
        End With
    End Sub

    ''' <summary>
    ''' Second variant for FLastgaenge, replacing all five captions set by any other variant.
    ''' </summary>
    Sub LocalizeLastWorkdaysSecond()
        With FLastgaenge
            .GroupBox3.Text = StringTable2.chy(643400689)
            .GroupBox4.Text = StringTable2.chy(643400682)
            .GroupBox17.Text = StringTable2.chy(643400332)
            .GroupBox23.Text = StringTable2.chy(643401076)
            .Text = StringTable2.chy(643401054)
        End With
    End Sub

    ''' <summary>
    ''' Third variant for FLastgaenge, with keys distinct from the other variants.
    ''' </summary>
    Sub LocalizeLastWorkdaysThird()
        With FLastgaenge
            .GroupBox3.Text = StringTable2.chy(643400996)
            .GroupBox4.Text = StringTable2.chy(643400975)
            .GroupBox17.Text = StringTable2.chy(643401662)
            .GroupBox23.Text = StringTable2.chy(643444489)
            .Text = StringTable2.chy(643401607)
        End With
    End Sub

    ''' <summary>
    ''' Fourth variant for FLastgaenge, setting the same five members as the others.
    ''' </summary>
    Sub LocalizeLastWorkdaysFourth()
        With FLastgaenge
            .GroupBox3.Text = StringTable2.chy(643401246)
            .GroupBox4.Text = StringTable2.chy(643401228)
            .GroupBox17.Text = StringTable2.chy(643414126)
            .GroupBox23.Text = StringTable2.chy(643414088)
            .Text = StringTable2.chy(643414058)
        End With
    End Sub

End Module
