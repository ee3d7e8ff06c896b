''' <summary>
''' Each routine writes captions into one form instance, fetched once by its With expression. The
''' variants for a form write the same controls with different keys, so the last variant called
''' decides what the form shows.
''' </summary>
Module FormTextLoader
    ''' <summary>
    ''' Only this routine writes to FMeineBHKWDetails, so no variant in this module overwrites these
    ''' captions, and the form keeps them until other code changes them. The routine makes 45
    ''' independent assignments, each fetching one control through a getter and one text by key.
    ''' </summary>
    Public Sub SetMeineBHKWLabels()
        ' The With expression is evaluated once, and every line below writes to that same form. If
        ' it yields Nothing, the first assignment throws NullReferenceException and no caption is
        ' set. On this form the controls are reached through getter methods instead of fields.
        With ApplicationHost.GetForms().FMeineBHKWDetails
            ' None of these lines reads a caption that another line writes. If a getter returns
            ' Nothing or a lookup throws, the routine stops at that line: captions above it are
            ' already set and those below keep their old text.
            .GetGroupBox1().Text = StringTable2.GetText(643409486)
            .GetLabel6().Text = StringTable2.GetText(643562212)
            .GetLabel7().Text = StringTable2.GetText(643562197)
            .GetLabel3().Text = StringTable2.GetText(643423150)
            .GetLabel4().Text = StringTable2.GetText(643409466)
            .GetLabel5().Text = StringTable2.GetText(643409417)
            .GetLabel1().Text = StringTable2.GetText(643409600)
            .GetGroupBox2().Text = StringTable2.GetText(643409573)
            .GetLabel21().Text = StringTable2.GetText(643389796)
            .GetLabel20().Text = StringTable2.GetText(643389697)
            .GetLabel19().Text = StringTable2.GetText(643389892)
            .GetCheckBox1().Text = StringTable2.GetText(643389535)
            ' Label18 and Label15 reuse the keys of Label21 and Label20, so the two groups show
            ' the same captions. Giving one group different text needs a new key, not an edit to
            ' the shared entry.
            .GetLabel18().Text = StringTable2.GetText(643389796)
            .GetLabel15().Text = StringTable2.GetText(643389697)
            .GetLabel10().Text = StringTable2.GetText(643563066)
            .GetLabel2().Text = StringTable2.GetText(643389640)
            .GetLabel8().Text = StringTable2.GetText(643389601)
            ' SetPreisBrennstoffLabelsDelta also reads key 643419761 for FPreisBrennstoff's
            ' CancelButton, so editing this entry changes that button's caption as well as this
            ' one.
            .GetButton2().Text = StringTable2.GetText(643419761)
            .GetGroupBox3().Text = StringTable2.GetText(643426086)
            .GetCheckBox6().Text = StringTable2.GetText(643389568)
            .GetGroupBox4().Text = StringTable2.GetText(643390297)
            .GetCheckBox2().Text = StringTable2.GetText(643390260)
            ' A bare .Text inside the With block is the form's own title, not a control's caption.
            .Text = StringTable2.GetText(643390339)
            .GetGroupBox5().Text = StringTable2.GetText(643390053)
            .GetCheckBox3().Text = StringTable2.GetText(643404594)
            .GetCheckBox7().Text = StringTable2.GetText(643404717)
            .GetCheckBox4().Text = StringTable2.GetText(643390010)
            ' Each of these four captions joins a StringTable text (index 1 of its table) with the
            ' same StringTable2 entry 643501707. Editing that entry changes all four labels at
            ' once.
            .GetLabel24().Text = StringTable.TextTable065(1) & StringTable2.GetText(643501707)
            ' No separator is added between the two parts, so any space between them has to be
            ' inside one of the texts. Because & treats Nothing as an empty string, a Nothing
            ' table entry would leave Label25, for example, showing only the 643501707 text.
            .GetLabel25().Text = StringTable.TextTable075(1) & StringTable2.GetText(643501707)
            .GetLabel23().Text = StringTable.TextTable334(1) & StringTable2.GetText(643501707)
            .GetLabel27().Text = StringTable.TextTable070(1) & StringTable2.GetText(643501707)
            .GetCheckBox5().Text = StringTable2.GetText(643390179)
            .GetLabel29().Text = StringTable2.GetText(643390094)
            .GetLabel31().Text = StringTable2.GetText(643390967)
            .GetLabel34().Text = StringTable2.GetText(643390916)
            .GetLabel32().Text = StringTable2.GetText(643390894)
            .GetLabel33().Text = StringTable2.GetText(643390874)
            .GetLabel38().Text = StringTable2.GetText(643390569)
            ' Labels 41, 39 and 36 reuse the keys of labels 34, 32 and 33, and labels 47, 46 and
            ' 43 reuse them again. The result is three groups with the same three captions.
            .GetLabel41().Text = StringTable2.GetText(643390916)
            .GetLabel39().Text = StringTable2.GetText(643390894)
            .GetLabel36().Text = StringTable2.GetText(643390874)
            ' Label45 has its own key and sits between the second and third copies of the shared
            ' trio, so it is the one caption in that stretch that an edit to those three keys
            ' leaves alone.
            .GetLabel45().Text = StringTable2.GetText(643390524)
            .GetLabel47().Text = StringTable2.GetText(643390916)
            .GetLabel46().Text = StringTable2.GetText(643390894)
            .GetLabel43().Text = StringTable2.GetText(643390874)
        End With
    End Sub

    ''' <summary>
    ''' Sets A to E all write the same sixteen captions on EntryForm: Label1 to Label13, Button1,
    ''' Label26 and the title. Switching sets therefore replaces every caption. A control added to
    ''' one set must be added to all five to keep that true.
    ''' </summary>
    Public Sub SetDetailLabelsSetA()
        ' Here the controls are fields of EntryForm, not getter calls. Each set fetches the form
        ' again through GetForms() when it runs, so the captions go to whatever instance that call
        ' returns at that moment.
        With ApplicationHost.GetForms().EntryForm
            ' A control field that is Nothing makes only its own line throw, after the lines above
            ' it have already written their captions. The remaining lines of the set are then
            ' skipped.
            .Label1.Text = StringTable2.GetText(643520947)
            .Label2.Text = StringTable2.GetText(643520626)
            .Label3.Text = StringTable2.GetText(643520608)
            .Label4.Text = StringTable2.GetText(643520593)
            .Label5.Text = StringTable2.GetText(643520581)
            .Label6.Text = StringTable2.GetText(643520568)
            .Label7.Text = StringTable2.GetText(643520557)
            .Label8.Text = StringTable2.GetText(643520545)
            .Label9.Text = StringTable2.GetText(643520533)
            .Label10.Text = StringTable2.GetText(643520523)
            .Label11.Text = StringTable2.GetText(643520762)
            .Label12.Text = StringTable2.GetText(643520747)
            .Label13.Text = StringTable2.GetText(643520731)
            .Button1.Text = StringTable2.GetText(643520715)
            ' Set A's Label26 key 643561000 is read nowhere else, so editing it affects only Set
            ' A.
            .Label26.Text = StringTable2.GetText(643561000)
            ' The title is written last. A failure anywhere above therefore leaves the previous
            ' set's title next to a partly updated set of labels, and the same holds in the other
            ' four sets.
            .Text = StringTable2.GetText(643520669)
        End With
    End Sub

    ''' <summary>
    ''' Set B writes all sixteen captions, so calling it after Set A leaves no Set A text on screen
    ''' except where both sets read the same key and therefore show the same text.
    ''' </summary>
    Public Sub SetDetailLabelsSetB()
        With ApplicationHost.GetForms().EntryForm
            .Label1.Text = StringTable2.GetText(643390483)
            .Label2.Text = StringTable2.GetText(643390677)
            .Label3.Text = StringTable2.GetText(643390666)
            .Label4.Text = StringTable2.GetText(643390650)
            ' Label5, Label9, Label10 and Label12 keep the Set A keys. Only the other captions
            ' change in this set.
            .Label5.Text = StringTable2.GetText(643520581)
            .Label6.Text = StringTable2.GetText(643390633)
            .Label7.Text = StringTable2.GetText(643390626)
            .Label8.Text = StringTable2.GetText(643390614)
            .Label9.Text = StringTable2.GetText(643520533)
            .Label10.Text = StringTable2.GetText(643520523)
            .Label11.Text = StringTable2.GetText(643390602)
            .Label12.Text = StringTable2.GetText(643520747)
            .Label13.Text = StringTable2.GetText(643391355)
            .Button1.Text = StringTable2.GetText(643391339)
            ' Both Set B and Set D read 643462874, so editing that entry changes Label26 under
            ' both sets.
            .Label26.Text = StringTable2.GetText(643462874)
            .Text = StringTable2.GetText(643391316)
        End With
    End Sub

    ''' <summary>
    ''' Set C has its own key for fifteen of its sixteen captions. Only Label12's key is read again,
    ''' by Set E.
    ''' </summary>
    Public Sub SetDetailLabelsSetC()
        With ApplicationHost.GetForms().EntryForm
            .Label1.Text = StringTable2.GetText(643391288)
            .Label2.Text = StringTable2.GetText(643391413)
            .Label3.Text = StringTable2.GetText(643391394)
            .Label4.Text = StringTable2.GetText(643391382)
            .Label5.Text = StringTable2.GetText(643391371)
            .Label6.Text = StringTable2.GetText(643391090)
            .Label7.Text = StringTable2.GetText(643391079)
            .Label8.Text = StringTable2.GetText(643391063)
            .Label9.Text = StringTable2.GetText(643391045)
            .Label10.Text = StringTable2.GetText(643391020)
            .Label11.Text = StringTable2.GetText(643390999)
            .Label12.Text = StringTable2.GetText(643391220)
            .Label13.Text = StringTable2.GetText(643391204)
            .Button1.Text = StringTable2.GetText(643391183)
            .Label26.Text = StringTable2.GetText(643452578)
            .Text = StringTable2.GetText(643391142)
        End With
    End Sub

    ''' <summary>
    ''' Set D reads its own keys for fourteen captions and borrows two, Label6 from Set A and
    ''' Label26 from Set B.
    ''' </summary>
    Public Sub SetDetailLabelsSetD()
        With ApplicationHost.GetForms().EntryForm
            .Label1.Text = StringTable2.GetText(643387751)
            .Label2.Text = StringTable2.GetText(643387680)
            .Label3.Text = StringTable2.GetText(643387665)
            .Label4.Text = StringTable2.GetText(643387654)
            .Label5.Text = StringTable2.GetText(643387898)
            ' Label6 reuses the Set A key 643520568.
            .Label6.Text = StringTable2.GetText(643520568)
            .Label7.Text = StringTable2.GetText(643387881)
            .Label8.Text = StringTable2.GetText(643387869)
            .Label9.Text = StringTable2.GetText(643387858)
            .Label10.Text = StringTable2.GetText(643387846)
            .Label11.Text = StringTable2.GetText(643387825)
            .Label12.Text = StringTable2.GetText(643387814)
            .Label13.Text = StringTable2.GetText(643387798)
            .Button1.Text = StringTable2.GetText(643387782)
            ' Label26 shares key 643462874 with Set B.
            .Label26.Text = StringTable2.GetText(643462874)
            .Text = StringTable2.GetText(643387490)
        End With
    End Sub

    ''' <summary>
    ''' Apart from Label12, Set E's keys appear in no other routine here, so edits to them change
    ''' this set alone.
    ''' </summary>
    Public Sub SetDetailLabelsSetE()
        With ApplicationHost.GetForms().EntryForm
            .Label1.Text = StringTable2.GetText(643387454)
            .Label2.Text = StringTable2.GetText(643387611)
            .Label3.Text = StringTable2.GetText(643387598)
            .Label4.Text = StringTable2.GetText(643387586)
            .Label5.Text = StringTable2.GetText(643387561)
            .Label6.Text = StringTable2.GetText(643387548)
            .Label7.Text = StringTable2.GetText(643387531)
            .Label8.Text = StringTable2.GetText(643388278)
            .Label9.Text = StringTable2.GetText(643388249)
            .Label10.Text = StringTable2.GetText(643388236)
            .Label11.Text = StringTable2.GetText(643388223)
            ' Label12 shares key 643391220 with Set C.
            .Label12.Text = StringTable2.GetText(643391220)
            .Label13.Text = StringTable2.GetText(643388200)
            .Button1.Text = StringTable2.GetText(643388184)
            .Label26.Text = StringTable2.GetText(643437160)
            .Text = StringTable2.GetText(643388407)
        End With
    End Sub

    ''' <summary>
    ''' The fuel price variants differ only in their keys. This one sets 18 captions and the others
    ''' set 17, the difference being Label15.
    ''' </summary>
    Public Sub SetPreisBrennstoffLabels()
        ' Every key this routine reads is used only by it. Among the five fuel price routines,
        ' only Delta reads a key that another routine here also reads.
        With ApplicationHost.GetForms().FPreisBrennstoff
            .CancelButton.Text = StringTable2.GetText(643551626)
            .OkButton.Text = StringTable2.GetText(643551643)
            .Label3.Text = StringTable2.GetText(643521399)
            .Label4.Text = StringTable2.GetText(643521369)
            .Label5.Text = StringTable2.GetText(643521257)
            .Button1.Text = StringTable2.GetText(643521996)
            .Label19.Text = StringTable2.GetText(643521892)
            .Label16.Text = StringTable2.GetText(643521855)
            .Label13.Text = StringTable2.GetText(643521818)
            .Label14.Text = StringTable2.GetText(643521796)
            .Label11.Text = StringTable2.GetText(643522039)
            .Label12.Text = StringTable2.GetText(643522022)
            ' The title is not the last caption written in this routine. A failure in the lines
            ' after it leaves the new title above older captions.
            .Text = StringTable2.GetText(643521643)
            ' Only this routine sets Label15. The Alt, Beta, Gamma and Delta variants do not touch
            ' it, so after switching to one of them Label15 keeps the text set here.
            .Label15.Text = StringTable2.GetText(643388354)
            .GroupBox2.Text = StringTable2.GetText(643521975)
            .Button2.Text = StringTable2.GetText(643521955)
            .Label17.Text = StringTable2.GetText(643521198)
            .Label18.Text = StringTable2.GetText(643388324)
        End With
    End Sub

    ''' <summary>
    ''' If this runs before SetPreisBrennstoffLabels ever has, Label15 keeps the text the form
    ''' already had.
    ''' </summary>
    Public Sub SetPreisBrennstoffLabelsAlt()
        With ApplicationHost.GetForms().FPreisBrennstoff
            ' Alt's CancelButton and OkButton keys belong to it alone, so unlike Delta's, editing
            ' them changes no caption on another form.
            .CancelButton.Text = StringTable2.GetText(643474891)
            .OkButton.Text = StringTable2.GetText(643474878)
            .Label3.Text = StringTable2.GetText(643388303)
            .Label4.Text = StringTable2.GetText(643388023)
            .Label5.Text = StringTable2.GetText(643387985)
            .Button1.Text = StringTable2.GetText(643387967)
            .Label19.Text = StringTable2.GetText(643387944)
            .Label16.Text = StringTable2.GetText(643387905)
            .Label13.Text = StringTable2.GetText(643388124)
            .Label14.Text = StringTable2.GetText(643388108)
            .Label11.Text = StringTable2.GetText(643388085)
            .Label12.Text = StringTable2.GetText(643388075)
            .Text = StringTable2.GetText(643388049)
            .GroupBox2.Text = StringTable2.GetText(643388796)
            .Button2.Text = StringTable2.GetText(643388779)
            .Label17.Text = StringTable2.GetText(643388750)
            .Label18.Text = StringTable2.GetText(643388722)
        End With
    End Sub

    ''' <summary>
    ''' Beta reads seventeen keys of its own. None of them is shared with Alt, Gamma, Delta, the
    ''' main fuel price routine or any other form's routine.
    ''' </summary>
    Public Sub SetPreisBrennstoffLabelsBeta()
        With ApplicationHost.GetForms().FPreisBrennstoff
            .CancelButton.Text = StringTable2.GetText(643421771)
            .OkButton.Text = StringTable2.GetText(643388687)
            .Label3.Text = StringTable2.GetText(643388904)
            .Label4.Text = StringTable2.GetText(643405516)
            .Label5.Text = StringTable2.GetText(643388881)
            .Button1.Text = StringTable2.GetText(643388853)
            .Label19.Text = StringTable2.GetText(643388808)
            .Label16.Text = StringTable2.GetText(643388469)
            .Label13.Text = StringTable2.GetText(643388620)
            .Label14.Text = StringTable2.GetText(643388591)
            .Label11.Text = StringTable2.GetText(643388546)
            .Label12.Text = StringTable2.GetText(643389283)
            .Text = StringTable2.GetText(643389257)
            .GroupBox2.Text = StringTable2.GetText(643389190)
            .Button2.Text = StringTable2.GetText(643389421)
            .Label17.Text = StringTable2.GetText(643389370)
            .Label18.Text = StringTable2.GetText(643389323)
        End With
    End Sub

    ''' <summary>
    ''' Gamma also reads only its own keys. Its seventeen lines follow the same control order as
    ''' Alt, Beta and Delta, so the same line position in each of these variants writes the same
    ''' control.
    ''' </summary>
    Public Sub SetPreisBrennstoffLabelsGamma()
        With ApplicationHost.GetForms().FPreisBrennstoff
            .CancelButton.Text = StringTable2.GetText(643419047)
            .OkButton.Text = StringTable2.GetText(643425457)
            .Label3.Text = StringTable2.GetText(643389040)
            .Label4.Text = StringTable2.GetText(643402254)
            .Label5.Text = StringTable2.GetText(643389012)
            .Button1.Text = StringTable2.GetText(643388987)
            .Label19.Text = StringTable2.GetText(643388967)
            .Label16.Text = StringTable2.GetText(643389161)
            .Label13.Text = StringTable2.GetText(643389136)
            .Label14.Text = StringTable2.GetText(643389120)
            .Label11.Text = StringTable2.GetText(643389100)
            .Label12.Text = StringTable2.GetText(643389085)
            .Text = StringTable2.GetText(643389066)
            .GroupBox2.Text = StringTable2.GetText(643385699)
            .Button2.Text = StringTable2.GetText(643385673)
            .Label17.Text = StringTable2.GetText(643385634)
            .Label18.Text = StringTable2.GetText(643385605)
        End With
    End Sub

    Public Sub SetPreisBrennstoffLabelsDelta()
        With ApplicationHost.GetForms().FPreisBrennstoff
            ' CancelButton here uses 643419761, the same key FMeineBHKWDetails uses for its
            ' Button2.
            .CancelButton.Text = StringTable2.GetText(643419761)
            ' Apart from CancelButton, the sixteen Delta keys are read nowhere else in this
            ' module.
            .OkButton.Text = StringTable2.GetText(643385809)
            .Label3.Text = StringTable2.GetText(643385790)
            .Label4.Text = StringTable2.GetText(643403658)
            .Label5.Text = StringTable2.GetText(643385767)
            .Button1.Text = StringTable2.GetText(643385742)
            .Label19.Text = StringTable2.GetText(643385460)
            .Label16.Text = StringTable2.GetText(643385371)
            .Label13.Text = StringTable2.GetText(643385556)
            .Label14.Text = StringTable2.GetText(643385537)
            .Label11.Text = StringTable2.GetText(643385508)
            .Label12.Text = StringTable2.GetText(643385494)
            .Text = StringTable2.GetText(643386236)
            .GroupBox2.Text = StringTable2.GetText(643386191)
            .Button2.Text = StringTable2.GetText(643386162)
            .Label17.Text = StringTable2.GetText(643386361)
            .Label18.Text = StringTable2.GetText(643386336)
        End With
    End Sub

    ''' <summary>
    ''' All five detail variants write the same ten controls. GroupBox5_Alternativ gets 643385889 in
    ''' every variant except this one, so that key change only shows up when this routine runs.
    ''' </summary>
    Public Sub SetPreisBrennstoffDetailLabels()
        ' GroupBox5 and GroupBox5_Alternativ are separate controls fed by separate keys. In none
        ' of the five variants does an edit to one entry change the other caption.
        With ApplicationHost.GetForms().FPreisBrennstoffDetails
            .GroupBox1_ueberschrift.Text = StringTable2.GetText(643521342)
            .GroupBox2_nutz.Text = StringTable2.GetText(643521308)
            .Label103.Text = StringTable2.GetText(643521533)
            .GroupBox5_Alternativ.Text = StringTable2.GetText(643521489)
            .Label207.Text = StringTable2.GetText(643521035)
            .Label104.Text = StringTable2.GetText(643522403)
            .Label105.Text = StringTable2.GetText(643521682)
            .Label106.Text = StringTable2.GetText(643521729)
            .GroupBox5.Text = StringTable2.GetText(643386315)
            .GroupBox6.Text = StringTable2.GetText(643521576)
        End With
    End Sub

    Public Sub SetPreisBrennstoffDetailLabelsAlt()
        With ApplicationHost.GetForms().FPreisBrennstoffDetails
            .GroupBox1_ueberschrift.Text = StringTable2.GetText(643386273)
            .GroupBox2_nutz.Text = StringTable2.GetText(643385983)
            .Label103.Text = StringTable2.GetText(643385940)
            ' Key 643385889 feeds GroupBox5_Alternativ in Alt, Beta, Gamma and Delta. One edit to
            ' it changes that caption in all four, while the main routine keeps its own.
            .GroupBox5_Alternativ.Text = StringTable2.GetText(643385889)
            .Label207.Text = StringTable2.GetText(643385882)
            .Label104.Text = StringTable2.GetText(643386095)
            .Label105.Text = StringTable2.GetText(643386057)
            .Label106.Text = StringTable2.GetText(643386018)
            .GroupBox5.Text = StringTable2.GetText(643386729)
            .GroupBox6.Text = StringTable2.GetText(643386688)
        End With
    End Sub

    Public Sub SetPreisBrennstoffDetailLabelsBeta()
        With ApplicationHost.GetForms().FPreisBrennstoffDetails
            .GroupBox1_ueberschrift.Text = StringTable2.GetText(643386639)
            .GroupBox2_nutz.Text = StringTable2.GetText(643386834)
            .Label103.Text = StringTable2.GetText(643386796)
            .GroupBox5_Alternativ.Text = StringTable2.GetText(643385889)
            .Label207.Text = StringTable2.GetText(643386761)
            .Label104.Text = StringTable2.GetText(643386477)
            .Label105.Text = StringTable2.GetText(643386418)
            .Label106.Text = StringTable2.GetText(643386563)
            .GroupBox5.Text = StringTable2.GetText(643387204)
            ' Delta reads GroupBox6's key 643387387 again, so editing that entry changes the
            ' caption under both variants.
            .GroupBox6.Text = StringTable2.GetText(643387387)
        End With
    End Sub

    ''' <summary>
    ''' Except for the shared GroupBox5_Alternativ key, Gamma's keys are read only by this routine.
    ''' </summary>
    Public Sub SetPreisBrennstoffDetailLabelsGamma()
        With ApplicationHost.GetForms().FPreisBrennstoffDetails
            .GroupBox1_ueberschrift.Text = StringTable2.GetText(643387333)
            .GroupBox2_nutz.Text = StringTable2.GetText(643387292)
            .Label103.Text = StringTable2.GetText(643386996)
            .GroupBox5_Alternativ.Text = StringTable2.GetText(643385889)
            .Label207.Text = StringTable2.GetText(643386941)
            .Label104.Text = StringTable2.GetText(643386907)
            .Label105.Text = StringTable2.GetText(643387127)
            .Label106.Text = StringTable2.GetText(643387075)
            .GroupBox5.Text = StringTable2.GetText(643387022)
            .GroupBox6.Text = StringTable2.GetText(643383648)
        End With
    End Sub

    Public Sub SetPreisBrennstoffDetailLabelsDelta()
        With ApplicationHost.GetForms().FPreisBrennstoffDetails
            .GroupBox1_ueberschrift.Text = StringTable2.GetText(643383592)
            .GroupBox2_nutz.Text = StringTable2.GetText(643383562)
            .Label103.Text = StringTable2.GetText(643383783)
            .GroupBox5_Alternativ.Text = StringTable2.GetText(643385889)
            .Label207.Text = StringTable2.GetText(643383726)
            .Label104.Text = StringTable2.GetText(643383693)
            .Label105.Text = StringTable2.GetText(643383390)
            .Label106.Text = StringTable2.GetText(643383297)
            .GroupBox5.Text = StringTable2.GetText(643383474)
            ' GroupBox6 uses the same key as in the Beta variant.
            .GroupBox6.Text = StringTable2.GetText(643387387)
        End With
    End Sub

    Public Sub SetPreiseinheitLabels()
        ' As on FMeineBHKWDetails, the controls here are reached through getter methods. A getter
        ' that returns Nothing makes its own line throw and skips the lines after it.
        With ApplicationHost.GetForms().FPreiseinheit
            ' All five price unit variants use key 643535875 for the OK button and differ only in
            ' Label1 and the title. Projektdaten's Button1 uses the same key, so changing that
            ' entry changes every one of these buttons.
            .GetOkButton().Text = StringTable2.GetText(643535875)
            .GetLabel1().Text = StringTable2.GetText(643384171)
            ' The title is written after Label1, so a failure in Label1's lookup leaves the
            ' previous variant's title in place.
            .Text = StringTable2.GetText(643522128)
        End With
    End Sub

    Public Sub SetPreiseinheitLabelsAlt()
        With ApplicationHost.GetForms().FPreiseinheit
            ' This OK assignment matches the one in every other price unit variant. Because they
            ' all write the same key, it makes no difference to the button which variant ran last.
            .GetOkButton().Text = StringTable2.GetText(643535875)
            .GetLabel1().Text = StringTable2.GetText(643384278)
            .Text = StringTable2.GetText(643383904)
        End With
    End Sub

    Public Sub SetPreiseinheitLabelsBeta()
        With ApplicationHost.GetForms().FPreiseinheit
            .GetOkButton().Text = StringTable2.GetText(643535875)
            .GetLabel1().Text = StringTable2.GetText(643383869)
            .Text = StringTable2.GetText(643384647)
        End With
    End Sub

    Public Sub SetPreiseinheitLabelsGamma()
        With ApplicationHost.GetForms().FPreiseinheit
            .GetOkButton().Text = StringTable2.GetText(643535875)
            .GetLabel1().Text = StringTable2.GetText(643384822)
            .Text = StringTable2.GetText(643384427)
        End With
    End Sub

    Public Sub SetPreiseinheitLabelsDelta()
        With ApplicationHost.GetForms().FPreiseinheit
            .GetOkButton().Text = StringTable2.GetText(643535875)
            .GetLabel1().Text = StringTable2.GetText(643384380)
            .Text = StringTable2.GetText(643385175)
        End With
    End Sub

    ''' <summary>
    ''' The project data variants all set the same 22 captions, so switching variants replaces each
    ''' one. Label8 is set by none of them and keeps its designer text.
    ''' </summary>
    Public Sub SetProjektdatenLabels()
        ' The controls are reached through getters, as on FMeineBHKWDetails. Several keys here are
        ' shared with the Alt and Beta variants, so an edit to one of those entries shows up under
        ' more than one variant.
        With ApplicationHost.GetForms().FProjektdaten
            .GetLabel1().Text = StringTable2.GetText(643522093)
            .GetLabel2().Text = StringTable2.GetText(643522292)
            .GetLabel3().Text = StringTable2.GetText(643522268)
            .GetLabel4().Text = StringTable2.GetText(643522240)
            ' Key 643559718 feeds Label5 and Label11 here, and both again in the Alt variant, so
            ' one edit changes four captions across two variants.
            .GetLabel5().Text = StringTable2.GetText(643559718)
            ' The Beta variant reads Label6's key 643522213 again for its own Label6.
            .GetLabel6().Text = StringTable2.GetText(643522213)
            ' The Alt variant reads Label7's key 643522203 again for its own Label7.
            .GetLabel7().Text = StringTable2.GetText(643522203)
            .GetButton2().Text = StringTable2.GetText(643522191)
            .GetGroupBox1().Text = StringTable2.GetText(643518825)
            ' Label9, Label10 and Label11 reuse the keys of Label4, Label3 and Label5, so the
            ' second block of fields has the same captions as the first.
            .GetLabel9().Text = StringTable2.GetText(643522240)
            .GetLabel10().Text = StringTable2.GetText(643522268)
            .GetLabel11().Text = StringTable2.GetText(643559718)
            ' The Beta variant reads GroupBox2's key 643518813 again, so editing it changes this
            ' caption under both variants.
            .GetGroupBox2().Text = StringTable2.GetText(643518813)
            .GetGroupBox3().Text = StringTable2.GetText(643518769)
            .GetGroupBox4().Text = StringTable2.GetText(643518752)
            .GetCheckBox4().Text = StringTable2.GetText(643385100)
            .GetCheckBox3().Text = StringTable2.GetText(643385328)
            .GetCheckBox2().Text = StringTable2.GetText(643385305)
            .GetCheckBox1().Text = StringTable2.GetText(643385276)
            ' All three project data variants write key 643535875 to Button1, so Button1 shows the
            ' same text whichever variant ran last.
            .GetButton1().Text = StringTable2.GetText(643535875)
            .GetLabel12().Text = StringTable2.GetText(643518803)
            .Text = StringTable2.GetText(643518850)
        End With
    End Sub

    ''' <summary>
    ''' Alt reads its own keys except for Label5, Label7 and Label11, which it takes from the main
    ''' variant, and Button1's shared OK key.
    ''' </summary>
    Public Sub SetProjektdatenLabelsAlt()
        With ApplicationHost.GetForms().FProjektdaten
            .GetLabel1().Text = StringTable2.GetText(643385252)
            .GetLabel2().Text = StringTable2.GetText(643384956)
            .GetLabel3().Text = StringTable2.GetText(643384935)
            .GetLabel4().Text = StringTable2.GetText(643384901)
            .GetLabel5().Text = StringTable2.GetText(643559718)
            .GetLabel6().Text = StringTable2.GetText(643384878)
            .GetLabel7().Text = StringTable2.GetText(643522203)
            .GetButton2().Text = StringTable2.GetText(643384866)
            .GetGroupBox1().Text = StringTable2.GetText(643384844)
            ' Label9 reuses Label4's key 643384901, keeping the same pairing the main variant
            ' uses.
            .GetLabel9().Text = StringTable2.GetText(643384901)
            ' Unlike the other two project data variants, Label10 here has its own key instead of
            ' Label3's.
            .GetLabel10().Text = StringTable2.GetText(643385085)
            .GetLabel11().Text = StringTable2.GetText(643559718)
            .GetGroupBox2().Text = StringTable2.GetText(643475037)
            .GetGroupBox3().Text = StringTable2.GetText(643385059)
            .GetGroupBox4().Text = StringTable2.GetText(643385046)
            .GetCheckBox4().Text = StringTable2.GetText(643385014)
            .GetCheckBox3().Text = StringTable2.GetText(643384987)
            .GetCheckBox2().Text = StringTable2.GetText(643384960)
            .GetCheckBox1().Text = StringTable2.GetText(643397985)
            .GetButton1().Text = StringTable2.GetText(643535875)
            .GetLabel12().Text = StringTable2.GetText(643397963)
            .Text = StringTable2.GetText(643397931)
        End With
    End Sub

    ''' <summary>
    ''' Beta borrows Label6's and GroupBox2's keys from the main variant, along with the shared OK
    ''' key. Its Label9, Label10 and Label11 repeat its own Label4, Label3 and Label5 keys.
    ''' </summary>
    Public Sub SetProjektdatenLabelsBeta()
        With ApplicationHost.GetForms().FProjektdaten
            .GetLabel1().Text = StringTable2.GetText(643397908)
            .GetLabel2().Text = StringTable2.GetText(643398037)
            .GetLabel3().Text = StringTable2.GetText(643397756)
            .GetLabel4().Text = StringTable2.GetText(643397735)
            .GetLabel5().Text = StringTable2.GetText(643397672)
            .GetLabel6().Text = StringTable2.GetText(643522213)
            .GetLabel7().Text = StringTable2.GetText(643397660)
            .GetButton2().Text = StringTable2.GetText(643397651)
            .GetGroupBox1().Text = StringTable2.GetText(643397872)
            .GetLabel9().Text = StringTable2.GetText(643397735)
            .GetLabel10().Text = StringTable2.GetText(643397756)
            .GetLabel11().Text = StringTable2.GetText(643397672)
            .GetGroupBox2().Text = StringTable2.GetText(643518813)
            .GetGroupBox3().Text = StringTable2.GetText(643397863)
            .GetGroupBox4().Text = StringTable2.GetText(643397844)
            .GetCheckBox4().Text = StringTable2.GetText(643397813)
            .GetCheckBox3().Text = StringTable2.GetText(643398520)
            .GetCheckBox2().Text = StringTable2.GetText(643398503)
            .GetCheckBox1().Text = StringTable2.GetText(643398438)
            .GetButton1().Text = StringTable2.GetText(643535875)
            ' In this variant Label12 uses the same key as GroupBox1, so both show the same text.
            .GetLabel12().Text = StringTable2.GetText(643397872)
            .Text = StringTable2.GetText(643398655)
        End With
    End Sub
End Module
