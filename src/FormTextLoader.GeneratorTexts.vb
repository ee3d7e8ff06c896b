''' <summary>
''' Assigns display text to the controls of two forms, FLastgangGenerator and
''' FLastgangGeneratorDetails, by setting each caption, tooltip and window title to what
''' StringTable2.GetString returns for a fixed integer key. The main form has three alternative
''' routines and the details form has four. Within each form the routines touch the same controls in
''' the same order and differ only in the keys, so whichever routine runs last decides every text
''' they cover. All routines work on the default instances exposed by My.Forms, take no arguments
''' and return nothing; which routine runs, and when, is up to the caller.
''' </summary>
Module FormTextLoader

    ''' <summary>
    ''' First of the three key sets for the main form. In this set the three repeated button rows
    ''' share keys. Button22, Button4 and Button1 all read 643443911. Button3, Button53 and Button2
    ''' all read 643452536. Button12, Button6 and Button32 all read 643443898. Each trio therefore
    ''' always shows one caption here, and changing the string behind one key relabels all three
    ''' buttons at once.
    ''' </summary>
    Public Sub LocalizeGeneratorFormPrimary()
        ' My.Forms hands back the project's default instance and creates it if none exists or the
        ' last one was disposed. Calling this before the form is shown therefore still works, but
        ' a copy of the form made separately with New keeps whatever texts it already had.
        With My.Forms.FLastgangGenerator
            ' Each assignment is a separate lookup with no error handling. If one GetString call
            ' throws, the controls above it already carry this set's text, the ones below keep
            ' their previous text, and the form's title is not changed.
            .GroupBox1.Text = StringTable2.GetString(643443943)
            .Button22.Text = StringTable2.GetString(643443911)
            .Button3.Text = StringTable2.GetString(643452536)
            .Button12.Text = StringTable2.GetString(643443898)
            .GroupBox2.Text = StringTable2.GetString(643443861)
            .TabPage5.Text = StringTable2.GetString(643444584)
            .Button7.Text = StringTable2.GetString(643444511)
            .Button8.Text = StringTable2.GetString(643444489)

            .Button9.Text = StringTable2.GetString(643444704)
            .TabPage1.Text = StringTable2.GetString(643444680)
            .GroupBox19.Text = StringTable2.GetString(643444656)
            .Label1.Text = StringTable2.GetString(643444639)
            .Label17.Text = StringTable2.GetString(643444612)
            .Label110.Text = StringTable2.GetString(643433565)
            .Label22.Text = StringTable2.GetString(643444307)
            .Label122.Text = StringTable2.GetString(643444294)
            .Label21.Text = StringTable2.GetString(643444265)
            .GroupBox12.Text = StringTable2.GetString(643444254)
            .CheckBox1.Text = StringTable2.GetString(643444457)
            ' CheckBoxSlot60 is reached through a member written with an empty argument list
            ' rather than a plain field reference, and the Text is set on whatever control that
            ' member returns.
            .CheckBoxSlot60().Text = StringTable2.GetString(643444424)
            .GroupBox32.Text = StringTable2.GetString(643444397)

            ' Second copy of the button row: the same three keys as Button22, Button3 and Button12
            ' above, in the same order.
            .Button4.Text = StringTable2.GetString(643443911)
            .Button53.Text = StringTable2.GetString(643452536)
            .Button6.Text = StringTable2.GetString(643443898)
            .GroupBox42.Text = StringTable2.GetString(643444377)
            .Button15.Text = StringTable2.GetString(643444367)
            .TabPage2.Text = StringTable2.GetString(643440984)

            ' SetToolTip registers the text for Button10 on the shared ToolTip1 component and
            ' replaces any tooltip already registered for that button. Running another key set
            ' swaps tooltips as well as captions. Button10 and Button13 get no Text from any
            ' routine here.
            .ToolTip1.SetToolTip(.Button10, StringTable2.GetString(643440963))
            .ToolTip1.SetToolTip(.Button13, StringTable2.GetString(643440921))

            .GroupBox62.Text = StringTable2.GetString(643441098)
            .Button42.Text = StringTable2.GetString(643441063)
            .TabPage3.Text = StringTable2.GetString(643441044)

            ' Button11 and Button5 likewise receive only tooltip text, never a caption.
            .ToolTip1.SetToolTip(.Button11, StringTable2.GetString(643440760))
            .ToolTip1.SetToolTip(.Button5, StringTable2.GetString(643440729))

            .GroupBox7.Text = StringTable2.GetString(643440890)
            ' Button52 reuses Button42's key 643441063, so the two buttons carry the same caption
            ' in this set; the other two main-form sets keep this pairing.
            .Button52.Text = StringTable2.GetString(643441063)
            .GroupBox4.Text = StringTable2.GetString(643440845)

            ' Third copy of the button row, again with keys 643443911, 643452536 and 643443898.
            .Button1.Text = StringTable2.GetString(643443911)
            .Button2.Text = StringTable2.GetString(643452536)
            .Button32.Text = StringTable2.GetString(643443898)

            .TabPage4.Text = StringTable2.GetString(643440808)
            .GroupBox52.Text = StringTable2.GetString(643440785)

            .GroupBox6.Text = StringTable2.GetString(643441518)
            .GroupBox22.Text = StringTable2.GetString(643441499)
            .CheckBox32.Text = StringTable2.GetString(643441662)
            .GroupBox17.Text = StringTable2.GetString(643441634)
            .Label16.Text = StringTable2.GetString(643441614)
            .GroupBox16.Text = StringTable2.GetString(643441581)

            .Label152.Text = StringTable2.GetString(643441266)
            .Label8.Text = StringTable2.GetString(643441224)
            .Label132.Text = StringTable2.GetString(643441196)

            .GroupBox3.Text = StringTable2.GetString(643450052)
            .Label3.Text = StringTable2.GetString(643441169)

            ' Label5 reuses Label21's key 643444265. The tertiary set pairs them the same way, but
            ' the secondary set gives them different keys, so nothing forces the two labels to
            ' stay equal.
            .Label5.Text = StringTable2.GetString(643444265)
            .Label7.Text = StringTable2.GetString(643441399)

            .GroupBox5.Text = StringTable2.GetString(643441379)

            .Label162.Text = StringTable2.GetString(643441318)

            .Label173.Text = StringTable2.GetString(643434314)
            .Label18.Text = StringTable2.GetString(643434295)

            .RadioButton1.Text = StringTable2.GetString(643441295)
            .RadioButton2.Text = StringTable2.GetString(643441986)
            .GroupBox8.Text = StringTable2.GetString(643441962)

            ' Inside the With block, a bare .Text is the form's own title-bar text rather than a
            ' child control's.
            .Text = StringTable2.GetString(643442175)
        End With
    End Sub

    ''' <summary>
    ''' Second key set for the main form, covering exactly the controls of
    ''' LocalizeGeneratorFormPrimary. Here the button rows are not uniform. Button22 reads 643442076
    ''' while Button4 and Button1 share 643463092. Button3, Button53 and Button2 share 643442066,
    ''' and Button12, Button6 and Button32 share 643462748.
    ''' </summary>
    Public Sub LocalizeGeneratorFormSecondary()
        With My.Forms.FLastgangGenerator
            .GroupBox1.Text = StringTable2.GetString(643442108)
            ' Button22 is the only button in the three rows whose key differs from its
            ' counterparts, and that happens only in this set.
            .Button22.Text = StringTable2.GetString(643442076)
            .Button3.Text = StringTable2.GetString(643442066)
            .Button12.Text = StringTable2.GetString(643462748)
            .GroupBox2.Text = StringTable2.GetString(643442048)
            .TabPage5.Text = StringTable2.GetString(643441768)
            .Button7.Text = StringTable2.GetString(643441740)
            .Button8.Text = StringTable2.GetString(643441723)

            .Button9.Text = StringTable2.GetString(643441699)
            .TabPage1.Text = StringTable2.GetString(643441669)
            .GroupBox19.Text = StringTable2.GetString(643441903)
            .Label1.Text = StringTable2.GetString(643441875)
            .Label17.Text = StringTable2.GetString(643441857)
            ' Label110 gets its own key here, while the primary and tertiary sets both use
            ' 643433565 for it.
            .Label110.Text = StringTable2.GetString(643441838)
            .Label22.Text = StringTable2.GetString(643441821)
            .Label122.Text = StringTable2.GetString(643441814)
            .Label21.Text = StringTable2.GetString(643441799)
            .GroupBox12.Text = StringTable2.GetString(643442555)
            .CheckBox1.Text = StringTable2.GetString(643442526)
            .CheckBoxSlot60().Text = StringTable2.GetString(643442497)
            .GroupBox32.Text = StringTable2.GetString(643442469)

            ' Button4 and Button1 share this key, but Button22 at the top of the form does not.
            .Button4.Text = StringTable2.GetString(643463092)
            .Button53.Text = StringTable2.GetString(643442066)
            .Button6.Text = StringTable2.GetString(643462748)
            .GroupBox42.Text = StringTable2.GetString(643442459)
            .Button15.Text = StringTable2.GetString(643442436)
            .TabPage2.Text = StringTable2.GetString(643442667)

            ' As in the primary set, the four tooltip-only buttons get new tooltip strings and no
            ' caption.
            .ToolTip1.SetToolTip(.Button10, StringTable2.GetString(643546795))
            .ToolTip1.SetToolTip(.Button13, StringTable2.GetString(643543415))

            .GroupBox62.Text = StringTable2.GetString(643442642)
            .Button42.Text = StringTable2.GetString(643442593)
            .TabPage3.Text = StringTable2.GetString(643442582)

            .ToolTip1.SetToolTip(.Button11, StringTable2.GetString(643543546))
            .ToolTip1.SetToolTip(.Button5, StringTable2.GetString(643543504))

            .GroupBox7.Text = StringTable2.GetString(643442295)
            ' Button52 again mirrors Button42, through key 643442593.
            .Button52.Text = StringTable2.GetString(643442593)
            .GroupBox4.Text = StringTable2.GetString(643442245)

            .Button1.Text = StringTable2.GetString(643463092)
            .Button2.Text = StringTable2.GetString(643442066)
            .Button32.Text = StringTable2.GetString(643462748)

            .TabPage4.Text = StringTable2.GetString(643442210)
            .GroupBox52.Text = StringTable2.GetString(643442181)

            .GroupBox6.Text = StringTable2.GetString(643442413)
            .GroupBox22.Text = StringTable2.GetString(643442391)
            .CheckBox32.Text = StringTable2.GetString(643442329)
            .GroupBox17.Text = StringTable2.GetString(643442304)
            .Label16.Text = StringTable2.GetString(643422560)
            .GroupBox16.Text = StringTable2.GetString(643422525)

            .Label152.Text = StringTable2.GetString(643422501)
            .Label8.Text = StringTable2.GetString(643422469)
            .Label132.Text = StringTable2.GetString(643422713)

            .GroupBox3.Text = StringTable2.GetString(643422690)
            .Label3.Text = StringTable2.GetString(643422668)

            ' Label5 has a key of its own here instead of sharing Label21's.
            .Label5.Text = StringTable2.GetString(643422642)
            .Label7.Text = StringTable2.GetString(643422625)

            .GroupBox5.Text = StringTable2.GetString(643422610)

            .Label162.Text = StringTable2.GetString(643422321)

            .Label173.Text = StringTable2.GetString(643447818)
            .Label18.Text = StringTable2.GetString(643448062)

            .RadioButton1.Text = StringTable2.GetString(643422310)
            .RadioButton2.Text = StringTable2.GetString(643422280)
            .GroupBox8.Text = StringTable2.GetString(643422259)

            ' Window title for this key set; it is applied after every child control.
            .Text = StringTable2.GetString(643422234)
        End With
    End Sub

    ''' <summary>
    ''' Third key set for the main form. The button rows are uniform again: 643436684 for Button22,
    ''' Button4 and Button1; 643437436 for Button3, Button53 and Button2; 643422403 for Button12,
    ''' Button6 and Button32.
    ''' </summary>
    Public Sub LocalizeGeneratorFormTertiary()
        With My.Forms.FLastgangGenerator
            .GroupBox1.Text = StringTable2.GetString(643422452)
            .Button22.Text = StringTable2.GetString(643436684)
            .Button3.Text = StringTable2.GetString(643437436)
            .Button12.Text = StringTable2.GetString(643422403)
            .GroupBox2.Text = StringTable2.GetString(643422376)
            .TabPage5.Text = StringTable2.GetString(643422352)
            .Button7.Text = StringTable2.GetString(643423057)
            .Button8.Text = StringTable2.GetString(643423043)

            .Button9.Text = StringTable2.GetString(643423006)
            .TabPage1.Text = StringTable2.GetString(643423219)
            .GroupBox19.Text = StringTable2.GetString(643423194)
            .Label1.Text = StringTable2.GetString(643423169)
            .Label17.Text = StringTable2.GetString(643423157)
            ' Key 643433565 is identical to the one the primary set uses for Label110, so this
            ' label shows the same string under both sets.
            .Label110.Text = StringTable2.GetString(643433565)
            .Label22.Text = StringTable2.GetString(643423150)
            .Label122.Text = StringTable2.GetString(643423133)
            .Label21.Text = StringTable2.GetString(643423118)
            .GroupBox12.Text = StringTable2.GetString(643422845)
            .CheckBox1.Text = StringTable2.GetString(643422800)
            .CheckBoxSlot60().Text = StringTable2.GetString(643422782)
            .GroupBox32.Text = StringTable2.GetString(643422758)

            .Button4.Text = StringTable2.GetString(643436684)
            .Button53.Text = StringTable2.GetString(643437436)
            .Button6.Text = StringTable2.GetString(643422403)
            .GroupBox42.Text = StringTable2.GetString(643422735)
            .Button15.Text = StringTable2.GetString(643422972)
            .TabPage2.Text = StringTable2.GetString(643422950)

            ' Tooltips for Button10 and Button13 are replaced, not added to, on ToolTip1.
            .ToolTip1.SetToolTip(.Button10, StringTable2.GetString(643422927))
            .ToolTip1.SetToolTip(.Button13, StringTable2.GetString(643423608))

            .GroupBox62.Text = StringTable2.GetString(643423543)
            .Button42.Text = StringTable2.GetString(643423511)
            .TabPage3.Text = StringTable2.GetString(643423740)

            .ToolTip1.SetToolTip(.Button11, StringTable2.GetString(643423719))
            .ToolTip1.SetToolTip(.Button5, StringTable2.GetString(643423628))

            .GroupBox7.Text = StringTable2.GetString(643423295)
            ' Button52 shares Button42's key 643423511.
            .Button52.Text = StringTable2.GetString(643423511)
            .GroupBox4.Text = StringTable2.GetString(643423257)

            .Button1.Text = StringTable2.GetString(643436684)
            .Button2.Text = StringTable2.GetString(643437436)
            .Button32.Text = StringTable2.GetString(643422403)

            .TabPage4.Text = StringTable2.GetString(643423456)
            .GroupBox52.Text = StringTable2.GetString(643423423)

            .GroupBox6.Text = StringTable2.GetString(643423388)
            .GroupBox22.Text = StringTable2.GetString(643424123)
            .CheckBox32.Text = StringTable2.GetString(643424050)
            .GroupBox17.Text = StringTable2.GetString(643424020)
            .Label16.Text = StringTable2.GetString(643424229)
            .GroupBox16.Text = StringTable2.GetString(643424203)

            .Label152.Text = StringTable2.GetString(643424158)
            .Label8.Text = StringTable2.GetString(643423841)
            .Label132.Text = StringTable2.GetString(643423817)

            .GroupBox3.Text = StringTable2.GetString(643423798)
            .Label3.Text = StringTable2.GetString(643423775)

            ' Label5 reuses Label21's key 643423118, matching the pairing of the primary set.
            .Label5.Text = StringTable2.GetString(643423118)
            .Label7.Text = StringTable2.GetString(643423754)

            .GroupBox5.Text = StringTable2.GetString(643423995)

            .Label162.Text = StringTable2.GetString(643423969)

            .Label173.Text = StringTable2.GetString(643445287)
            .Label18.Text = StringTable2.GetString(643445272)

            .RadioButton1.Text = StringTable2.GetString(643423956)
            .RadioButton2.Text = StringTable2.GetString(643423885)
            .GroupBox8.Text = StringTable2.GetString(643420533)

            ' Window title set last, as in the other two main-form routines.
            .Text = StringTable2.GetString(643420515)
        End With
    End Sub

    ''' <summary>
    ''' First of the four key sets for FLastgangGeneratorDetails. Every set covers the same controls
    ''' in the same order: eight group boxes, two labels, seven buttons, the twenty-two check boxes
    ''' SettingCheckBox1 to SettingCheckBox22, and the form title. Running any one set therefore
    ''' overwrites all texts left by another.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsPrimary()
        ' Same default-instance rule as for the main form: the details form is created on first
        ' access if needed, and a separately constructed copy is not affected.
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643541226)
            .GroupBoxTwo().Text = StringTable2.GetString(643541988)
            ' GroupBoxThree and GroupBoxFour, like NoteLabel and ActionButton further down, are
            ' written without the empty argument list the other members use. Either form sets Text
            ' on the control the member yields.
            .GroupBoxThree.Text = StringTable2.GetString(643542289)
            .GroupBoxFour.Text = StringTable2.GetString(643542211)
            .OptionsGroupBox().Text = StringTable2.GetString(643542954)
            .StatusLabel().Text = StringTable2.GetString(643542914)
            .SettingCheckBox22().Text = StringTable2.GetString(643542631)
            .DetailsGroupBox().Text = StringTable2.GetString(643542597)
            .ResetButton().Text = StringTable2.GetString(643542578)
            .HelpButton().Text = StringTable2.GetString(643542562)
            .BrowseButton().Text = StringTable2.GetString(643542546)
            .DefaultButton().Text = StringTable2.GetString(643542530)
            ' The check boxes are assigned in the order 22, 10 to 21, 1 to 8, then 9. Every set
            ' keeps that order, so matching lines across the four routines refer to the same
            ' control.
            .SettingCheckBox10().Text = StringTable2.GetString(643542764)
            .SettingCheckBox11().Text = StringTable2.GetString(643542749)
            .SettingCheckBox12().Text = StringTable2.GetString(643542738)
            .SettingCheckBox13().Text = StringTable2.GetString(643542720)
            .SettingCheckBox14().Text = StringTable2.GetString(643542704)
            .SettingCheckBox15().Text = StringTable2.GetString(643542695)
            .SettingCheckBox16().Text = StringTable2.GetString(643542680)
            ' Key 643544448 recurs for SettingCheckBox17 in the quaternary set, so this check box
            ' reads the same string under both.
            .SettingCheckBox17().Text = StringTable2.GetString(643544448)
            .SettingCheckBox18().Text = StringTable2.GetString(643542669)

            .SettingCheckBox19().Text = StringTable2.GetString(643542657)
            .SettingCheckBox20().Text = StringTable2.GetString(643539322)
            .SettingCheckBox21().Text = StringTable2.GetString(643539304)
            .SettingCheckBox1().Text = StringTable2.GetString(643539273)
            .SettingCheckBox2().Text = StringTable2.GetString(643539238)
            .SettingCheckBox3().Text = StringTable2.GetString(643539452)
            .SettingCheckBox4().Text = StringTable2.GetString(643539418)
            .SettingCheckBox5().Text = StringTable2.GetString(643539376)
            .SettingCheckBox6().Text = StringTable2.GetString(643539339)

            .SettingCheckBox7().Text = StringTable2.GetString(643539040)
            .SettingCheckBox8().Text = StringTable2.GetString(643539001)
            .RangeGroupBox().Text = StringTable2.GetString(643538986)
            .ApplyButton().Text = StringTable2.GetString(643538953)
            ' CancelButton is used here like the other members, and its Text is set to the
            ' looked-up string.
            .CancelButton().Text = StringTable2.GetString(643551626)
            .SectionGroupBox().Text = StringTable2.GetString(643539181)
            .SettingCheckBox9().Text = StringTable2.GetString(643539136)
            .NoteLabel.Text = StringTable2.GetString(643539122)
            .ActionButton.Text = StringTable2.GetString(643539765)

            ' Title of the details form under this key set.
            .Text = StringTable2.GetString(643539967)
        End With
    End Sub

    ''' <summary>
    ''' Second key set for the details form. It reuses four keys from the primary set: 643542749 for
    ''' SettingCheckBox11, 643542720 for SettingCheckBox13, 643542704 for SettingCheckBox14 and
    ''' 643542669 for SettingCheckBox18. Those four check boxes therefore read identical text under
    ''' both sets.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsSecondary()
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643420452)
            .GroupBoxTwo().Text = StringTable2.GetString(643420434)
            .GroupBoxThree.Text = StringTable2.GetString(643420662)
            .GroupBoxFour.Text = StringTable2.GetString(643420628)
            .OptionsGroupBox().Text = StringTable2.GetString(643420604)
            .StatusLabel().Text = StringTable2.GetString(643420568)
            .SettingCheckBox22().Text = StringTable2.GetString(643420563)
            .DetailsGroupBox().Text = StringTable2.GetString(643420276)
            .ResetButton().Text = StringTable2.GetString(643420262)
            .HelpButton().Text = StringTable2.GetString(643420246)
            .BrowseButton().Text = StringTable2.GetString(643420230)
            .DefaultButton().Text = StringTable2.GetString(643420214)
            .SettingCheckBox10().Text = StringTable2.GetString(643420198)
            ' Shared with the primary set's SettingCheckBox11, as are the keys for
            ' SettingCheckBox13 and SettingCheckBox14 just below.
            .SettingCheckBox11().Text = StringTable2.GetString(643542749)
            .SettingCheckBox12().Text = StringTable2.GetString(643420183)
            .SettingCheckBox13().Text = StringTable2.GetString(643542720)
            .SettingCheckBox14().Text = StringTable2.GetString(643542704)
            .SettingCheckBox15().Text = StringTable2.GetString(643420165)
            .SettingCheckBox16().Text = StringTable2.GetString(643420414)
            .SettingCheckBox17().Text = StringTable2.GetString(643420403)
            ' Key 643542669 is also the primary set's key for SettingCheckBox18.
            .SettingCheckBox18().Text = StringTable2.GetString(643542669)

            .SettingCheckBox19().Text = StringTable2.GetString(643420389)
            .SettingCheckBox20().Text = StringTable2.GetString(643420377)
            .SettingCheckBox21().Text = StringTable2.GetString(643420366)
            .SettingCheckBox1().Text = StringTable2.GetString(643420348)
            .SettingCheckBox2().Text = StringTable2.GetString(643420329)
            .SettingCheckBox3().Text = StringTable2.GetString(643420315)
            .SettingCheckBox4().Text = StringTable2.GetString(643420295)
            .SettingCheckBox5().Text = StringTable2.GetString(643421041)
            .SettingCheckBox6().Text = StringTable2.GetString(643421021)

            .SettingCheckBox7().Text = StringTable2.GetString(643421006)
            .SettingCheckBox8().Text = StringTable2.GetString(643420987)
            .RangeGroupBox().Text = StringTable2.GetString(643420965)
            .ApplyButton().Text = StringTable2.GetString(643420939)
            ' Cancel button caption under this set.
            .CancelButton().Text = StringTable2.GetString(643474891)
            .SectionGroupBox().Text = StringTable2.GetString(643421168)
            .SettingCheckBox9().Text = StringTable2.GetString(643421142)
            .NoteLabel.Text = StringTable2.GetString(643421126)
            .ActionButton.Text = StringTable2.GetString(643420785)

            ' Details-form title for the second key set.
            .Text = StringTable2.GetString(643420766)
        End With
    End Sub

    ''' <summary>
    ''' Third key set for the details form. Unlike the secondary and quaternary sets, it shares no
    ''' key with the primary set, so every control's text comes from a lookup of its own.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsTertiary()
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643420737)
            .GroupBoxTwo().Text = StringTable2.GetString(643420708)
            .GroupBoxThree.Text = StringTable2.GetString(643420676)
            .GroupBoxFour.Text = StringTable2.GetString(643420869)
            .OptionsGroupBox().Text = StringTable2.GetString(643420843)
            ' StatusLabel and NoteLabel are the only labels on the details form that receive text.
            .StatusLabel().Text = StringTable2.GetString(643421538)
            .SettingCheckBox22().Text = StringTable2.GetString(643421517)
            .DetailsGroupBox().Text = StringTable2.GetString(643421462)
            .ResetButton().Text = StringTable2.GetString(643421669)
            .HelpButton().Text = StringTable2.GetString(643421659)
            .BrowseButton().Text = StringTable2.GetString(643421632)
            .DefaultButton().Text = StringTable2.GetString(643421622)
            .SettingCheckBox10().Text = StringTable2.GetString(643421593)
            .SettingCheckBox11().Text = StringTable2.GetString(643421574)
            .SettingCheckBox12().Text = StringTable2.GetString(643421303)
            .SettingCheckBox13().Text = StringTable2.GetString(643421274)
            .SettingCheckBox14().Text = StringTable2.GetString(643421251)
            .SettingCheckBox15().Text = StringTable2.GetString(643421224)
            .SettingCheckBox16().Text = StringTable2.GetString(643421215)
            .SettingCheckBox17().Text = StringTable2.GetString(643421196)
            .SettingCheckBox18().Text = StringTable2.GetString(643421190)

            .SettingCheckBox19().Text = StringTable2.GetString(643421423)
            .SettingCheckBox20().Text = StringTable2.GetString(643421409)
            .SettingCheckBox21().Text = StringTable2.GetString(643421402)
            .SettingCheckBox1().Text = StringTable2.GetString(643421377)
            .SettingCheckBox2().Text = StringTable2.GetString(643421342)
            .SettingCheckBox3().Text = StringTable2.GetString(643421312)
            .SettingCheckBox4().Text = StringTable2.GetString(643422057)
            .SettingCheckBox5().Text = StringTable2.GetString(643422022)
            .SettingCheckBox6().Text = StringTable2.GetString(643421993)

            .SettingCheckBox7().Text = StringTable2.GetString(643421956)
            .SettingCheckBox8().Text = StringTable2.GetString(643422189)
            .RangeGroupBox().Text = StringTable2.GetString(643422142)
            .ApplyButton().Text = StringTable2.GetString(643421799)
            .CancelButton().Text = StringTable2.GetString(643421771)
            .SectionGroupBox().Text = StringTable2.GetString(643421758)
            .SettingCheckBox9().Text = StringTable2.GetString(643421724)
            .NoteLabel.Text = StringTable2.GetString(643421705)
            .ActionButton.Text = StringTable2.GetString(643418400)

            ' Details-form title for the third key set, assigned after all controls.
            .Text = StringTable2.GetString(643418377)
        End With
    End Sub

    ''' <summary>
    ''' Fourth key set for the details form, with the same control coverage and order as the other
    ''' three.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsQuaternary()
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643418605)
            .GroupBoxTwo().Text = StringTable2.GetString(643418584)
            .GroupBoxThree.Text = StringTable2.GetString(643418561)
            .GroupBoxFour.Text = StringTable2.GetString(643418539)
            .OptionsGroupBox().Text = StringTable2.GetString(643418516)
            .StatusLabel().Text = StringTable2.GetString(643418220)
            .SettingCheckBox22().Text = StringTable2.GetString(643418210)
            .DetailsGroupBox().Text = StringTable2.GetString(643418183)
            .ResetButton().Text = StringTable2.GetString(643418161)
            .HelpButton().Text = StringTable2.GetString(643418149)
            .BrowseButton().Text = StringTable2.GetString(643418139)
            .DefaultButton().Text = StringTable2.GetString(643418125)
            .SettingCheckBox10().Text = StringTable2.GetString(643418365)
            ' SettingCheckBox11 and SettingCheckBox13 here use keys that differ both from this
            ' set's neighbouring lines and from the keys other sets give them.
            .SettingCheckBox11().Text = StringTable2.GetString(643544365)
            .SettingCheckBox12().Text = StringTable2.GetString(643418359)
            .SettingCheckBox13().Text = StringTable2.GetString(643544560)
            .SettingCheckBox14().Text = StringTable2.GetString(643418345)
            .SettingCheckBox15().Text = StringTable2.GetString(643418338)
            .SettingCheckBox16().Text = StringTable2.GetString(643418320)
            ' Key 643544448 is identical to the primary set's key for SettingCheckBox17.
            .SettingCheckBox17().Text = StringTable2.GetString(643544448)
            .SettingCheckBox18().Text = StringTable2.GetString(643418309)

            .SettingCheckBox19().Text = StringTable2.GetString(643418297)
            .SettingCheckBox20().Text = StringTable2.GetString(643418290)
            .SettingCheckBox21().Text = StringTable2.GetString(643544111)
            .SettingCheckBox1().Text = StringTable2.GetString(643418276)
            .SettingCheckBox2().Text = StringTable2.GetString(643418252)
            .SettingCheckBox3().Text = StringTable2.GetString(643418999)
            .SettingCheckBox4().Text = StringTable2.GetString(643418972)
            .SettingCheckBox5().Text = StringTable2.GetString(643418951)
            .SettingCheckBox6().Text = StringTable2.GetString(643418925)

            .SettingCheckBox7().Text = StringTable2.GetString(643418900)
            .SettingCheckBox8().Text = StringTable2.GetString(643418882)
            .RangeGroupBox().Text = StringTable2.GetString(643419112)
            .ApplyButton().Text = StringTable2.GetString(643419083)
            ' Cancel button caption for this set.
            .CancelButton().Text = StringTable2.GetString(643419047)
            .SectionGroupBox().Text = StringTable2.GetString(643419030)
            .SettingCheckBox9().Text = StringTable2.GetString(643418743)
            .NoteLabel.Text = StringTable2.GetString(643418717)
            .ActionButton.Text = StringTable2.GetString(643418641)

            ' Details-form title for the fourth key set.
            .Text = StringTable2.GetString(643418878)
        End With
    End Sub

End Module
