''' <summary>
''' Writes caption text into the labels and buttons of three forms reached through
''' ApplicationHost.GetForms(): FLastgangGenerator, FLastgangGeneratorDetails and Hauptform. Each of
''' the five ApplyCaptionSet routines gets every caption from StringTable2.GetString by an integer
''' key and assigns it to a fixed list of 41 controls. That list is the same in every routine, so
''' the routines differ only in the keys they pass. Each routine overwrites all 41 captions, so the
''' routine that ran last decides what those controls show. Controls outside the list keep their
''' text. The module holds no state between calls; the forms themselves carry the result.
''' </summary>
Friend Module CaptionLocalizer
    ''' <summary>
    ''' Applies the first caption set in three passes, one per form: FLastgangGenerator, then the
    ''' details form, then Hauptform. Each form must be reachable through GetForms() before the
    ''' call. If one comes back as Nothing, the first member access inside its With block throws
    ''' NullReferenceException, and the forms handled before it keep their new text. The same
    ''' happens if a GetString call throws partway through a block: the captions assigned before it
    ''' stay changed.
    ''' </summary>
    Sub ApplyCaptionSet1()
        ' The local only names the With target. The form instance stays with whatever GetForms()
        ' returns it from.
        Dim _Flastganggenerator As WindowsApplication1.FLastgangGenerator = ApplicationHost.GetForms().FLastgangGenerator
        ' With evaluates the form reference once, so every assignment below acts on the same
        ' instance even if GetForms() would later return another.
        With _Flastganggenerator
            ' The text comes entirely from StringTable2 for the given key. To change what a
            ' control shows, change the table entry or the key here.
            .Label4.Text = StringTable2.GetString(643543571)
            .Label52.Text = StringTable2.GetString(643544365)
            .Label72.Text = StringTable2.GetString(643544329)
            .Label12.Text = StringTable2.GetString(643544560)
            .Label172.Text = StringTable2.GetString(643544527)
            .LabelSlot11.Text = StringTable2.GetString(643544502)
            .LabelSlot13.Text = StringTable2.GetString(643544488)
            .LabelSlot17.Text = StringTable2.GetString(643544448)
            .LabelSlot24.Text = StringTable2.GetString(643544186)
            .LabelSlot30.Text = StringTable2.GetString(643544157)
            .LabelSlot38.Text = StringTable2.GetString(643544132)
            .LabelSlot45.Text = StringTable2.GetString(643544111)
            ' Fourteen controls on this form get a caption; the two buttons at the end take their
            ' text from the same table as the labels.
            .Button62.Text = StringTable2.GetString(643349222)
            .Button14.Text = StringTable2.GetString(643349158)
        End With
        ' Clearing the local drops only this routine's reference. The form stays alive and keeps
        ' the text just assigned.
        _Flastganggenerator = Nothing
        Dim _Details As WindowsApplication1.FLastgangGeneratorDetails = ApplicationHost.GetForms().FLastgangGeneratorDetails
        With _Details
            ' The details form receives 24 captions per set: six LabelTwentyFive–LabelThirty
            ' labels, fourteen DetailLabel controls and four named labels.
            .LabelTwentyFive.Text = StringTable2.GetString(643534084)
            .LabelTwentySix.Text = StringTable2.GetString(643534330)
            .LabelTwentySeven.Text = StringTable2.GetString(643534312)
            .LabelTwentyEight.Text = StringTable2.GetString(643534302)
            .LabelTwentyNine.Text = StringTable2.GetString(643534284)
            .LabelThirty.Text = StringTable2.GetString(643534274)
            .DetailLabel14.Text = StringTable2.GetString(643542336)
            .DetailLabel20.Text = StringTable2.GetString(643533794)
            .DetailLabel21.Text = StringTable2.GetString(643533810)
            .DetailLabel22.Text = StringTable2.GetString(643533570)
            .DetailLabel23.Text = StringTable2.GetString(643533586)
            .DetailLabel24.Text = StringTable2.GetString(643533602)
            .DetailLabel25.Text = StringTable2.GetString(643533554)
            .DetailLabel26.Text = StringTable2.GetString(643533314)
            .DetailLabel27.Text = StringTable2.GetString(643533330)
            .DetailLabel28.Text = StringTable2.GetString(643533346)
            .DetailLabel29.Text = StringTable2.GetString(643533362)
            .DetailLabel30.Text = StringTable2.GetString(643533378)
            .DetailLabel31.Text = StringTable2.GetString(643534121)
            .DetailLabel32.Text = StringTable2.GetString(643534137)
            ' TitleLabel, LevelValueLabel, ScrollValueLabel and MinimumLabel get their text here
            ' just like the numbered labels. Any value these labels later display replaces this
            ' text only if other code writes to them.
            .TitleLabel.Text = StringTable2.GetString(643534152)
            .LevelValueLabel.Text = StringTable2.GetString(643534170)
            .ScrollValueLabel.Text = StringTable2.GetString(643534180)
            .MinimumLabel.Text = StringTable2.GetString(643534198)
        End With
        _Details = Nothing
        Dim _Hauptform As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
        With _Hauptform
            ' All three Hauptform labels receive the same key, 643517788, so they show identical
            ' text after this set. Every other set follows the same pattern with its own single
            ' key.
            .Label15.Text = StringTable2.GetString(643517788)
            .Label12.Text = StringTable2.GetString(643517788)
            .Label11.Text = StringTable2.GetString(643517788)
        End With
        _Hauptform = Nothing
    End Sub

    ''' <summary>
    ''' Writes the second set to the same 41 controls. Some first-form keys match set 1, for example
    ''' Label52 (643544365), Label12 (643544560), Label172 (643544527) and LabelSlot11 (643544502).
    ''' Those controls therefore look the same after set 1 or set 2, and only the others change when
    ''' switching between them.
    ''' </summary>
    Sub ApplyCaptionSet2()
        Dim _Flastganggenerator As WindowsApplication1.FLastgangGenerator = ApplicationHost.GetForms().FLastgangGenerator
        With _Flastganggenerator
            .Label4.Text = StringTable2.GetString(643349857)
            .Label52.Text = StringTable2.GetString(643544365)
            ' Key 643418359 also goes to Label72 in ApplyCaptionSet4, so Label72 reads the same
            ' after set 2 or set 4.
            .Label72.Text = StringTable2.GetString(643418359)
            .Label12.Text = StringTable2.GetString(643544560)
            .Label172.Text = StringTable2.GetString(643544527)
            .LabelSlot11.Text = StringTable2.GetString(643544502)
            .LabelSlot13.Text = StringTable2.GetString(643544488)
            .LabelSlot17.Text = StringTable2.GetString(643420403)
            .LabelSlot24.Text = StringTable2.GetString(643544186)
            ' LabelSlot30 gets 643421423 here and in sets 3 and 4. Only set 1 (643544157) and set
            ' 5 (643347178) give it different text.
            .LabelSlot30.Text = StringTable2.GetString(643421423)
            .LabelSlot38.Text = StringTable2.GetString(643544132)
            .LabelSlot45.Text = StringTable2.GetString(643544111)
            .Button62.Text = StringTable2.GetString(643349851)
            .Button14.Text = StringTable2.GetString(643349789)
        End With
        _Flastganggenerator = Nothing
        Dim _Details As WindowsApplication1.FLastgangGeneratorDetails = ApplicationHost.GetForms().FLastgangGeneratorDetails
        With _Details
            ' None of the 24 details-form keys in this set matches a key from set 1. Switching
            ' between the two sets therefore rewrites every caption on this form.
            .LabelTwentyFive.Text = StringTable2.GetString(643349980)
            .LabelTwentySix.Text = StringTable2.GetString(643349964)
            .LabelTwentySeven.Text = StringTable2.GetString(643349948)
            .LabelTwentyEight.Text = StringTable2.GetString(643349932)
            .LabelTwentyNine.Text = StringTable2.GetString(643349916)
            .LabelThirty.Text = StringTable2.GetString(643349900)
            .DetailLabel14.Text = StringTable2.GetString(643349628)
            .DetailLabel20.Text = StringTable2.GetString(643349615)
            .DetailLabel21.Text = StringTable2.GetString(643349593)
            .DetailLabel22.Text = StringTable2.GetString(643349579)
            .DetailLabel23.Text = StringTable2.GetString(643349557)
            .DetailLabel24.Text = StringTable2.GetString(643349543)
            .DetailLabel25.Text = StringTable2.GetString(643349521)
            .DetailLabel26.Text = StringTable2.GetString(643349507)
            .DetailLabel27.Text = StringTable2.GetString(643349741)
            .DetailLabel28.Text = StringTable2.GetString(643349727)
            .DetailLabel29.Text = StringTable2.GetString(643349705)
            .DetailLabel30.Text = StringTable2.GetString(643349691)
            .DetailLabel31.Text = StringTable2.GetString(643349669)
            .DetailLabel32.Text = StringTable2.GetString(643349655)
            .TitleLabel.Text = StringTable2.GetString(643349633)
            ' These last three details keys (643350384, 643350368, 643350352) are used by no other
            ' set.
            .LevelValueLabel.Text = StringTable2.GetString(643350384)
            .ScrollValueLabel.Text = StringTable2.GetString(643350368)
            .MinimumLabel.Text = StringTable2.GetString(643350352)
        End With
        _Details = Nothing
        Dim _Hauptform As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
        With _Hauptform
            ' Hauptform's three labels share key 643350336 in this set. As in set 1, they always
            ' end up identical.
            .Label15.Text = StringTable2.GetString(643350336)
            .Label12.Text = StringTable2.GetString(643350336)
            .Label11.Text = StringTable2.GetString(643350336)
        End With
        _Hauptform = Nothing
    End Sub

    ''' <summary>
    ''' Writes the third set. Label52 takes 643350318, the same key set 5 uses, while Label172,
    ''' LabelSlot11, LabelSlot13 and LabelSlot45 keep the keys they have in sets 1 and 2. A change
    ''' to one of those shared table entries therefore shows up under several sets at once.
    ''' </summary>
    Sub ApplyCaptionSet3()
        Dim _Flastganggenerator As WindowsApplication1.FLastgangGenerator = ApplicationHost.GetForms().FLastgangGenerator
        With _Flastganggenerator
            .Label4.Text = StringTable2.GetString(643350324)
            .Label52.Text = StringTable2.GetString(643350318)
            .Label72.Text = StringTable2.GetString(643350304)
            .Label12.Text = StringTable2.GetString(643350295)
            .Label172.Text = StringTable2.GetString(643544527)
            .LabelSlot11.Text = StringTable2.GetString(643544502)
            .LabelSlot13.Text = StringTable2.GetString(643544488)
            ' 643421196 appears only here. LabelSlot17 gets 643544448 in sets 1 and 4, 643420403
            ' in set 2 and 643347197 in set 5.
            .LabelSlot17.Text = StringTable2.GetString(643421196)
            .LabelSlot24.Text = StringTable2.GetString(643350281)
            .LabelSlot30.Text = StringTable2.GetString(643421423)
            .LabelSlot38.Text = StringTable2.GetString(643350275)
            .LabelSlot45.Text = StringTable2.GetString(643544111)
            .Button62.Text = StringTable2.GetString(643350517)
            .Button14.Text = StringTable2.GetString(643350120)
        End With
        _Flastganggenerator = Nothing
        Dim _Details As WindowsApplication1.FLastgangGeneratorDetails = ApplicationHost.GetForms().FLastgangGeneratorDetails
        With _Details
            ' The details form again gets keys found in no other set. No details-form key repeats
            ' across the five routines.
            .LabelTwentyFive.Text = StringTable2.GetString(643350235)
            .LabelTwentySix.Text = StringTable2.GetString(643350219)
            .LabelTwentySeven.Text = StringTable2.GetString(643350203)
            .LabelTwentyEight.Text = StringTable2.GetString(643350187)
            .LabelTwentyNine.Text = StringTable2.GetString(643350171)
            .LabelThirty.Text = StringTable2.GetString(643350155)
            .DetailLabel14.Text = StringTable2.GetString(643346811)
            .DetailLabel20.Text = StringTable2.GetString(643346794)
            .DetailLabel21.Text = StringTable2.GetString(643346772)
            .DetailLabel22.Text = StringTable2.GetString(643346758)
            .DetailLabel23.Text = StringTable2.GetString(643346736)
            .DetailLabel24.Text = StringTable2.GetString(643346722)
            .DetailLabel25.Text = StringTable2.GetString(643346700)
            .DetailLabel26.Text = StringTable2.GetString(643346942)
            .DetailLabel27.Text = StringTable2.GetString(643346920)
            .DetailLabel28.Text = StringTable2.GetString(643346906)
            .DetailLabel29.Text = StringTable2.GetString(643346884)
            .DetailLabel30.Text = StringTable2.GetString(643346870)
            .DetailLabel31.Text = StringTable2.GetString(643346848)
            .DetailLabel32.Text = StringTable2.GetString(643346834)
            .TitleLabel.Text = StringTable2.GetString(643346556)
            .LevelValueLabel.Text = StringTable2.GetString(643346543)
            .ScrollValueLabel.Text = StringTable2.GetString(643346527)
            .MinimumLabel.Text = StringTable2.GetString(643346511)
        End With
        _Details = Nothing
        Dim _Hauptform As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
        With _Hauptform
            ' One key, 643346495, serves all three Hauptform labels in this set.
            .Label15.Text = StringTable2.GetString(643346495)
            .Label12.Text = StringTable2.GetString(643346495)
            .Label11.Text = StringTable2.GetString(643346495)
        End With
        _Hauptform = Nothing
    End Sub

    ''' <summary>
    ''' Writes the fourth set, which mixes keys. Label72 shares 643418359 with set 2. LabelSlot17
    ''' goes back to set 1's 643544448. LabelSlot30 keeps 643421423 from sets 2 and 3. Label172
    ''' (643346483), LabelSlot24 (643346469) and LabelSlot38 (643418290) get keys used in no other
    ''' set.
    ''' </summary>
    Sub ApplyCaptionSet4()
        Dim _Flastganggenerator As WindowsApplication1.FLastgangGenerator = ApplicationHost.GetForms().FLastgangGenerator
        With _Flastganggenerator
            .Label4.Text = StringTable2.GetString(643418365)
            .Label52.Text = StringTable2.GetString(643544365)
            .Label72.Text = StringTable2.GetString(643418359)
            .Label12.Text = StringTable2.GetString(643544560)
            ' Set 4 is the only set that changes Label172 away from 643544527. Sets 1 to 3 share
            ' that key, and set 5 uses its own.
            .Label172.Text = StringTable2.GetString(643346483)
            .LabelSlot11.Text = StringTable2.GetString(643544502)
            .LabelSlot13.Text = StringTable2.GetString(643544488)
            .LabelSlot17.Text = StringTable2.GetString(643544448)
            .LabelSlot24.Text = StringTable2.GetString(643346469)
            .LabelSlot30.Text = StringTable2.GetString(643421423)
            .LabelSlot38.Text = StringTable2.GetString(643418290)
            .LabelSlot45.Text = StringTable2.GetString(643544111)
            ' Both button keys are unique to this set. Button62 and Button14 get different keys in
            ' every set.
            .Button62.Text = StringTable2.GetString(643346463)
            .Button14.Text = StringTable2.GetString(643346657)
        End With
        _Flastganggenerator = Nothing
        Dim _Details As WindowsApplication1.FLastgangGeneratorDetails = ApplicationHost.GetForms().FLastgangGeneratorDetails
        With _Details
            ' As in the other sets, all 24 details-form keys here are unique to set 4.
            .LabelTwentyFive.Text = StringTable2.GetString(643346602)
            .LabelTwentySix.Text = StringTable2.GetString(643346585)
            .LabelTwentySeven.Text = StringTable2.GetString(643346572)
            .LabelTwentyEight.Text = StringTable2.GetString(643346563)
            .LabelTwentyNine.Text = StringTable2.GetString(643347318)
            .LabelThirty.Text = StringTable2.GetString(643347301)
            .DetailLabel14.Text = StringTable2.GetString(643347288)
            .DetailLabel20.Text = StringTable2.GetString(643347278)
            .DetailLabel21.Text = StringTable2.GetString(643347263)
            .DetailLabel22.Text = StringTable2.GetString(643347244)
            .DetailLabel23.Text = StringTable2.GetString(643347229)
            .DetailLabel24.Text = StringTable2.GetString(643347218)
            .DetailLabel25.Text = StringTable2.GetString(643347203)
            .DetailLabel26.Text = StringTable2.GetString(643347440)
            .DetailLabel27.Text = StringTable2.GetString(643347425)
            .DetailLabel28.Text = StringTable2.GetString(643347414)
            .DetailLabel29.Text = StringTable2.GetString(643347399)
            .DetailLabel30.Text = StringTable2.GetString(643347380)
            .DetailLabel31.Text = StringTable2.GetString(643347365)
            .DetailLabel32.Text = StringTable2.GetString(643347354)
            .TitleLabel.Text = StringTable2.GetString(643347339)
            .LevelValueLabel.Text = StringTable2.GetString(643347065)
            .ScrollValueLabel.Text = StringTable2.GetString(643347052)
            .MinimumLabel.Text = StringTable2.GetString(643347043)
        End With
        _Details = Nothing
        Dim _Hauptform As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
        With _Hauptform
            ' Hauptform's labels share key 643347030 here.
            .Label15.Text = StringTable2.GetString(643347030)
            .Label12.Text = StringTable2.GetString(643347030)
            .Label11.Text = StringTable2.GetString(643347030)
        End With
        _Hauptform = Nothing
    End Sub

    ''' <summary>
    ''' Writes the fifth set. Of its 41 controls, only Label52 reuses a key from another set
    ''' (643350318, shared with set 3). The other 40 keys appear in no other routine, so running
    ''' this set after any other changes almost every caption, while Label52 stays the same if set 3
    ''' ran before.
    ''' </summary>
    Sub ApplyCaptionSet5()
        Dim _Flastganggenerator As WindowsApplication1.FLastgangGenerator = ApplicationHost.GetForms().FLastgangGenerator
        With _Flastganggenerator
            .Label4.Text = StringTable2.GetString(643347013)
            .Label52.Text = StringTable2.GetString(643350318)
            .Label72.Text = StringTable2.GetString(643347007)
            .Label12.Text = StringTable2.GetString(643346994)
            .Label172.Text = StringTable2.GetString(643346977)
            ' LabelSlot11 and LabelSlot13 keep the same keys in sets 1 to 4; this set is the only
            ' one that gives them different keys.
            .LabelSlot11.Text = StringTable2.GetString(643346971)
            .LabelSlot13.Text = StringTable2.GetString(643346958)
            .LabelSlot17.Text = StringTable2.GetString(643347197)
            .LabelSlot24.Text = StringTable2.GetString(643347184)
            .LabelSlot30.Text = StringTable2.GetString(643347178)
            .LabelSlot38.Text = StringTable2.GetString(643347161)
            .LabelSlot45.Text = StringTable2.GetString(643347155)
            .Button62.Text = StringTable2.GetString(643347141)
            .Button14.Text = StringTable2.GetString(643347770)
        End With
        _Flastganggenerator = Nothing
        Dim _Details As WindowsApplication1.FLastgangGeneratorDetails = ApplicationHost.GetForms().FLastgangGeneratorDetails
        With _Details
            ' Like the first form, the details form gets keys here that no other set uses.
            .LabelTwentyFive.Text = StringTable2.GetString(643347883)
            .LabelTwentySix.Text = StringTable2.GetString(643347871)
            .LabelTwentySeven.Text = StringTable2.GetString(643347859)
            .LabelTwentyEight.Text = StringTable2.GetString(643347847)
            .LabelTwentyNine.Text = StringTable2.GetString(643347579)
            .LabelThirty.Text = StringTable2.GetString(643347567)
            .DetailLabel14.Text = StringTable2.GetString(643347555)
            .DetailLabel20.Text = StringTable2.GetString(643347542)
            .DetailLabel21.Text = StringTable2.GetString(643347524)
            .DetailLabel22.Text = StringTable2.GetString(643347514)
            .DetailLabel23.Text = StringTable2.GetString(643347496)
            .DetailLabel24.Text = StringTable2.GetString(643347486)
            .DetailLabel25.Text = StringTable2.GetString(643347468)
            .DetailLabel26.Text = StringTable2.GetString(643347458)
            .DetailLabel27.Text = StringTable2.GetString(643347696)
            .DetailLabel28.Text = StringTable2.GetString(643347686)
            .DetailLabel29.Text = StringTable2.GetString(643347668)
            .DetailLabel30.Text = StringTable2.GetString(643347658)
            .DetailLabel31.Text = StringTable2.GetString(643347640)
            .DetailLabel32.Text = StringTable2.GetString(643347630)
            .TitleLabel.Text = StringTable2.GetString(643347612)
            .LevelValueLabel.Text = StringTable2.GetString(643347603)
            .ScrollValueLabel.Text = StringTable2.GetString(643347591)
            ' MinimumLabel's key 643348347 is the last details-form assignment in this set.
            .MinimumLabel.Text = StringTable2.GetString(643348347)
        End With
        _Details = Nothing
        Dim _Hauptform As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
        With _Hauptform
            ' The three Hauptform labels share key 643348335. This key belongs only to set 5.
            .Label15.Text = StringTable2.GetString(643348335)
            .Label12.Text = StringTable2.GetString(643348335)
            .Label11.Text = StringTable2.GetString(643348335)
        End With
        ' This releases the last local reference. After this set runs, all 41 listed captions hold
        ' set 5 text until another ApplyCaptionSet routine or other code overwrites them.
        _Hauptform = Nothing
    End Sub

End Module
