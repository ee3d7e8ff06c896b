''' <summary>
''' Fills the captions of three forms, FFuehrung_Laufzeit, FHinweise and FProjektwerte_Remote, which
''' it reaches through ApplicationHost.GetForms(). Each form has numbered variants that write the
''' same set of controls in the same order. The variants differ only in the integer keys passed to
''' StringTable2.GetString and, for FFuehrung_Laufzeit, in the TextTable180 index. No method reads a
''' control or keeps state, so each call overwrites the captions set by an earlier call, and the
''' variant run last decides what the form shows. The caller chooses both the variant and the moment
''' to run it.
''' </summary>
Module FormTextLoader

    ''' <summary>
    ''' Writes the title, all twenty group-box captions and the version label of FFuehrung_Laufzeit.
    ''' Every one of these members is assigned, so no caption from a previously applied variant
    ''' survives.
    ''' </summary>
    Public Sub ApplyGuidanceTexts1()
        ' A With expression is evaluated once, so GetForms() is called a single time here and
        ' every assignment below lands on the same form instance.
        With ApplicationHost.GetForms().FFuehrung_Laufzeit
            ' A bare .Text with no control before the dot is the form's own Text, not a group
            ' box's.
            .Text = StringTable2.GetString(643341421)
            .GB_sd.Text = StringTable2.GetString(643341390)
            .GB_01.Text = StringTable2.GetString(643341359)
            .GB_02.Text = StringTable2.GetString(643342208)
            .GB_03.Text = StringTable2.GetString(643341879)
            .GB_04.Text = StringTable2.GetString(643341828)
            .GB_05.Text = StringTable2.GetString(643342059)
            .GB_06.Text = StringTable2.GetString(643342027)
            .GB_07.Text = StringTable2.GetString(643341995)
            .GB_08.Text = StringTable2.GetString(643341967)
            .GB_09.Text = StringTable2.GetString(643338554)
            .GB_10.Text = StringTable2.GetString(643338525)
            .GB_pr.Text = StringTable2.GetString(643338678)
            .GB_wr.Text = StringTable2.GetString(643338291)
            .GB_re.Text = StringTable2.GetString(643338250)
            .GB_aw.Text = StringTable2.GetString(643338876)
            .GB_lwa.Text = StringTable2.GetString(643338819)
            .GB_dwa.Text = StringTable2.GetString(643338972)
            .GB_wwa.Text = StringTable2.GetString(643339637)
            .GB_awa.Text = StringTable2.GetString(643339390)
            .GB_HW.Text = StringTable2.GetString(643425290)
            ' The version label comes from a different source, StringTable.TextTable180, indexed
            ' by position instead of by a GetString key. Variants 1 and 3 pass index 1 and variant
            ' 2 passes index 4.
            .LabelVersion.Text = StringTable.TextTable180(1)
        End With
    End Sub

    ''' <summary>
    ''' Sets the same twenty-two members as ApplyGuidanceTexts1 with different keys. A group box
    ''' added to or removed from the form needs a matching line in all three guidance variants, or
    ''' it keeps whatever text it last had.
    ''' </summary>
    Public Sub ApplyGuidanceTexts2()
        With ApplicationHost.GetForms().FFuehrung_Laufzeit
            .Text = StringTable2.GetString(643339353)
            .GB_sd.Text = StringTable2.GetString(643339321)
            .GB_01.Text = StringTable2.GetString(643339277)
            .GB_02.Text = StringTable2.GetString(643340232)
            .GB_03.Text = StringTable2.GetString(643340180)
            .GB_04.Text = StringTable2.GetString(643339900)
            .GB_05.Text = StringTable2.GetString(643339883)
            .GB_06.Text = StringTable2.GetString(643339850)
            .GB_07.Text = StringTable2.GetString(643339813)
            .GB_08.Text = StringTable2.GetString(643339776)
            .GB_09.Text = StringTable2.GetString(643339987)
            .GB_10.Text = StringTable2.GetString(643339957)
            .GB_pr.Text = StringTable2.GetString(643336568)
            .GB_wr.Text = StringTable2.GetString(643336473)
            .GB_re.Text = StringTable2.GetString(643336696)
            .GB_aw.Text = StringTable2.GetString(643336203)
            .GB_lwa.Text = StringTable2.GetString(643336407)
            .GB_dwa.Text = StringTable2.GetString(643336368)
            .GB_wwa.Text = StringTable2.GetString(643336321)
            .GB_awa.Text = StringTable2.GetString(643337215)
            .GB_HW.Text = StringTable2.GetString(643362653)
            ' This is the only guidance variant that uses index 4, so its version label can differ
            ' even when the rest of the form follows the same pattern.
            .LabelVersion.Text = StringTable.TextTable180(4)
        End With
    End Sub

    ''' <summary>
    ''' Shares TextTable180(1) with ApplyGuidanceTexts1, so the two show the same version label
    ''' while all their other captions come from separate keys.
    ''' </summary>
    Public Sub ApplyGuidanceTexts3()
        With ApplicationHost.GetForms().FFuehrung_Laufzeit
            .Text = StringTable2.GetString(643337192)
            .GB_sd.Text = StringTable2.GetString(643337147)
            .GB_01.Text = StringTable2.GetString(643337104)
            .GB_02.Text = StringTable2.GetString(643337712)
            .GB_03.Text = StringTable2.GetString(643337669)
            .GB_04.Text = StringTable2.GetString(643337647)
            .GB_05.Text = StringTable2.GetString(643337621)
            .GB_06.Text = StringTable2.GetString(643337333)
            .GB_07.Text = StringTable2.GetString(643337301)
            .GB_08.Text = StringTable2.GetString(643337273)
            .GB_09.Text = StringTable2.GetString(643337462)
            .GB_10.Text = StringTable2.GetString(643337417)
            .GB_pr.Text = StringTable2.GetString(643337348)
            .GB_wr.Text = StringTable2.GetString(643338049)
            .GB_re.Text = StringTable2.GetString(643338018)
            .GB_aw.Text = StringTable2.GetString(643337905)
            .GB_lwa.Text = StringTable2.GetString(643334524)
            .GB_dwa.Text = StringTable2.GetString(643334455)
            .GB_wwa.Text = StringTable2.GetString(643334632)
            .GB_awa.Text = StringTable2.GetString(643334179)
            .GB_HW.Text = StringTable2.GetString(643426086)
            .LabelVersion.Text = StringTable.TextTable180(1)
        End With
    End Sub

    ''' <summary>
    ''' Touches only the title and three group boxes of FHinweise: GB_sd, GB_s and GB_hw. The five
    ''' notice variants differ solely in the four keys each one passes.
    ''' </summary>
    Public Sub ApplyNoticeTexts1()
        With ApplicationHost.GetForms().FHinweise
            .Text = StringTable2.GetString(643531325)
            .GB_sd.Text = StringTable2.GetString(643531724)
            .GB_s.Text = StringTable2.GetString(643531687)
            ' This GB_hw is a member of FHinweise and has nothing to do with GB_HW on
            ' FFuehrung_Laufzeit, even though the names match apart from case.
            .GB_hw.Text = StringTable2.GetString(643560026)
        End With
    End Sub

    ''' <summary>
    ''' Second notice variant, with the same four assignments as the first, so any control left out
    ''' here would keep the caption from the previous call.
    ''' </summary>
    Public Sub ApplyNoticeTexts2()
        With ApplicationHost.GetForms().FHinweise
            .Text = StringTable2.GetString(643334157)
            .GB_sd.Text = StringTable2.GetString(643334389)
            .GB_s.Text = StringTable2.GetString(643334359)
            .GB_hw.Text = StringTable2.GetString(643475049)
        End With
    End Sub

    ''' <summary>
    ''' Third notice variant. Like the others, it sets all four members, so the result does not
    ''' depend on which variant ran before it.
    ''' </summary>
    Public Sub ApplyNoticeTexts3()
        With ApplicationHost.GetForms().FHinweise
            .Text = StringTable2.GetString(643334343)
            .GB_sd.Text = StringTable2.GetString(643334296)
            .GB_s.Text = StringTable2.GetString(643335025)
            .GB_hw.Text = StringTable2.GetString(643449455)
        End With
    End Sub

    ''' <summary>
    ''' Fourth notice variant, structurally identical to the others.
    ''' </summary>
    Public Sub ApplyNoticeTexts4()
        With ApplicationHost.GetForms().FHinweise
            .Text = StringTable2.GetString(643335004)
            .GB_sd.Text = StringTable2.GetString(643334977)
            .GB_s.Text = StringTable2.GetString(643334944)
            .GB_hw.Text = StringTable2.GetString(643459965)
        End With
    End Sub

    ''' <summary>
    ''' Fifth and last notice variant. A new notice control would need a line added to all five of
    ''' these methods.
    ''' </summary>
    Public Sub ApplyNoticeTexts5()
        With ApplicationHost.GetForms().FHinweise
            .Text = StringTable2.GetString(643334927)
            .GB_sd.Text = StringTable2.GetString(643335132)
            .GB_s.Text = StringTable2.GetString(643335065)
            .GB_hw.Text = StringTable2.GetString(643438431)
        End With
    End Sub

    ''' <summary>
    ''' Sets the title and the eleven group boxes GB_1 to GB_11 of FProjektwerte_Remote. In every
    ''' remote variant some keys repeat, so several boxes always show the same caption.
    ''' </summary>
    Public Sub ApplyRemoteValueTexts1()
        With ApplicationHost.GetForms().FProjektwerte_Remote
            .Text = StringTable2.GetString(643519132)
            .GB_1.Text = StringTable2.GetString(643519083)
            .GB_2.Text = StringTable2.GetString(643519324)
            .GB_3.Text = StringTable2.GetString(643519461)
            .GB_4.Text = StringTable2.GetString(643519237)
            .GB_5.Text = StringTable2.GetString(643519428)
            ' GB_6 reuses GB_3's key, and GB_7 on the next line reuses GB_4's. Editing the string
            ' behind one of those keys changes both boxes of the pair.
            .GB_6.Text = StringTable2.GetString(643519461)
            .GB_7.Text = StringTable2.GetString(643519237)
            .GB_8.Text = StringTable2.GetString(643519269)
            ' GB_9 uses the same key as GB_8, so the two captions are identical.
            .GB_9.Text = StringTable2.GetString(643519269)
            .GB_10.Text = StringTable2.GetString(643519400)
            .GB_11.Text = StringTable2.GetString(643519348)
        End With
    End Sub

    ''' <summary>
    ''' The pairing differs here: GB_7 repeats GB_4's key, but GB_6 gets its own key instead of
    ''' GB_3's. GB_8 and GB_9 still share one key.
    ''' </summary>
    Public Sub ApplyRemoteValueTexts2()
        With ApplicationHost.GetForms().FProjektwerte_Remote
            .Text = StringTable2.GetString(643335054)
            .GB_1.Text = StringTable2.GetString(643334758)
            .GB_2.Text = StringTable2.GetString(643334861)
            .GB_3.Text = StringTable2.GetString(643334824)
            .GB_4.Text = StringTable2.GetString(643334788)
            .GB_5.Text = StringTable2.GetString(643335532)
            .GB_6.Text = StringTable2.GetString(643335517)
            ' This is the same key as GB_4 above, so the two boxes show the same text in this
            ' variant too.
            .GB_7.Text = StringTable2.GetString(643334788)
            .GB_8.Text = StringTable2.GetString(643335485)
            .GB_9.Text = StringTable2.GetString(643335485)
            .GB_10.Text = StringTable2.GetString(643335470)
            .GB_11.Text = StringTable2.GetString(643335675)
        End With
    End Sub

    ''' <summary>
    ''' Returns to the pattern of the first remote variant: GB_6 matches GB_3, GB_7 matches GB_4,
    ''' and GB_9 matches GB_8.
    ''' </summary>
    Public Sub ApplyRemoteValueTexts3()
        With ApplicationHost.GetForms().FProjektwerte_Remote
            .Text = StringTable2.GetString(643335652)
            .GB_1.Text = StringTable2.GetString(643335563)
            .GB_2.Text = StringTable2.GetString(643335303)
            .GB_3.Text = StringTable2.GetString(643336024)
            .GB_4.Text = StringTable2.GetString(643335963)
            .GB_5.Text = StringTable2.GetString(643336158)
            .GB_6.Text = StringTable2.GetString(643336024)
            .GB_7.Text = StringTable2.GetString(643335963)
            .GB_8.Text = StringTable2.GetString(643336131)
            .GB_9.Text = StringTable2.GetString(643336131)
            .GB_10.Text = StringTable2.GetString(643336103)
            .GB_11.Text = StringTable2.GetString(643335730)
        End With
    End Sub

    ''' <summary>
    ''' Same pairing as variants 1 and 3: GB_3 and GB_6, GB_4 and GB_7, and GB_8 and GB_9 each share
    ''' a key. Only GB_1, GB_2, GB_5, GB_10 and GB_11 get keys of their own.
    ''' </summary>
    Public Sub ApplyRemoteValueTexts4()
        With ApplicationHost.GetForms().FProjektwerte_Remote
            .Text = StringTable2.GetString(643335711)
            .GB_1.Text = StringTable2.GetString(643335907)
            .GB_2.Text = StringTable2.GetString(643348788)
            .GB_3.Text = StringTable2.GetString(643348752)
            .GB_4.Text = StringTable2.GetString(643348969)
            .GB_5.Text = StringTable2.GetString(643348942)
            .GB_6.Text = StringTable2.GetString(643348752)
            .GB_7.Text = StringTable2.GetString(643348969)
            .GB_8.Text = StringTable2.GetString(643348916)
            .GB_9.Text = StringTable2.GetString(643348916)
            .GB_10.Text = StringTable2.GetString(643348885)
            .GB_11.Text = StringTable2.GetString(643348568)
        End With
    End Sub

    ''' <summary>
    ''' Last remote variant, with the same shared-key pairs as variant 4. Of the five remote
    ''' variants, only ApplyRemoteValueTexts2 gives GB_6 a key different from GB_3's.
    ''' </summary>
    Public Sub ApplyRemoteValueTexts5()
        With ApplicationHost.GetForms().FProjektwerte_Remote
            .Text = StringTable2.GetString(643348544)
            .GB_1.Text = StringTable2.GetString(643348496)
            .GB_2.Text = StringTable2.GetString(643349499)
            .GB_3.Text = StringTable2.GetString(643349460)
            .GB_4.Text = StringTable2.GetString(643349425)
            .GB_5.Text = StringTable2.GetString(643349395)
            .GB_6.Text = StringTable2.GetString(643349460)
            .GB_7.Text = StringTable2.GetString(643349425)
            .GB_8.Text = StringTable2.GetString(643349116)
            .GB_9.Text = StringTable2.GetString(643349116)
            .GB_10.Text = StringTable2.GetString(643349094)
            .GB_11.Text = StringTable2.GetString(643348995)
        End With
    End Sub

End Module
