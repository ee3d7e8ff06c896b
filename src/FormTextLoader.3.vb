''' <summary>
''' Every routine here writes straight into the form's default instance, so it must run on the UI
''' thread that owns that form; Windows Forms controls may not be touched from another thread.
''' </summary>
Module FormTextLoader

    ''' <summary>
    ''' Sets the generator window texts for one display language. The three generator routines set
    ''' the same controls, so switching languages overwrites every text. A control added to one
    ''' routine must be added to the other two, or it keeps the previous language's text.
    ''' </summary>
    Public Sub LocalizeGeneratorFormPrimary()
        ' Reading the default instance creates the form if none exists yet, so calling this before
        ' the window is shown builds it and the texts are already in place when it opens.
        With My.Forms.FLastgangGenerator
            .GetGroupBox1().Text = StringTable2.GetString(643443943)
            ' Button22, Button4 and Button1 read the same entry, and so do Button3, Button53 and
            ' Button2, and Button12, Button6 and Button32. Changing one of these entries relabels
            ' all three buttons at once.
            .GetButton22().Text = StringTable2.GetString(643443911)
            .GetButton3().Text = StringTable2.GetString(643452536)
            .GetButton12().Text = StringTable2.GetString(643443898)
            .GetGroupBox2().Text = StringTable2.GetString(643443861)
            .GetTabPage5().Text = StringTable2.GetString(643444584)
            .GetCaptionControl1().Text = StringTable2.GetString(643444511)
            .GetCaptionControl2().Text = StringTable2.GetString(643444489)

            .GetButton9().Text = StringTable2.GetString(643444704)
            .GetTabPage1().Text = StringTable2.GetString(643444680)
            .GetGroupBox19().Text = StringTable2.GetString(643444656)
            .GetLabel1().Text = StringTable2.GetString(643444639)
            .GetLabel17().Text = StringTable2.GetString(643444612)
            ' Label110 reads the same entry here and in the third generator set, so a change to
            ' that entry affects both languages.
            .GetLabel110().Text = StringTable2.GetString(643433565)
            .GetLabel22().Text = StringTable2.GetString(643444307)
            .GetLabel122().Text = StringTable2.GetString(643444294)
            ' CaptionLabel1 and Label5 read the same entry in this set, so they always show the
            ' same text here.
            .GetCaptionLabel1().Text = StringTable2.GetString(643444265)
            .GetGroupBox12().Text = StringTable2.GetString(643444254)
            .GetCheckBox1().Text = StringTable2.GetString(643444457)
            .CheckBoxSlot60().Text = StringTable2.GetString(643444424)
            .GetGroupBox32().Text = StringTable2.GetString(643444397)

            .GetButton4().Text = StringTable2.GetString(643443911)
            .GetButton53().Text = StringTable2.GetString(643452536)
            .GetButton6().Text = StringTable2.GetString(643443898)
            .GetGroupBox42().Text = StringTable2.GetString(643444377)
            .GetButton15().Text = StringTable2.GetString(643444367)
            .GetTabPage2().Text = StringTable2.GetString(643440984)

            ' SetToolTip replaces any tooltip text the control already had on ToolTip1. A later
            ' call with another language therefore overwrites it and does not stack.
            .GetToolTip1().SetToolTip(.GetToolTipButton1(), StringTable2.GetString(643440963))
            .GetToolTip1().SetToolTip(.GetButton13(), StringTable2.GetString(643440921))

            .GetGroupBox62().Text = StringTable2.GetString(643441098)
            ' ActionButton1 and Button52 read the same entry in every generator set, so the two
            ' buttons always carry the same caption.
            .GetActionButton1().Text = StringTable2.GetString(643441063)
            .GetTabPage3().Text = StringTable2.GetString(643441044)

            .GetToolTip1().SetToolTip(.GetButton11(), StringTable2.GetString(643440760))
            .GetToolTip1().SetToolTip(.GetButton5(), StringTable2.GetString(643440729))

            .GetGroupBox7().Text = StringTable2.GetString(643440890)
            .GetButton52().Text = StringTable2.GetString(643441063)
            .GetGroupBox4().Text = StringTable2.GetString(643440845)

            .GetButton1().Text = StringTable2.GetString(643443911)
            .GetButton2().Text = StringTable2.GetString(643452536)
            .GetButton32().Text = StringTable2.GetString(643443898)

            .GetTabPage4().Text = StringTable2.GetString(643440808)
            .GetGroupBox52().Text = StringTable2.GetString(643440785)

            .GetGroupBox6().Text = StringTable2.GetString(643441518)
            .GetGroupBox22().Text = StringTable2.GetString(643441499)
            .GetCheckBox32().Text = StringTable2.GetString(643441662)
            .GetGroupBox17().Text = StringTable2.GetString(643441634)
            .GetLabel16().Text = StringTable2.GetString(643441614)
            .GetGroupBox16().Text = StringTable2.GetString(643441581)

            .GetLabel152().Text = StringTable2.GetString(643441266)
            .GetLabel8().Text = StringTable2.GetString(643441224)
            .GetLabel132().Text = StringTable2.GetString(643441196)

            .GetGroupBox3().Text = StringTable2.GetString(643450052)
            .GetLabel3().Text = StringTable2.GetString(643441169)

            .GetLabel5().Text = StringTable2.GetString(643444265)
            .GetLabel7().Text = StringTable2.GetString(643441399)

            .GetGroupBox5().Text = StringTable2.GetString(643441379)

            .GetLabel162().Text = StringTable2.GetString(643441318)

            .GetLabel173().Text = StringTable2.GetString(643434314)
            .GetLabel18().Text = StringTable2.GetString(643434295)

            .GetRadioButton1().Text = StringTable2.GetString(643441295)
            .GetRadioButton2().Text = StringTable2.GetString(643441986)
            .GetGroupBox8().Text = StringTable2.GetString(643441962)

            ' The window title is the form's own Text. It is independent of the controls above, so
            ' its place in the list does not matter.
            .Text = StringTable2.GetString(643442175)
        End With
    End Sub

    ''' <summary>
    ''' Second language set for the generator window. It covers the same control list as the other
    ''' two generator routines, so calling any one of them after another replaces every text.
    ''' </summary>
    Public Sub LocalizeGeneratorFormSecondary()
        With My.Forms.FLastgangGenerator
            .GetGroupBox1().Text = StringTable2.GetString(643442108)
            ' In this set Button22 has its own entry, while Button4 and Button1 share one. Editing
            ' Button22's text here does not change the other two buttons.
            .GetButton22().Text = StringTable2.GetString(643442076)
            .GetButton3().Text = StringTable2.GetString(643442066)
            .GetButton12().Text = StringTable2.GetString(643462748)
            .GetGroupBox2().Text = StringTable2.GetString(643442048)
            .GetTabPage5().Text = StringTable2.GetString(643441768)
            .GetCaptionControl1().Text = StringTable2.GetString(643441740)
            .GetCaptionControl2().Text = StringTable2.GetString(643441723)

            .GetButton9().Text = StringTable2.GetString(643441699)
            .GetTabPage1().Text = StringTable2.GetString(643441669)
            .GetGroupBox19().Text = StringTable2.GetString(643441903)
            .GetLabel1().Text = StringTable2.GetString(643441875)
            .GetLabel17().Text = StringTable2.GetString(643441857)
            .GetLabel110().Text = StringTable2.GetString(643441838)
            .GetLabel22().Text = StringTable2.GetString(643441821)
            .GetLabel122().Text = StringTable2.GetString(643441814)
            .GetCaptionLabel1().Text = StringTable2.GetString(643441799)
            .GetGroupBox12().Text = StringTable2.GetString(643442555)
            .GetCheckBox1().Text = StringTable2.GetString(643442526)
            .CheckBoxSlot60().Text = StringTable2.GetString(643442497)
            .GetGroupBox32().Text = StringTable2.GetString(643442469)

            .GetButton4().Text = StringTable2.GetString(643463092)
            .GetButton53().Text = StringTable2.GetString(643442066)
            .GetButton6().Text = StringTable2.GetString(643462748)
            .GetGroupBox42().Text = StringTable2.GetString(643442459)
            .GetButton15().Text = StringTable2.GetString(643442436)
            .GetTabPage2().Text = StringTable2.GetString(643442667)

            ' These tooltip entries lie in a different number range from the surrounding captions.
            ' The ID alone says nothing about which set or control an entry belongs to.
            .GetToolTip1().SetToolTip(.GetToolTipButton1(), StringTable2.GetString(643546795))
            .GetToolTip1().SetToolTip(.GetButton13(), StringTable2.GetString(643543415))

            .GetGroupBox62().Text = StringTable2.GetString(643442642)
            .GetActionButton1().Text = StringTable2.GetString(643442593)
            .GetTabPage3().Text = StringTable2.GetString(643442582)

            .GetToolTip1().SetToolTip(.GetButton11(), StringTable2.GetString(643543546))
            .GetToolTip1().SetToolTip(.GetButton5(), StringTable2.GetString(643543504))

            .GetGroupBox7().Text = StringTable2.GetString(643442295)
            .GetButton52().Text = StringTable2.GetString(643442593)
            .GetGroupBox4().Text = StringTable2.GetString(643442245)

            .GetButton1().Text = StringTable2.GetString(643463092)
            .GetButton2().Text = StringTable2.GetString(643442066)
            .GetButton32().Text = StringTable2.GetString(643462748)

            .GetTabPage4().Text = StringTable2.GetString(643442210)
            .GetGroupBox52().Text = StringTable2.GetString(643442181)

            .GetGroupBox6().Text = StringTable2.GetString(643442413)
            .GetGroupBox22().Text = StringTable2.GetString(643442391)
            .GetCheckBox32().Text = StringTable2.GetString(643442329)
            .GetGroupBox17().Text = StringTable2.GetString(643442304)
            .GetLabel16().Text = StringTable2.GetString(643422560)
            .GetGroupBox16().Text = StringTable2.GetString(643422525)

            .GetLabel152().Text = StringTable2.GetString(643422501)
            .GetLabel8().Text = StringTable2.GetString(643422469)
            .GetLabel132().Text = StringTable2.GetString(643422713)

            .GetGroupBox3().Text = StringTable2.GetString(643422690)
            .GetLabel3().Text = StringTable2.GetString(643422668)

            ' In this set Label5 has its own entry, separate from CaptionLabel1, so the two can
            ' differ.
            .GetLabel5().Text = StringTable2.GetString(643422642)
            .GetLabel7().Text = StringTable2.GetString(643422625)

            .GetGroupBox5().Text = StringTable2.GetString(643422610)

            .GetLabel162().Text = StringTable2.GetString(643422321)

            .GetLabel173().Text = StringTable2.GetString(643447818)
            .GetLabel18().Text = StringTable2.GetString(643448062)

            .GetRadioButton1().Text = StringTable2.GetString(643422310)
            .GetRadioButton2().Text = StringTable2.GetString(643422280)
            .GetGroupBox8().Text = StringTable2.GetString(643422259)

            .Text = StringTable2.GetString(643422234)
        End With
    End Sub

    ''' <summary>
    ''' Third language set for the generator window, with the same control list and order as the
    ''' other two generator routines.
    ''' </summary>
    Public Sub LocalizeGeneratorFormTertiary()
        With My.Forms.FLastgangGenerator
            .GetGroupBox1().Text = StringTable2.GetString(643422452)
            .GetButton22().Text = StringTable2.GetString(643436684)
            .GetButton3().Text = StringTable2.GetString(643437436)
            .GetButton12().Text = StringTable2.GetString(643422403)
            .GetGroupBox2().Text = StringTable2.GetString(643422376)
            .GetTabPage5().Text = StringTable2.GetString(643422352)
            .GetCaptionControl1().Text = StringTable2.GetString(643423057)
            .GetCaptionControl2().Text = StringTable2.GetString(643423043)

            .GetButton9().Text = StringTable2.GetString(643423006)
            .GetTabPage1().Text = StringTable2.GetString(643423219)
            .GetGroupBox19().Text = StringTable2.GetString(643423194)
            .GetLabel1().Text = StringTable2.GetString(643423169)
            .GetLabel17().Text = StringTable2.GetString(643423157)
            .GetLabel110().Text = StringTable2.GetString(643433565)
            .GetLabel22().Text = StringTable2.GetString(643423150)
            .GetLabel122().Text = StringTable2.GetString(643423133)
            .GetCaptionLabel1().Text = StringTable2.GetString(643423118)
            .GetGroupBox12().Text = StringTable2.GetString(643422845)
            .GetCheckBox1().Text = StringTable2.GetString(643422800)
            .CheckBoxSlot60().Text = StringTable2.GetString(643422782)
            .GetGroupBox32().Text = StringTable2.GetString(643422758)

            .GetButton4().Text = StringTable2.GetString(643436684)
            .GetButton53().Text = StringTable2.GetString(643437436)
            .GetButton6().Text = StringTable2.GetString(643422403)
            .GetGroupBox42().Text = StringTable2.GetString(643422735)
            .GetButton15().Text = StringTable2.GetString(643422972)
            .GetTabPage2().Text = StringTable2.GetString(643422950)

            .GetToolTip1().SetToolTip(.GetToolTipButton1(), StringTable2.GetString(643422927))
            .GetToolTip1().SetToolTip(.GetButton13(), StringTable2.GetString(643423608))

            .GetGroupBox62().Text = StringTable2.GetString(643423543)
            .GetActionButton1().Text = StringTable2.GetString(643423511)
            .GetTabPage3().Text = StringTable2.GetString(643423740)

            .GetToolTip1().SetToolTip(.GetButton11(), StringTable2.GetString(643423719))
            .GetToolTip1().SetToolTip(.GetButton5(), StringTable2.GetString(643423628))

            .GetGroupBox7().Text = StringTable2.GetString(643423295)
            .GetButton52().Text = StringTable2.GetString(643423511)
            .GetGroupBox4().Text = StringTable2.GetString(643423257)

            .GetButton1().Text = StringTable2.GetString(643436684)
            .GetButton2().Text = StringTable2.GetString(643437436)
            .GetButton32().Text = StringTable2.GetString(643422403)

            .GetTabPage4().Text = StringTable2.GetString(643423456)
            .GetGroupBox52().Text = StringTable2.GetString(643423423)

            .GetGroupBox6().Text = StringTable2.GetString(643423388)
            .GetGroupBox22().Text = StringTable2.GetString(643424123)
            .GetCheckBox32().Text = StringTable2.GetString(643424050)
            .GetGroupBox17().Text = StringTable2.GetString(643424020)
            .GetLabel16().Text = StringTable2.GetString(643424229)
            .GetGroupBox16().Text = StringTable2.GetString(643424203)

            .GetLabel152().Text = StringTable2.GetString(643424158)
            .GetLabel8().Text = StringTable2.GetString(643423841)
            .GetLabel132().Text = StringTable2.GetString(643423817)

            .GetGroupBox3().Text = StringTable2.GetString(643423798)
            .GetLabel3().Text = StringTable2.GetString(643423775)

            .GetLabel5().Text = StringTable2.GetString(643423118)
            .GetLabel7().Text = StringTable2.GetString(643423754)

            .GetGroupBox5().Text = StringTable2.GetString(643423995)

            .GetLabel162().Text = StringTable2.GetString(643423969)

            .GetLabel173().Text = StringTable2.GetString(643445287)
            .GetLabel18().Text = StringTable2.GetString(643445272)

            .GetRadioButton1().Text = StringTable2.GetString(643423956)
            .GetRadioButton2().Text = StringTable2.GetString(643423885)
            .GetGroupBox8().Text = StringTable2.GetString(643420533)

            .Text = StringTable2.GetString(643420515)
        End With
    End Sub

    ''' <summary>
    ''' Sets the details dialog texts for one display language. The four details routines set the
    ''' same controls, so switching languages replaces every caption. A control added to one routine
    ''' must be added to all four.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsPrimary()
        With My.Forms.FLastgangGeneratorDetails
            ' All captions of the details dialog are set on its default instance. Reading that
            ' instance creates the dialog if it does not exist yet.
            .GroupBoxOne().Text = StringTable2.GetString(643541226)
            .GroupBoxTwo().Text = StringTable2.GetString(643541988)
            .HeaderControl1().Text = StringTable2.GetString(643542289)
            .HeaderControl2().Text = StringTable2.GetString(643542211)
            .OptionsGroupBox().Text = StringTable2.GetString(643542954)
            .StatusLabel().Text = StringTable2.GetString(643542914)
            .SettingCheckBox22().Text = StringTable2.GetString(643542631)
            .DetailsGroupBox().Text = StringTable2.GetString(643542597)
            .ResetButton().Text = StringTable2.GetString(643542578)
            .HelpButton().Text = StringTable2.GetString(643542562)
            .BrowseButton().Text = StringTable2.GetString(643542546)
            .DefaultButton().Text = StringTable2.GetString(643542530)
            .SettingCheckBox10().Text = StringTable2.GetString(643542764)
            .SettingCheckBox11().Text = StringTable2.GetString(643542749)
            .SettingCheckBox12().Text = StringTable2.GetString(643542738)
            .SettingCheckBox13().Text = StringTable2.GetString(643542720)
            .SettingCheckBox14().Text = StringTable2.GetString(643542704)
            .SettingCheckBox15().Text = StringTable2.GetString(643542695)
            .SettingCheckBox16().Text = StringTable2.GetString(643542680)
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
            .CancelButton().Text = StringTable2.GetString(643551626)
            .SectionGroupBox().Text = StringTable2.GetString(643539181)
            .SettingCheckBox9().Text = StringTable2.GetString(643539136)
            .OptionControl1().Text = StringTable2.GetString(643539122)
            .OptionControl2().Text = StringTable2.GetString(643539765)

            ' The dialog title is set last on the form itself and does not depend on the controls
            ' above.
            .Text = StringTable2.GetString(643539967)
        End With
    End Sub

    ''' <summary>
    ''' Second language set for the details dialog, over the same control list as the other three
    ''' details routines.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsSecondary()
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643420452)
            .GroupBoxTwo().Text = StringTable2.GetString(643420434)
            .HeaderControl1().Text = StringTable2.GetString(643420662)
            .HeaderControl2().Text = StringTable2.GetString(643420628)
            .OptionsGroupBox().Text = StringTable2.GetString(643420604)
            .StatusLabel().Text = StringTable2.GetString(643420568)
            .SettingCheckBox22().Text = StringTable2.GetString(643420563)
            .DetailsGroupBox().Text = StringTable2.GetString(643420276)
            .ResetButton().Text = StringTable2.GetString(643420262)
            .HelpButton().Text = StringTable2.GetString(643420246)
            .BrowseButton().Text = StringTable2.GetString(643420230)
            .DefaultButton().Text = StringTable2.GetString(643420214)
            .SettingCheckBox10().Text = StringTable2.GetString(643420198)
            ' SettingCheckBox11, 13, 14 and 18 reuse the entries of the first details set, so
            ' editing those entries changes both languages.
            .SettingCheckBox11().Text = StringTable2.GetString(643542749)
            .SettingCheckBox12().Text = StringTable2.GetString(643420183)
            .SettingCheckBox13().Text = StringTable2.GetString(643542720)
            .SettingCheckBox14().Text = StringTable2.GetString(643542704)
            .SettingCheckBox15().Text = StringTable2.GetString(643420165)
            .SettingCheckBox16().Text = StringTable2.GetString(643420414)
            .SettingCheckBox17().Text = StringTable2.GetString(643420403)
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
            .CancelButton().Text = StringTable2.GetString(643474891)
            .SectionGroupBox().Text = StringTable2.GetString(643421168)
            .SettingCheckBox9().Text = StringTable2.GetString(643421142)
            .OptionControl1().Text = StringTable2.GetString(643421126)
            .OptionControl2().Text = StringTable2.GetString(643420785)

            .Text = StringTable2.GetString(643420766)
        End With
    End Sub

    ''' <summary>
    ''' Third language set for the details dialog, over the same control list as the other three
    ''' details routines.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsTertiary()
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643420737)
            .GroupBoxTwo().Text = StringTable2.GetString(643420708)
            .HeaderControl1().Text = StringTable2.GetString(643420676)
            .HeaderControl2().Text = StringTable2.GetString(643420869)
            .OptionsGroupBox().Text = StringTable2.GetString(643420843)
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
            .OptionControl1().Text = StringTable2.GetString(643421705)
            .OptionControl2().Text = StringTable2.GetString(643418400)

            .Text = StringTable2.GetString(643418377)
        End With
    End Sub

    ''' <summary>
    ''' Fourth language set for the details dialog, over the same control list as the other three
    ''' details routines.
    ''' </summary>
    Public Sub LocalizeGeneratorDetailsQuaternary()
        With My.Forms.FLastgangGeneratorDetails
            .GroupBoxOne().Text = StringTable2.GetString(643418605)
            .GroupBoxTwo().Text = StringTable2.GetString(643418584)
            .HeaderControl1().Text = StringTable2.GetString(643418561)
            .HeaderControl2().Text = StringTable2.GetString(643418539)
            .OptionsGroupBox().Text = StringTable2.GetString(643418516)
            .StatusLabel().Text = StringTable2.GetString(643418220)
            .SettingCheckBox22().Text = StringTable2.GetString(643418210)
            .DetailsGroupBox().Text = StringTable2.GetString(643418183)
            .ResetButton().Text = StringTable2.GetString(643418161)
            .HelpButton().Text = StringTable2.GetString(643418149)
            .BrowseButton().Text = StringTable2.GetString(643418139)
            .DefaultButton().Text = StringTable2.GetString(643418125)
            .SettingCheckBox10().Text = StringTable2.GetString(643418365)
            ' SettingCheckBox11, 13 and 21 use entries outside the number block of the rest of
            ' this set. Their texts may be shared with other entries, so check the table before
            ' editing them.
            .SettingCheckBox11().Text = StringTable2.GetString(643544365)
            .SettingCheckBox12().Text = StringTable2.GetString(643418359)
            .SettingCheckBox13().Text = StringTable2.GetString(643544560)
            .SettingCheckBox14().Text = StringTable2.GetString(643418345)
            .SettingCheckBox15().Text = StringTable2.GetString(643418338)
            .SettingCheckBox16().Text = StringTable2.GetString(643418320)
            ' SettingCheckBox17 reuses the entry of the first details set, so a change to it shows
            ' up in both languages.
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
            .CancelButton().Text = StringTable2.GetString(643419047)
            .SectionGroupBox().Text = StringTable2.GetString(643419030)
            .SettingCheckBox9().Text = StringTable2.GetString(643418743)
            .OptionControl1().Text = StringTable2.GetString(643418717)
            .OptionControl2().Text = StringTable2.GetString(643418641)

            .Text = StringTable2.GetString(643418878)
        End With
    End Sub

End Module
