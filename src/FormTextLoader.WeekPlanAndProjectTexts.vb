''' <summary>
''' Fills the visible text of four generator and report forms from the integer-keyed string table
''' StringTable2. Each method fetches one form through ApplicationHost.GetForms(), keeps it in ctl,
''' and assigns each listed control's Text, and the form's own Text, from a fixed key. The weeks and
''' project forms each have five variant methods and the report selection form has two. Within a
''' group, every variant writes the same controls in the same order with partly different keys, so
''' whichever variant ran last decides what is shown. Nothing is read back or cached, and the forms
''' are the only state the methods touch.
''' </summary>
Module FormTextLoader

    ''' <summary>
    ''' Labels the generator details form: 39 controls plus the form text, one key each. Several
    ''' keys here come back in SetGeneratorWeeksTextsFifth and SetGeneratorWeeksTextsThird, so
    ''' changing a string under one of these keys also changes the other form.
    ''' </summary>
    Public Sub SetGeneratorDetailsTexts()
        ' The form is fetched once, and every assignment below goes through this single reference.
        ' Replacing the form object afterwards leaves its new instance unlabelled until this
        ' method runs again.
        Dim ctl As WindowsApplication1.FLastgangGeneratorDetails = ApplicationHost.GetForms().FLastgangGeneratorDetails
        ctl.GroupBoxOne.Text = StringTable2.GetString(643418843)
        ctl.GroupBoxTwo.Text = StringTable2.GetString(643418817)
        ctl.GroupBoxThree.Text = StringTable2.GetString(643418782)
        ctl.GroupBoxFour.Text = StringTable2.GetString(643418753)
        ctl.OptionsGroupBox.Text = StringTable2.GetString(643419500)
        ctl.StatusLabel.Text = StringTable2.GetString(643419461)
        ' SettingCheckBox22 is set here, before the DetailsGroupBox block, and not with the other
        ' numbered check boxes. The order has no effect, because no assignment reads another
        ' control.
        ctl.SettingCheckBox22.Text = StringTable2.GetString(643419445)
        ctl.DetailsGroupBox.Text = StringTable2.GetString(643419398)
        ctl.ResetButton.Text = StringTable2.GetString(643419630)
        ctl.HelpButton.Text = StringTable2.GetString(643419611)
        ctl.BrowseButton.Text = StringTable2.GetString(643419595)
        ctl.DefaultButton.Text = StringTable2.GetString(643419572)
        ctl.SettingCheckBox10.Text = StringTable2.GetString(643419555)
        ' Key 643421574 is also used for CheckBox211 of the weeks form in the Third and Fifth
        ' variants, so all three controls show the same string.
        ctl.SettingCheckBox11.Text = StringTable2.GetString(643421574)
        ctl.SettingCheckBox12.Text = StringTable2.GetString(643419536)
        ctl.SettingCheckBox13.Text = StringTable2.GetString(643419523)
        ctl.SettingCheckBox14.Text = StringTable2.GetString(643419248)
        ctl.SettingCheckBox15.Text = StringTable2.GetString(643419236)
        ctl.SettingCheckBox16.Text = StringTable2.GetString(643419213)
        ctl.SettingCheckBox17.Text = StringTable2.GetString(643419200)
        ctl.SettingCheckBox18.Text = StringTable2.GetString(643419181)
        ctl.SettingCheckBox19.Text = StringTable2.GetString(643419169)
        ctl.SettingCheckBox20.Text = StringTable2.GetString(643419154)
        ctl.SettingCheckBox21.Text = StringTable2.GetString(643419143)
        ctl.SettingCheckBox1.Text = StringTable2.GetString(643419387)
        ctl.SettingCheckBox2.Text = StringTable2.GetString(643419348)
        ctl.SettingCheckBox3.Text = StringTable2.GetString(643419313)
        ctl.SettingCheckBox4.Text = StringTable2.GetString(643419282)
        ctl.SettingCheckBox5.Text = StringTable2.GetString(643420013)
        ctl.SettingCheckBox6.Text = StringTable2.GetString(643419976)
        ctl.SettingCheckBox7.Text = StringTable2.GetString(643419941)
        ctl.SettingCheckBox8.Text = StringTable2.GetString(643419908)
        ctl.RangeGroupBox.Text = StringTable2.GetString(643420131)
        ctl.ApplyButton.Text = StringTable2.GetString(643420074)
        ctl.CancelButton.Text = StringTable2.GetString(643419761)
        ctl.SectionGroupBox.Text = StringTable2.GetString(643419746)
        ctl.SettingCheckBox9.Text = StringTable2.GetString(643419722)
        ctl.NoteLabel.Text = StringTable2.GetString(643419700)
        ctl.ActionButton.Text = StringTable2.GetString(643416419)
        ' The form's own Text is set last. If GetString throws partway through, the controls
        ' assigned before the failure keep their new text and the rest, this one included, keep
        ' their previous text.
        ctl.Text = StringTable2.GetString(643416391)

    End Sub

    ''' <summary>
    ''' First of five methods that label the same 36 controls plus the form text on the weeks
    ''' generator form. Each later variant overwrites every Text set here, so calling two variants
    ''' in a row leaves only the second one's strings.
    ''' </summary>
    Public Sub SetGeneratorWeeksTextsFirst()
        Dim ctl As WindowsApplication1.FLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen
        ' Each GetString call is independent and its result goes straight into Text. A key with no
        ' entry behaves however StringTable2.GetString handles it, and this method does nothing to
        ' guard against that.
        ctl.GroupBox5.Text = StringTable2.GetString(643539520)
        ctl.GroupBox8.Text = StringTable2.GetString(643542597)
        ctl.Button6.Text = StringTable2.GetString(643542578)
        ctl.Button5.Text = StringTable2.GetString(643542562)
        ctl.Button4.Text = StringTable2.GetString(643542546)
        ctl.Button3.Text = StringTable2.GetString(643542530)
        ' The CheckBox2xx texts are assigned from CheckBox212 down to CheckBox201. Each control
        ' gets its own key in this variant, and some of these keys are reused by other variants.
        ctl.CheckBox212.Text = StringTable2.GetString(643542764)
        ctl.CheckBox211.Text = StringTable2.GetString(643542749)
        ctl.CheckBox210.Text = StringTable2.GetString(643542738)
        ctl.CheckBox209.Text = StringTable2.GetString(643542720)
        ctl.CheckBox208.Text = StringTable2.GetString(643542704)
        ctl.CheckBox207.Text = StringTable2.GetString(643542695)
        ctl.CheckBox206.Text = StringTable2.GetString(643542680)
        ctl.CheckBox205.Text = StringTable2.GetString(643544448)
        ctl.CheckBox204.Text = StringTable2.GetString(643542669)
        ctl.CheckBox203.Text = StringTable2.GetString(643542657)
        ctl.CheckBox202.Text = StringTable2.GetString(643539322)
        ctl.CheckBox201.Text = StringTable2.GetString(643539304)
        ctl.GroupBox6.Text = StringTable2.GetString(643539480)
        ctl.Button1.Text = StringTable2.GetString(643539710)
        ctl.Button2.Text = StringTable2.GetString(643551626)
        ctl.GroupBox7.Text = StringTable2.GetString(643539677)
        ctl.CheckBox25.Text = StringTable2.GetString(643539136)
        ctl.GroupBox1.Text = StringTable2.GetString(643539648)
        ctl.GroupBox3.Text = StringTable2.GetString(643539622)
        ' Label6 and Label24 get the same key, 643539598, here. Every weeks variant gives these
        ' two labels one shared key, so they always show identical text.
        ctl.Label6.Text = StringTable2.GetString(643539598)
        ctl.GroupBox2.Text = StringTable2.GetString(643540339)
        ctl.Label24.Text = StringTable2.GetString(643539598)
        ctl.Label31.Text = StringTable2.GetString(643540320)
        ctl.Label26.Text = StringTable2.GetString(643540314)
        ctl.Label21.Text = StringTable2.GetString(643540300)
        ctl.Label2.Text = StringTable2.GetString(643540294)
        ctl.Label9.Text = StringTable2.GetString(643540280)
        ctl.Label3.Text = StringTable2.GetString(643540274)
        ' Key 643540260 for Label8 is shared with the Second and Third variants. The Fourth and
        ' Fifth variants use different keys.
        ctl.Label8.Text = StringTable2.GetString(643540260)
        ctl.Button7.Text = StringTable2.GetString(643539765)
        ' The form's own Text is written last, after all child controls are labelled.
        ctl.Text = StringTable2.GetString(643540479)

    End Sub

    ''' <summary>
    ''' Second variant for the weeks form. It writes the same 36 controls plus the form text as
    ''' SetGeneratorWeeksTextsFirst, mostly with keys of its own, and so replaces whatever an
    ''' earlier variant left.
    ''' </summary>
    Public Sub SetGeneratorWeeksTextsSecond()
        Dim ctl As WindowsApplication1.FLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen
        ctl.GroupBox5.Text = StringTable2.GetString(643416334)
        ctl.GroupBox8.Text = StringTable2.GetString(643420276)
        ctl.Button6.Text = StringTable2.GetString(643420262)
        ctl.Button5.Text = StringTable2.GetString(643420246)
        ctl.Button4.Text = StringTable2.GetString(643420230)
        ctl.Button3.Text = StringTable2.GetString(643420214)
        ctl.CheckBox212.Text = StringTable2.GetString(643420198)
        ' CheckBox211 (643542749), CheckBox209 (643542720), CheckBox208 (643542704) and
        ' CheckBox204 (643542669) reuse the First variant's keys. Switching between these two
        ' variants therefore leaves those four check boxes unchanged.
        ctl.CheckBox211.Text = StringTable2.GetString(643542749)
        ctl.CheckBox210.Text = StringTable2.GetString(643420183)
        ctl.CheckBox209.Text = StringTable2.GetString(643542720)
        ctl.CheckBox208.Text = StringTable2.GetString(643542704)
        ctl.CheckBox207.Text = StringTable2.GetString(643420165)
        ctl.CheckBox206.Text = StringTable2.GetString(643420414)
        ctl.CheckBox205.Text = StringTable2.GetString(643420403)
        ctl.CheckBox204.Text = StringTable2.GetString(643542669)
        ctl.CheckBox203.Text = StringTable2.GetString(643420389)
        ctl.CheckBox202.Text = StringTable2.GetString(643420377)
        ctl.CheckBox201.Text = StringTable2.GetString(643420366)
        ctl.GroupBox6.Text = StringTable2.GetString(643416550)
        ctl.Button1.Text = StringTable2.GetString(643416513)
        ctl.Button2.Text = StringTable2.GetString(643474891)
        ctl.GroupBox7.Text = StringTable2.GetString(643416489)
        ctl.CheckBox25.Text = StringTable2.GetString(643421142)
        ctl.GroupBox1.Text = StringTable2.GetString(643416462)
        ctl.GroupBox3.Text = StringTable2.GetString(643443502)
        ' Label6 and Label24 share key 643416179 in this variant too.
        ctl.Label6.Text = StringTable2.GetString(643416179)
        ctl.GroupBox2.Text = StringTable2.GetString(643416152)
        ctl.Label24.Text = StringTable2.GetString(643416179)
        ctl.Label31.Text = StringTable2.GetString(643416142)
        ctl.Label26.Text = StringTable2.GetString(643416128)
        ctl.Label21.Text = StringTable2.GetString(643416122)
        ctl.Label2.Text = StringTable2.GetString(643416108)
        ctl.Label9.Text = StringTable2.GetString(643416102)
        ctl.Label3.Text = StringTable2.GetString(643416088)
        ' Label8 keeps key 643540260, the same key the First variant uses.
        ctl.Label8.Text = StringTable2.GetString(643540260)
        ctl.Button7.Text = StringTable2.GetString(643420785)
        ctl.Text = StringTable2.GetString(643416082)

    End Sub

    ''' <summary>
    ''' Third variant for the weeks form. It covers the same controls in the same order as the other
    ''' weeks methods and replaces all of their texts.
    ''' </summary>
    Public Sub SetGeneratorWeeksTextsThird()
        Dim ctl As WindowsApplication1.FLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen
        ctl.GroupBox5.Text = StringTable2.GetString(643416308)
        ctl.GroupBox8.Text = StringTable2.GetString(643421462)
        ctl.Button6.Text = StringTable2.GetString(643421669)
        ctl.Button5.Text = StringTable2.GetString(643421659)
        ctl.Button4.Text = StringTable2.GetString(643421632)
        ctl.Button3.Text = StringTable2.GetString(643421622)
        ctl.CheckBox212.Text = StringTable2.GetString(643421593)
        ' CheckBox211 uses key 643421574. This is the key of SettingCheckBox11 on the details
        ' form, so the two forms share that string.
        ctl.CheckBox211.Text = StringTable2.GetString(643421574)
        ctl.CheckBox210.Text = StringTable2.GetString(643421303)
        ctl.CheckBox209.Text = StringTable2.GetString(643421274)
        ctl.CheckBox208.Text = StringTable2.GetString(643421251)
        ctl.CheckBox207.Text = StringTable2.GetString(643421224)
        ctl.CheckBox206.Text = StringTable2.GetString(643421215)
        ctl.CheckBox205.Text = StringTable2.GetString(643421196)
        ctl.CheckBox204.Text = StringTable2.GetString(643421190)
        ctl.CheckBox203.Text = StringTable2.GetString(643421423)
        ctl.CheckBox202.Text = StringTable2.GetString(643421409)
        ctl.CheckBox201.Text = StringTable2.GetString(643421402)
        ctl.GroupBox6.Text = StringTable2.GetString(643416233)
        ctl.Button1.Text = StringTable2.GetString(643416198)
        ctl.Button2.Text = StringTable2.GetString(643421771)
        ctl.GroupBox7.Text = StringTable2.GetString(643416935)
        ctl.CheckBox25.Text = StringTable2.GetString(643421724)
        ctl.GroupBox1.Text = StringTable2.GetString(643416902)
        ctl.GroupBox3.Text = StringTable2.GetString(643444397)
        ' Label6 and Label24 both take key 643416875 here.
        ctl.Label6.Text = StringTable2.GetString(643416875)
        ctl.GroupBox2.Text = StringTable2.GetString(643444377)
        ctl.Label24.Text = StringTable2.GetString(643416875)
        ctl.Label31.Text = StringTable2.GetString(643416848)
        ' Label26, Label21 and Label2 reuse the First variant's keys 643540314, 643540300 and
        ' 643540294, and Label8 again takes 643540260.
        ctl.Label26.Text = StringTable2.GetString(643540314)
        ctl.Label21.Text = StringTable2.GetString(643540300)
        ctl.Label2.Text = StringTable2.GetString(643540294)
        ctl.Label9.Text = StringTable2.GetString(643416842)
        ctl.Label3.Text = StringTable2.GetString(643416834)
        ctl.Label8.Text = StringTable2.GetString(643540260)
        ctl.Button7.Text = StringTable2.GetString(643418400)
        ctl.Text = StringTable2.GetString(643440760)

    End Sub

    ''' <summary>
    ''' Fourth variant for the weeks form. It assigns the same 36 controls plus the form text and
    ''' overwrites any earlier variant's texts.
    ''' </summary>
    Public Sub SetGeneratorWeeksTextsFourth()
        Dim ctl As WindowsApplication1.FLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen
        ctl.GroupBox5.Text = StringTable2.GetString(643417073)
        ctl.GroupBox8.Text = StringTable2.GetString(643418183)
        ctl.Button6.Text = StringTable2.GetString(643417027)
        ctl.Button5.Text = StringTable2.GetString(643417008)
        ctl.Button4.Text = StringTable2.GetString(643416995)
        ctl.Button3.Text = StringTable2.GetString(643416982)
        ctl.CheckBox212.Text = StringTable2.GetString(643418365)
        ' Some check boxes here reuse keys found in other methods. CheckBox205's 643544448 matches
        ' the First variant's CheckBox205, while CheckBox211, CheckBox209 and CheckBox201 use keys
        ' that appear only in this method.
        ctl.CheckBox211.Text = StringTable2.GetString(643544365)
        ctl.CheckBox210.Text = StringTable2.GetString(643418359)
        ctl.CheckBox209.Text = StringTable2.GetString(643544560)
        ctl.CheckBox208.Text = StringTable2.GetString(643418345)
        ctl.CheckBox207.Text = StringTable2.GetString(643418338)
        ctl.CheckBox206.Text = StringTable2.GetString(643418320)
        ctl.CheckBox205.Text = StringTable2.GetString(643544448)
        ctl.CheckBox204.Text = StringTable2.GetString(643418309)
        ctl.CheckBox203.Text = StringTable2.GetString(643418297)
        ctl.CheckBox202.Text = StringTable2.GetString(643418290)
        ctl.CheckBox201.Text = StringTable2.GetString(643544111)
        ctl.GroupBox6.Text = StringTable2.GetString(643416963)
        ctl.Button1.Text = StringTable2.GetString(643416664)
        ctl.Button2.Text = StringTable2.GetString(643419047)
        ctl.GroupBox7.Text = StringTable2.GetString(643416630)
        ctl.CheckBox25.Text = StringTable2.GetString(643418743)
        ctl.GroupBox1.Text = StringTable2.GetString(643416593)
        ctl.GroupBox3.Text = StringTable2.GetString(643416812)
        ' Label6 and Label24 share key 643416788.
        ctl.Label6.Text = StringTable2.GetString(643416788)
        ctl.GroupBox2.Text = StringTable2.GetString(643416765)
        ctl.Label24.Text = StringTable2.GetString(643416788)
        ctl.Label31.Text = StringTable2.GetString(643416750)
        ' Label26 keeps key 643540314, which the First and Third variants also use.
        ctl.Label26.Text = StringTable2.GetString(643540314)
        ctl.Label21.Text = StringTable2.GetString(643416736)
        ctl.Label2.Text = StringTable2.GetString(643416730)
        ctl.Label9.Text = StringTable2.GetString(643416716)
        ' Label3 takes key 643421423, the same key the Third variant gives CheckBox203, so both
        ' positions show the same string.
        ctl.Label3.Text = StringTable2.GetString(643421423)
        ctl.Label8.Text = StringTable2.GetString(643416710)
        ctl.Button7.Text = StringTable2.GetString(643418641)
        ctl.Text = StringTable2.GetString(643417464)

    End Sub

    ''' <summary>
    ''' Fifth variant for the weeks form. It matches the others in controls and order, but most of
    ''' its keys are the details form's keys, so a maintainer editing those strings changes both
    ''' forms.
    ''' </summary>
    Public Sub SetGeneratorWeeksTextsFifth()
        Dim ctl As WindowsApplication1.FLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen
        ctl.GroupBox5.Text = StringTable2.GetString(643417431)
        ' GroupBox8 through Button3 take the keys of DetailsGroupBox, ResetButton, HelpButton,
        ' BrowseButton and DefaultButton from SetGeneratorDetailsTexts. For example, Button6 uses
        ' 643419630, exactly as ResetButton does.
        ctl.GroupBox8.Text = StringTable2.GetString(643419398)
        ctl.Button6.Text = StringTable2.GetString(643419630)
        ctl.Button5.Text = StringTable2.GetString(643419611)
        ctl.Button4.Text = StringTable2.GetString(643419595)
        ctl.Button3.Text = StringTable2.GetString(643419572)
        ' CheckBox212 to CheckBox207 pair one by one with SettingCheckBox10 to SettingCheckBox15
        ' of the details form. For example, CheckBox212 and SettingCheckBox10 both use 643419555.
        ctl.CheckBox212.Text = StringTable2.GetString(643419555)
        ctl.CheckBox211.Text = StringTable2.GetString(643421574)
        ctl.CheckBox210.Text = StringTable2.GetString(643419536)
        ctl.CheckBox209.Text = StringTable2.GetString(643419523)
        ctl.CheckBox208.Text = StringTable2.GetString(643419248)
        ctl.CheckBox207.Text = StringTable2.GetString(643419236)
        ' CheckBox206 breaks the pairing: it uses 643417388, while the matching SettingCheckBox16
        ' uses 643419213. CheckBox205 to CheckBox201 then resume the pairing with
        ' SettingCheckBox17 to SettingCheckBox21.
        ctl.CheckBox206.Text = StringTable2.GetString(643417388)
        ctl.CheckBox205.Text = StringTable2.GetString(643419200)
        ctl.CheckBox204.Text = StringTable2.GetString(643419181)
        ctl.CheckBox203.Text = StringTable2.GetString(643419169)
        ctl.CheckBox202.Text = StringTable2.GetString(643419154)
        ctl.CheckBox201.Text = StringTable2.GetString(643419143)
        ctl.GroupBox6.Text = StringTable2.GetString(643417369)
        ctl.Button1.Text = StringTable2.GetString(643417574)
        ' Button2 uses CancelButton's key 643419761, and CheckBox25 below uses SettingCheckBox9's
        ' key 643419722, both from the details form.
        ctl.Button2.Text = StringTable2.GetString(643419761)
        ctl.GroupBox7.Text = StringTable2.GetString(643417521)
        ctl.CheckBox25.Text = StringTable2.GetString(643419722)
        ctl.GroupBox1.Text = StringTable2.GetString(643417495)
        ctl.GroupBox3.Text = StringTable2.GetString(643422758)
        ctl.Label6.Text = StringTable2.GetString(643417198)
        ctl.GroupBox2.Text = StringTable2.GetString(643422735)
        ' Label24 repeats Label6's key 643417198, keeping these two labels identical as in every
        ' weeks variant.
        ctl.Label24.Text = StringTable2.GetString(643417198)
        ctl.Label31.Text = StringTable2.GetString(643417176)
        ctl.Label26.Text = StringTable2.GetString(643417170)
        ctl.Label21.Text = StringTable2.GetString(643417156)
        ctl.Label2.Text = StringTable2.GetString(643417150)
        ctl.Label9.Text = StringTable2.GetString(643417133)
        ctl.Label3.Text = StringTable2.GetString(643417122)
        ctl.Label8.Text = StringTable2.GetString(643417108)
        ' Button7 shares key 643416419 with ActionButton on the details form.
        ctl.Button7.Text = StringTable2.GetString(643416419)
        ' The form's own Text uses a key of its own, not one shared with the details form.
        ctl.Text = StringTable2.GetString(643417102)

    End Sub

    ''' <summary>
    ''' First of five variants for the project generator form. Each variant sets the same five
    ''' controls plus the form text, so the last variant called decides what is shown.
    ''' </summary>
    Public Sub SetGeneratorProjectTextsFirst()
        Dim ctl As WindowsApplication1.FLastgangGeneratorProjekt = ApplicationHost.GetForms().FLastgangGeneratorProjekt
        ' Label1 uses key 643562181, which the Second variant also uses. Switching between these
        ' two variants leaves Label1 unchanged.
        ctl.Label1.Text = StringTable2.GetString(643562181)
        ctl.Label2.Text = StringTable2.GetString(643546740)
        ctl.Label3.Text = StringTable2.GetString(643539939)
        ctl.Button1.Text = StringTable2.GetString(643539579)
        ctl.Label5.Text = StringTable2.GetString(643547015)
        ctl.Text = StringTable2.GetString(643546940)
    End Sub

    ''' <summary>
    ''' Second project variant. Only Label1 shares its key with the First variant, and every other
    ''' text is replaced.
    ''' </summary>
    Public Sub SetGeneratorProjectTextsSecond()
        Dim ctl As WindowsApplication1.FLastgangGeneratorProjekt = ApplicationHost.GetForms().FLastgangGeneratorProjekt
        ctl.Label1.Text = StringTable2.GetString(643562181)
        ctl.Label2.Text = StringTable2.GetString(643444116)
        ctl.Label3.Text = StringTable2.GetString(643417301)
        ctl.Button1.Text = StringTable2.GetString(643442709)
        ctl.Label5.Text = StringTable2.GetString(643417971)
        ctl.Text = StringTable2.GetString(643417953)
    End Sub

    ''' <summary>
    ''' Third project variant. It sets the same six texts with keys not shared with the other
    ''' project variants.
    ''' </summary>
    Public Sub SetGeneratorProjectTextsThird()
        Dim ctl As WindowsApplication1.FLastgangGeneratorProjekt = ApplicationHost.GetForms().FLastgangGeneratorProjekt
        ctl.Label1.Text = StringTable2.GetString(643444307)
        ctl.Label2.Text = StringTable2.GetString(643444265)
        ctl.Label3.Text = StringTable2.GetString(643417939)
        ctl.Button1.Text = StringTable2.GetString(643417990)
        ctl.Label5.Text = StringTable2.GetString(643444294)
        ctl.Text = StringTable2.GetString(643444511)
    End Sub

    ''' <summary>
    ''' Fourth project variant. It has the same structure, and its keys are all distinct from the
    ''' other project variants.
    ''' </summary>
    Public Sub SetGeneratorProjectTextsFourth()
        Dim ctl As WindowsApplication1.FLastgangGeneratorProjekt = ApplicationHost.GetForms().FLastgangGeneratorProjekt
        ctl.Label1.Text = StringTable2.GetString(643417714)
        ctl.Label2.Text = StringTable2.GetString(643422642)
        ctl.Label3.Text = StringTable2.GetString(643417703)
        ctl.Button1.Text = StringTable2.GetString(643417825)
        ctl.Label5.Text = StringTable2.GetString(643441814)
        ctl.Text = StringTable2.GetString(643441740)
    End Sub

    ''' <summary>
    ''' Fifth project variant. It overwrites the same six texts as the other four.
    ''' </summary>
    Public Sub SetGeneratorProjectTextsFifth()
        Dim ctl As WindowsApplication1.FLastgangGeneratorProjekt = ApplicationHost.GetForms().FLastgangGeneratorProjekt
        ctl.Label1.Text = StringTable2.GetString(643423150)
        ctl.Label2.Text = StringTable2.GetString(643423118)
        ctl.Label3.Text = StringTable2.GetString(643417807)
        ctl.Button1.Text = StringTable2.GetString(643430704)
        ctl.Label5.Text = StringTable2.GetString(643423133)
        ctl.Text = StringTable2.GetString(643423057)
    End Sub

    ''' <summary>
    ''' Labels the report selection form: 37 controls plus the form text. The Second variant writes
    ''' exactly the same controls, so one variant fully replaces the other's texts.
    ''' </summary>
    Public Sub SetReportSelectionTextsFirst()
        Dim ctl As WindowsApplication1.FBerichtAuswahl = ApplicationHost.GetForms().FBerichtAuswahl
        ctl.HeaderLabel.Text = StringTable2.GetString(643430671)
        ctl.ReportOption1.Text = StringTable2.GetString(643430484)
        ctl.ReportOption2.Text = StringTable2.GetString(643430443)
        ctl.ReportOption3.Text = StringTable2.GetString(643554111)
        ctl.ReportOption4.Text = StringTable2.GetString(643554058)
        ctl.ReportOption5.Text = StringTable2.GetString(643430410)
        ctl.ReportOption6.Text = StringTable2.GetString(643554216)
        ctl.ReportOption7.Text = StringTable2.GetString(643553909)
        ctl.ReportOption8.Text = StringTable2.GetString(643553857)
        ctl.ReportOption9.Text = StringTable2.GetString(643553793)
        ctl.ReportOption10.Text = StringTable2.GetString(643553982)
        ctl.ReportOption11.Text = StringTable2.GetString(643554677)
        ctl.ReportOption12.Text = StringTable2.GetString(643554612)
        ctl.ReportOption13.Text = StringTable2.GetString(643554797)
        ctl.ReportOption14.Text = StringTable2.GetString(643554729)
        ctl.ReportOption15.Text = StringTable2.GetString(643554420)
        ctl.OkButton.Text = StringTable2.GetString(643554363)
        ctl.OptionGroup1.Text = StringTable2.GetString(643554320)
        ctl.OptionGroup2.Text = StringTable2.GetString(643554535)
        ctl.OptionGroup3.Text = StringTable2.GetString(643554490)
        ctl.OptionGroup4.Text = StringTable2.GetString(643554443)
        ' OptionGroup7 is assigned before OptionGroup6 and ReportOption17 before ReportOption16.
        ' Since no assignment depends on another, this order does not affect the result.
        ctl.OptionGroup7.Text = StringTable2.GetString(643555175)
        ctl.OptionGroup6.Text = StringTable2.GetString(643555143)
        ctl.ReportOption17.Text = StringTable2.GetString(643555104)
        ctl.ReportOption16.Text = StringTable2.GetString(643555314)
        ctl.ActionButton4.Text = StringTable2.GetString(643555282)
        ctl.OptionGroup5.Text = StringTable2.GetString(643555235)
        ctl.ActionButton2.Text = StringTable2.GetString(643554924)
        ctl.OptionGroup8.Text = StringTable2.GetString(643554899)
        ' ActionButton5, 6 and 8 share one key. ActionButton3, 7 and 9 share the key of
        ' ActionButton2, so those four controls always show the same text.
        ctl.ActionButton5.Text = StringTable2.GetString(643554864)
        ctl.ActionButton3.Text = StringTable2.GetString(643554924)
        ctl.OptionGroup9.Text = StringTable2.GetString(643555062)
        ctl.ActionButton6.Text = StringTable2.GetString(643554864)
        ctl.ActionButton7.Text = StringTable2.GetString(643554924)
        ctl.OptionGroup10.Text = StringTable2.GetString(643430628)
        ctl.ActionButton8.Text = StringTable2.GetString(643554864)
        ctl.ActionButton9.Text = StringTable2.GetString(643554924)
        ' The form's own Text is set last. A failing GetString call leaves the texts after that
        ' point at their previous values.
        ctl.Text = StringTable2.GetString(643551565)
    End Sub

    ''' <summary>
    ''' Second variant for the report selection form. It assigns the same controls in the same order
    ''' as SetReportSelectionTextsFirst, with entirely different keys.
    ''' </summary>
    Public Sub SetReportSelectionTextsSecond()
        Dim ctl As WindowsApplication1.FBerichtAuswahl = ApplicationHost.GetForms().FBerichtAuswahl
        ' None of the keys in this variant match a key in SetReportSelectionTextsFirst, so every
        ' visible text changes when switching between the two variants.
        ctl.HeaderLabel.Text = StringTable2.GetString(643430618)
        ctl.ReportOption1.Text = StringTable2.GetString(643431206)
        ctl.ReportOption2.Text = StringTable2.GetString(643431407)
        ctl.ReportOption3.Text = StringTable2.GetString(643431372)
        ctl.ReportOption4.Text = StringTable2.GetString(643431336)
        ctl.ReportOption5.Text = StringTable2.GetString(643431314)
        ctl.ReportOption6.Text = StringTable2.GetString(643431012)
        ctl.ReportOption7.Text = StringTable2.GetString(643430987)
        ctl.ReportOption8.Text = StringTable2.GetString(643430951)
        ctl.ReportOption9.Text = StringTable2.GetString(643431157)
        ctl.ReportOption10.Text = StringTable2.GetString(643431114)
        ctl.ReportOption11.Text = StringTable2.GetString(643431065)
        ctl.ReportOption12.Text = StringTable2.GetString(643431790)
        ctl.ReportOption13.Text = StringTable2.GetString(643431737)
        ctl.ReportOption14.Text = StringTable2.GetString(643431695)
        ctl.ReportOption15.Text = StringTable2.GetString(643431912)
        ctl.OkButton.Text = StringTable2.GetString(643431873)
        ctl.OptionGroup1.Text = StringTable2.GetString(643431853)
        ctl.OptionGroup2.Text = StringTable2.GetString(643431830)
        ctl.OptionGroup3.Text = StringTable2.GetString(643431546)
        ctl.OptionGroup4.Text = StringTable2.GetString(643432705)
        ctl.OptionGroup7.Text = StringTable2.GetString(643431515)
        ctl.OptionGroup6.Text = StringTable2.GetString(643431493)
        ctl.ReportOption17.Text = StringTable2.GetString(643431483)
        ctl.ReportOption16.Text = StringTable2.GetString(643431449)
        ctl.ActionButton4.Text = StringTable2.GetString(643431434)
        ctl.OptionGroup5.Text = StringTable2.GetString(643431661)
        ctl.ActionButton2.Text = StringTable2.GetString(643431650)
        ctl.OptionGroup8.Text = StringTable2.GetString(643431633)
        ' The same sharing holds in this variant: ActionButton5, 6 and 8 share 643474705, while
        ' ActionButton3, 7, 9 and ActionButton2 share 643431650.
        ctl.ActionButton5.Text = StringTable2.GetString(643474705)
        ctl.ActionButton3.Text = StringTable2.GetString(643431650)
        ctl.OptionGroup9.Text = StringTable2.GetString(643431618)
        ctl.ActionButton6.Text = StringTable2.GetString(643474705)
        ctl.ActionButton7.Text = StringTable2.GetString(643431650)
        ctl.OptionGroup10.Text = StringTable2.GetString(643431595)
        ctl.ActionButton8.Text = StringTable2.GetString(643474705)
        ctl.ActionButton9.Text = StringTable2.GetString(643431650)
        ' The form's own Text is the last assignment here, just as in the First variant.
        ctl.Text = StringTable2.GetString(643431578)
    End Sub

End Module
