' Fills the visible captions of seven forms from string lookups. Each form has numbered routines,
' and each routine fetches the form once through ApplicationHost.GetForms(), then sets the form's
' own Text and the Text of its controls from StringTable2.GetString with a fixed integer ID per
' control. The routines for one form differ only in the IDs they pass. They assign the same
' controls in the same order, so the routine that runs last sets every caption of that form.
' Nothing is returned or kept in module state, and one FFuehrung_Laufzeit caption comes from
' StringTable.TextTable180 instead.
Partial Module FormTextLoader
    ''' <summary>
    ''' Sets the 33 captions of FWaermeSynth for the first of its four numbered routines. Every
    ''' caption, including the form title, is overwritten, so this routine fully replaces whatever
    ''' an earlier FWaermeSynth routine wrote.
    ''' </summary>
    Public Sub ApplyWaermeSynthTexts1()
        ' The With target is evaluated once per call, so every assignment below goes to the single
        ' instance that FWaermeSynth() returns at entry, not to a fresh lookup per line.
        With ApplicationHost.GetForms().FWaermeSynth()
            .GetMainGroup().Text = StringTable2.GetString(643356348)
            .GetCloseButton().Text = StringTable2.GetString(643382655)
            .GetFallbackRadio().Text = StringTable2.GetString(643356326)
            .GetRangeLabel().Text = StringTable2.GetString(643412468)
            .MasterLabel().Text = StringTable2.GetString(643356299)
            .NewEntryLabel().Text = StringTable2.GetString(643352956)
            .GetOptionRadio().Text = StringTable2.GetString(643352940)
            .HintLabel().Text = StringTable2.GetString(643352904)
            .GetHeaderLabel().Text = StringTable2.GetString(643442863)
            .GetPresetLabel().Text = StringTable2.GetString(643352884)
            ' GetStatusGroup below receives this same ID, and GetUnitLabel2 shares its ID with
            ' GetDurationLabel. Both pairs therefore always show identical text in this routine,
            ' and editing either string entry changes two controls at once.
            .GetOptionsGroup2().Text = StringTable2.GetString(643444158)
            .GetUnitLabel2().Text = StringTable2.GetString(643444143)
            .GetSettingsGroup().Text = StringTable2.GetString(643352631)
            .GetModeLabel().Text = StringTable2.GetString(643352618)
            .GetValueLabel().Text = StringTable2.GetString(643547015)
            .GetApplyButton().Text = StringTable2.GetString(643352587)
            ' The reset button gets the ID that ApplyZuschlagTexts2 and ApplyTarifzoneTexts2 give
            ' their cancel and close buttons. Each later FWaermeSynth routine follows the same
            ' offset, reusing the cancel ID of the next-numbered routine of the other forms.
            .GetResetButton().Text = StringTable2.GetString(643474891)
            .GetAdvancedGroup().Text = StringTable2.GetString(643352808)
            .GetFlowLabel().Text = StringTable2.GetString(643352774)
            .CostRadio().Text = StringTable2.GetString(643352752)
            .GetColdRadio().Text = StringTable2.GetString(643352729)
            .GetStatusGroup().Text = StringTable2.GetString(643444158)
            .GetDurationLabel().Text = StringTable2.GetString(643444143)
            .GetNoteLabel2().Text = StringTable2.GetString(643444116)
            .GetStatusTwoLabel().Text = StringTable2.GetString(643444104)
            .GetOutputGroup().Text = StringTable2.GetString(643352704)
            .GetAutoRadio().Text = StringTable2.GetString(643353435)
            .ManualRadio().Text = StringTable2.GetString(643353399)
            .TitleLabel().Text = StringTable2.GetString(643353365)
            .DecimalsLabel().Text = StringTable2.GetString(643414001)
            ' Text with no control in front sets the form's own caption, that is, its window
            ' title.
            .Text = StringTable2.GetString(643353347)
            .ChartGroup().Text = StringTable2.GetString(643353556)
            .OutputGroup().Text = StringTable2.GetString(643353536)
        End With
    End Sub
    ''' <summary>
    ''' Second FWaermeSynth routine. It writes the same 33 controls in the same order as
    ''' ApplyWaermeSynthTexts1 and only swaps the IDs, so calling it after any other variant leaves
    ''' no caption from that variant behind.
    ''' </summary>
    Public Sub ApplyWaermeSynthTexts2()
        With ApplicationHost.GetForms().FWaermeSynth()
            .GetMainGroup().Text = StringTable2.GetString(643353502)
            .GetCloseButton().Text = StringTable2.GetString(643391142)
            .GetFallbackRadio().Text = StringTable2.GetString(643353151)
            .GetRangeLabel().Text = StringTable2.GetString(643412138)
            .MasterLabel().Text = StringTable2.GetString(643353094)
            .NewEntryLabel().Text = StringTable2.GetString(643353334)
            .GetOptionRadio().Text = StringTable2.GetString(643353315)
            .HintLabel().Text = StringTable2.GetString(643353250)
            .GetHeaderLabel().Text = StringTable2.GetString(643444639)
            .GetPresetLabel().Text = StringTable2.GetString(643353977)
            ' As in the first routine, the options group and the status group read one shared ID,
            ' and GetUnitLabel2 and GetDurationLabel read another. Each pair stays identical.
            .GetOptionsGroup2().Text = StringTable2.GetString(643450052)
            .GetUnitLabel2().Text = StringTable2.GetString(643441169)
            .GetSettingsGroup().Text = StringTable2.GetString(643353853)
            .GetModeLabel().Text = StringTable2.GetString(643353834)
            .GetValueLabel().Text = StringTable2.GetString(643444294)
            .GetApplyButton().Text = StringTable2.GetString(643353761)
            ' This reset ID is the cancel ID used by ApplyZuschlagTexts3 and ApplyTarifzoneTexts3.
            .GetResetButton().Text = StringTable2.GetString(643421771)
            .GetAdvancedGroup().Text = StringTable2.GetString(643354442)
            .GetFlowLabel().Text = StringTable2.GetString(643354603)
            .CostRadio().Text = StringTable2.GetString(643354548)
            .GetColdRadio().Text = StringTable2.GetString(643354530)
            .GetStatusGroup().Text = StringTable2.GetString(643450052)
            .GetDurationLabel().Text = StringTable2.GetString(643441169)
            .GetNoteLabel2().Text = StringTable2.GetString(643444265)
            .GetStatusTwoLabel().Text = StringTable2.GetString(643441399)
            .GetOutputGroup().Text = StringTable2.GetString(643354233)
            .GetAutoRadio().Text = StringTable2.GetString(643354124)
            .ManualRadio().Text = StringTable2.GetString(643354311)
            .TitleLabel().Text = StringTable2.GetString(643382936)
            ' DecimalsLabel takes the ID that ApplyWartungDetailTexts3 assigns to GetNextButton,
            ' so those two controls on different forms show the same string.
            .DecimalsLabel().Text = StringTable2.GetString(643412022)
            .Text = StringTable2.GetString(643354254)
            .ChartGroup().Text = StringTable2.GetString(643350833)
            .OutputGroup().Text = StringTable2.GetString(643350819)
        End With
    End Sub
    ''' <summary>
    ''' Third FWaermeSynth routine, with the same 33 targets as the other three and a different set
    ''' of IDs.
    ''' </summary>
    Public Sub ApplyWaermeSynthTexts3()
        With ApplicationHost.GetForms().FWaermeSynth()
            .GetMainGroup().Text = StringTable2.GetString(643351000)
            .GetCloseButton().Text = StringTable2.GetString(643387490)
            .GetFallbackRadio().Text = StringTable2.GetString(643350951)
            .GetRangeLabel().Text = StringTable2.GetString(643412661)
            .MasterLabel().Text = StringTable2.GetString(643350918)
            .NewEntryLabel().Text = StringTable2.GetString(643350650)
            .GetOptionRadio().Text = StringTable2.GetString(643350634)
            .HintLabel().Text = StringTable2.GetString(643350589)
            .GetHeaderLabel().Text = StringTable2.GetString(643350570)
            .GetPresetLabel().Text = StringTable2.GetString(643350552)
            ' The options group and status group again share an ID, and so do GetUnitLabel2 and
            ' GetDurationLabel.
            .GetOptionsGroup2().Text = StringTable2.GetString(643422690)
            .GetUnitLabel2().Text = StringTable2.GetString(643422668)
            .GetSettingsGroup().Text = StringTable2.GetString(643441814)
            .GetModeLabel().Text = StringTable2.GetString(643351517)
            ' GetValueLabel reuses the ID given to GetSettingsGroup. This third shared pair occurs
            ' only in this routine, so the value label and the settings group caption cannot
            ' differ here.
            .GetValueLabel().Text = StringTable2.GetString(643441814)
            .GetApplyButton().Text = StringTable2.GetString(643351480)
            ' This reset ID is the cancel ID of ApplyZuschlagTexts4 and the close ID of
            ' ApplyTarifzoneTexts1's successors' pattern does not hold for Tarifzone here; it
            ' matches only ApplyZuschlagTexts4's CancelBtn.
            .GetResetButton().Text = StringTable2.GetString(643419047)
            .GetAdvancedGroup().Text = StringTable2.GetString(643351436)
            .GetFlowLabel().Text = StringTable2.GetString(643351139)
            .CostRadio().Text = StringTable2.GetString(643351113)
            .GetColdRadio().Text = StringTable2.GetString(643351099)
            .GetStatusGroup().Text = StringTable2.GetString(643422690)
            .GetDurationLabel().Text = StringTable2.GetString(643422668)
            .GetNoteLabel2().Text = StringTable2.GetString(643351076)
            .GetStatusTwoLabel().Text = StringTable2.GetString(643422625)
            .GetOutputGroup().Text = StringTable2.GetString(643351067)
            .GetAutoRadio().Text = StringTable2.GetString(643351260)
            .ManualRadio().Text = StringTable2.GetString(643351221)
            .TitleLabel().Text = StringTable2.GetString(643351185)
            ' DecimalsLabel uses the same ID as GetNextButton in ApplyWartungDetailTexts2 and
            ' ApplyWartungDetailTexts4.
            .DecimalsLabel().Text = StringTable2.GetString(643351931)
            .Text = StringTable2.GetString(643351908)
            .ChartGroup().Text = StringTable2.GetString(643351848)
            .OutputGroup().Text = StringTable2.GetString(643351825)
        End With
    End Sub
    ''' <summary>
    ''' Fourth and last FWaermeSynth routine, covering the same 33 controls as the others.
    ''' </summary>
    Public Sub ApplyWaermeSynthTexts4()
        With ApplicationHost.GetForms().FWaermeSynth()
            .GetMainGroup().Text = StringTable2.GetString(643352047)
            .GetCloseButton().Text = StringTable2.GetString(643388407)
            .GetFallbackRadio().Text = StringTable2.GetString(643351968)
            .GetRangeLabel().Text = StringTable2.GetString(643413106)
            .MasterLabel().Text = StringTable2.GetString(643351667)
            .NewEntryLabel().Text = StringTable2.GetString(643351648)
            .GetOptionRadio().Text = StringTable2.GetString(643351627)
            .HintLabel().Text = StringTable2.GetString(643351560)
            .GetHeaderLabel().Text = StringTable2.GetString(643423169)
            .GetPresetLabel().Text = StringTable2.GetString(643351781)
            ' The options group and status group still share one ID. Unlike the first three
            ' routines, GetUnitLabel2 and GetDurationLabel get separate IDs here, so their
            ' captions can differ.
            .GetOptionsGroup2().Text = StringTable2.GetString(643423798)
            .GetUnitLabel2().Text = StringTable2.GetString(643352182)
            .GetSettingsGroup().Text = StringTable2.GetString(643352148)
            .GetModeLabel().Text = StringTable2.GetString(643352134)
            .GetValueLabel().Text = StringTable2.GetString(643423133)
            .GetApplyButton().Text = StringTable2.GetString(643352100)
            ' This reset ID is the cancel ID used by ApplyZuschlagTexts5 and the close ID used by
            ' ApplyTarifzoneTexts5.
            .GetResetButton().Text = StringTable2.GetString(643419761)
            .GetAdvancedGroup().Text = StringTable2.GetString(643352307)
            .GetFlowLabel().Text = StringTable2.GetString(643352216)
            .CostRadio().Text = StringTable2.GetString(643365229)
            .GetColdRadio().Text = StringTable2.GetString(643365215)
            .GetStatusGroup().Text = StringTable2.GetString(643423798)
            .GetDurationLabel().Text = StringTable2.GetString(643365198)
            .GetNoteLabel2().Text = StringTable2.GetString(643423118)
            .GetStatusTwoLabel().Text = StringTable2.GetString(643423754)
            .GetOutputGroup().Text = StringTable2.GetString(643365178)
            .GetAutoRadio().Text = StringTable2.GetString(643365349)
            .ManualRadio().Text = StringTable2.GetString(643365313)
            .TitleLabel().Text = StringTable2.GetString(643365290)
            ' DecimalsLabel shares its ID with GetNextButton in ApplyWartungDetailTexts5.
            .DecimalsLabel().Text = StringTable2.GetString(643413481)
            .Text = StringTable2.GetString(643365249)
            .ChartGroup().Text = StringTable2.GetString(643364902)
            .OutputGroup().Text = StringTable2.GetString(643364881)
        End With
    End Sub
    ''' <summary>
    ''' Sets the seven captions of FWartungGeneralDetail for the first of its five routines: the
    ''' status strip, four status labels and two buttons. The form's own title is not touched by any
    ''' of the five.
    ''' </summary>
    Public Sub ApplyWartungDetailTexts1()
        With ApplicationHost.GetForms().FWartungGeneralDetail()
            .GetStatusStrip().Text = StringTable2.GetString(643531296)
            .GetCustomerStatusLabel().Text = StringTable2.GetString(643530605)
            .GetNextButton().Text = StringTable2.GetString(643531270)
            ' The phone button takes the OK/confirm ID that the first routine of every other
            ' dialog uses. Each Wartung routine keeps this pairing with the same-numbered routine
            ' of FZuschlag, so the phone button and those OK buttons always show one string.
            .GetPhoneButton().Text = StringTable2.GetString(643551643)
            .GetObjectStatusLabel().Text = StringTable2.GetString(643530588)
            .GetTechnicianStatusLabel().Text = StringTable2.GetString(643531488)
            .GetPageStatusLabel().Text = StringTable2.GetString(643530556)
        End With
    End Sub
    ''' <summary>
    ''' Second FWartungGeneralDetail routine, with the same seven targets and order as the first.
    ''' </summary>
    Public Sub ApplyWartungDetailTexts2()
        With ApplicationHost.GetForms().FWartungGeneralDetail()
            .GetStatusStrip().Text = StringTable2.GetString(643473553)
            ' This customer-label ID is passed again by ApplyWartungDetailTexts5, so routines 2
            ' and 5 show the same customer caption.
            .GetCustomerStatusLabel().Text = StringTable2.GetString(643365076)
            ' This next-button ID recurs in ApplyWartungDetailTexts4 and as the DecimalsLabel ID
            ' in ApplyWaermeSynthTexts3.
            .GetNextButton().Text = StringTable2.GetString(643351931)
            ' Same ID as OkButton in ApplyZuschlagTexts2 and the confirm button in
            ' ApplyTarifzoneTexts2.
            .GetPhoneButton().Text = StringTable2.GetString(643474878)
            .GetObjectStatusLabel().Text = StringTable2.GetString(643365060)
            .GetTechnicianStatusLabel().Text = StringTable2.GetString(643365039)
            .GetPageStatusLabel().Text = StringTable2.GetString(643365017)
        End With
    End Sub
    ''' <summary>
    ''' Third FWartungGeneralDetail routine.
    ''' </summary>
    Public Sub ApplyWartungDetailTexts3()
        With ApplicationHost.GetForms().FWartungGeneralDetail()
            .GetStatusStrip().Text = StringTable2.GetString(643451700)
            .GetCustomerStatusLabel().Text = StringTable2.GetString(643364993)
            ' The next button here shares its ID with DecimalsLabel in ApplyWaermeSynthTexts2.
            .GetNextButton().Text = StringTable2.GetString(643412022)
            ' Matches the OK/confirm ID of the third routine of FZuschlag, FFR_Tarifzone, both
            ' Lastgang dialogs and nothing else in this form.
            .GetPhoneButton().Text = StringTable2.GetString(643425290)
            .GetObjectStatusLabel().Text = StringTable2.GetString(643365736)
            .GetTechnicianStatusLabel().Text = StringTable2.GetString(643365703)
            .GetPageStatusLabel().Text = StringTable2.GetString(643365666)
        End With
    End Sub
    ''' <summary>
    ''' Fourth FWartungGeneralDetail routine.
    ''' </summary>
    Public Sub ApplyWartungDetailTexts4()
        With ApplicationHost.GetForms().FWartungGeneralDetail()
            .GetStatusStrip().Text = StringTable2.GetString(643365640)
            .GetCustomerStatusLabel().Text = StringTable2.GetString(643365884)
            ' Same next-button ID as ApplyWartungDetailTexts2, so routines 2 and 4 give this
            ' button one caption.
            .GetNextButton().Text = StringTable2.GetString(643351931)
            .GetPhoneButton().Text = StringTable2.GetString(643425457)
            .GetObjectStatusLabel().Text = StringTable2.GetString(643365870)
            .GetTechnicianStatusLabel().Text = StringTable2.GetString(643365840)
            .GetPageStatusLabel().Text = StringTable2.GetString(643365820)
        End With
    End Sub
    ''' <summary>
    ''' Fifth and last FWartungGeneralDetail routine.
    ''' </summary>
    Public Sub ApplyWartungDetailTexts5()
        With ApplicationHost.GetForms().FWartungGeneralDetail()
            .GetStatusStrip().Text = StringTable2.GetString(643439636)
            .GetCustomerStatusLabel().Text = StringTable2.GetString(643365076)
            ' Shares its ID with DecimalsLabel in ApplyWaermeSynthTexts4.
            .GetNextButton().Text = StringTable2.GetString(643413481)
            .GetPhoneButton().Text = StringTable2.GetString(643426086)
            .GetObjectStatusLabel().Text = StringTable2.GetString(643365792)
            .GetTechnicianStatusLabel().Text = StringTable2.GetString(643365763)
            .GetPageStatusLabel().Text = StringTable2.GetString(643365491)
        End With
    End Sub
    ''' <summary>
    ''' Sets the seven captions of FZuschlag for the first of five routines: cancel and OK buttons,
    ''' two labels, the form title and two group boxes.
    ''' </summary>
    Public Sub ApplyZuschlagTexts1()
        With ApplicationHost.GetForms().FZuschlag()
            ' CancelBtn and OkButton take the two IDs that recur in each form's first routine. The
            ' cancel ID also appears on FFR_Tarifzone's close button. The OK ID appears on the
            ' Tarifzone confirm button, the Lastgang Button1 and ConfirmButton, the
            ' FFuehrung_Laufzeit close button and the Wartung phone button.
            .CancelBtn().Text = StringTable2.GetString(643551626)
            .OkButton().Text = StringTable2.GetString(643551643)
            .AmountLabel().Text = StringTable2.GetString(643521399)
            .PercentLabel().Text = StringTable2.GetString(643530717)
            .Text = StringTable2.GetString(643530637)
            .InfoGroupBox().Text = StringTable2.GetString(643530684)
            .NoteGroupBox().Text = StringTable2.GetString(643530674)
        End With
    End Sub
    ''' <summary>
    ''' Second FZuschlag routine, with the same targets and order as the first.
    ''' </summary>
    Public Sub ApplyZuschlagTexts2()
        With ApplicationHost.GetForms().FZuschlag()
            ' Both button IDs here recur on the matching buttons of ApplyTarifzoneTexts2, and the
            ' cancel ID recurs on the reset button of ApplyWaermeSynthTexts1.
            .CancelBtn().Text = StringTable2.GetString(643474891)
            .OkButton().Text = StringTable2.GetString(643474878)
            .AmountLabel().Text = StringTable2.GetString(643365475)
            .PercentLabel().Text = StringTable2.GetString(643365451)
            .Text = StringTable2.GetString(643365418)
            ' ApplyZuschlagTexts4 passes this same info-group ID, so routines 2 and 4 share that
            ' caption.
            .InfoGroupBox().Text = StringTable2.GetString(643365392)
            .NoteGroupBox().Text = StringTable2.GetString(643365381)
        End With
    End Sub
    ''' <summary>
    ''' Third FZuschlag routine.
    ''' </summary>
    Public Sub ApplyZuschlagTexts3()
        With ApplicationHost.GetForms().FZuschlag()
            ' Same cancel and OK pair as ApplyTarifzoneTexts3. The OK ID is also used by the
            ' Lastgang dialogs' third routines.
            .CancelBtn().Text = StringTable2.GetString(643421771)
            .OkButton().Text = StringTable2.GetString(643425290)
            .AmountLabel().Text = StringTable2.GetString(643388904)
            .PercentLabel().Text = StringTable2.GetString(643365616)
            .Text = StringTable2.GetString(643365584)
            .InfoGroupBox().Text = StringTable2.GetString(643365547)
            .NoteGroupBox().Text = StringTable2.GetString(643365535)
        End With
    End Sub
    ''' <summary>
    ''' Fourth FZuschlag routine.
    ''' </summary>
    Public Sub ApplyZuschlagTexts4()
        With ApplicationHost.GetForms().FZuschlag()
            ' ApplyTarifzoneTexts4 does not reuse this cancel/OK pair. Only the Wartung phone
            ' button and the WaermeSynth reset button share IDs with it.
            .CancelBtn().Text = StringTable2.GetString(643419047)
            .OkButton().Text = StringTable2.GetString(643425457)
            .AmountLabel().Text = StringTable2.GetString(643389040)
            .PercentLabel().Text = StringTable2.GetString(643365519)
            .Text = StringTable2.GetString(643366248)
            ' Reuses the info-group ID of ApplyZuschlagTexts2, while the other six IDs are this
            ' routine's own.
            .InfoGroupBox().Text = StringTable2.GetString(643365392)
            .NoteGroupBox().Text = StringTable2.GetString(643366219)
        End With
    End Sub
    ''' <summary>
    ''' Fifth and last FZuschlag routine.
    ''' </summary>
    Public Sub ApplyZuschlagTexts5()
        With ApplicationHost.GetForms().FZuschlag()
            ' Same cancel and OK IDs as ApplyTarifzoneTexts5. The OK ID also recurs in both
            ' Lastgang dialogs' fifth routines.
            .CancelBtn().Text = StringTable2.GetString(643419761)
            .OkButton().Text = StringTable2.GetString(643426086)
            .AmountLabel().Text = StringTable2.GetString(643385790)
            .PercentLabel().Text = StringTable2.GetString(643366198)
            .Text = StringTable2.GetString(643366145)
            .InfoGroupBox().Text = StringTable2.GetString(643366370)
            .NoteGroupBox().Text = StringTable2.GetString(643366355)
        End With
    End Sub
    ''' <summary>
    ''' Sets the five captions of FFR_Tarifzone for the first of five routines: zone label, info
    ''' label, confirm and close buttons, and the form title.
    ''' </summary>
    Public Sub ApplyTarifzoneTexts1()
        With ApplicationHost.GetForms().FFR_Tarifzone()
            .GetZoneLabel().Text = StringTable2.GetString(643536054)
            .GetInfoLabel().Text = StringTable2.GetString(643366324)
            ' Confirm and close reuse the OK and cancel IDs of ApplyZuschlagTexts1, so these
            ' buttons read the same as FZuschlag's.
            .GetConfirmButton().Text = StringTable2.GetString(643551643)
            .GetCloseButton().Text = StringTable2.GetString(643551626)
            .Text = StringTable2.GetString(643536756)
        End With
    End Sub
    ''' <summary>
    ''' Second FFR_Tarifzone routine, with the same five targets in the same order.
    ''' </summary>
    Public Sub ApplyTarifzoneTexts2()
        With ApplicationHost.GetForms().FFR_Tarifzone()
            .GetZoneLabel().Text = StringTable2.GetString(643366775)
            .GetInfoLabel().Text = StringTable2.GetString(643366745)
            ' Identical OK and cancel IDs to ApplyZuschlagTexts2.
            .GetConfirmButton().Text = StringTable2.GetString(643474878)
            .GetCloseButton().Text = StringTable2.GetString(643474891)
            .Text = StringTable2.GetString(643366408)
        End With
    End Sub
    ''' <summary>
    ''' Third FFR_Tarifzone routine.
    ''' </summary>
    Public Sub ApplyTarifzoneTexts3()
        With ApplicationHost.GetForms().FFR_Tarifzone()
            .GetZoneLabel().Text = StringTable2.GetString(643366636)
            .GetInfoLabel().Text = StringTable2.GetString(643366610)
            ' Identical OK and cancel IDs to ApplyZuschlagTexts3.
            .GetConfirmButton().Text = StringTable2.GetString(643425290)
            .GetCloseButton().Text = StringTable2.GetString(643421771)
            .Text = StringTable2.GetString(643363063)
        End With
    End Sub
    ''' <summary>
    ''' Fourth FFR_Tarifzone routine.
    ''' </summary>
    Public Sub ApplyTarifzoneTexts4()
        With ApplicationHost.GetForms().FFR_Tarifzone()
            .GetZoneLabel().Text = StringTable2.GetString(643363000)
            .GetInfoLabel().Text = StringTable2.GetString(643362972)
            ' These two buttons get IDs of their own instead of the 643425457 and 643419047 pair
            ' that ApplyZuschlagTexts4 uses. In this routine alone, their captions can differ from
            ' the other forms' buttons.
            .GetConfirmButton().Text = StringTable2.GetString(643363449)
            .GetCloseButton().Text = StringTable2.GetString(643363438)
            .Text = StringTable2.GetString(643363420)
        End With
    End Sub
    ''' <summary>
    ''' Fifth and last FFR_Tarifzone routine.
    ''' </summary>
    Public Sub ApplyTarifzoneTexts5()
        With ApplicationHost.GetForms().FFR_Tarifzone()
            .GetZoneLabel().Text = StringTable2.GetString(643363380)
            .GetInfoLabel().Text = StringTable2.GetString(643363353)
            ' Identical OK and cancel IDs to ApplyZuschlagTexts5.
            .GetConfirmButton().Text = StringTable2.GetString(643426086)
            .GetCloseButton().Text = StringTable2.GetString(643419761)
            .Text = StringTable2.GetString(643363958)
        End With
    End Sub
    ''' <summary>
    ''' Sets the six captions of FLastgang_Abfrage_Addieren for the first of five routines: the form
    ''' title, one label, three radio buttons and one button.
    ''' </summary>
    Public Sub ApplyAbfrageAddierenTexts1()
        With ApplicationHost.GetForms().FLastgang_Abfrage_Addieren()
            .Text = StringTable2.GetString(643545760)
            ' Label1 and RadioButton3 are written without parentheses in every routine. Visual
            ' Basic lets a parameterless member be referenced either way, so this reads the same
            ' as the other members.
            .Label1.Text = StringTable2.GetString(643545228)
            .RadioButton1().Text = StringTable2.GetString(643545865)
            .RadioButton2().Text = StringTable2.GetString(643363924)
            .RadioButton3.Text = StringTable2.GetString(643364088)
            ' Button1 gets the shared OK ID of the first routines.
            .Button1().Text = StringTable2.GetString(643551643)
        End With
    End Sub
    ''' <summary>
    ''' Second FLastgang_Abfrage_Addieren routine, covering the same six targets.
    ''' </summary>
    Public Sub ApplyAbfrageAddierenTexts2()
        With ApplicationHost.GetForms().FLastgang_Abfrage_Addieren()
            .Text = StringTable2.GetString(643364704)
            .Label1.Text = StringTable2.GetString(643364679)
            .RadioButton1().Text = StringTable2.GetString(643364814)
            .RadioButton2().Text = StringTable2.GetString(643364464)
            .RadioButton3.Text = StringTable2.GetString(643364374)
            ' Button1 takes an ID that only it and ConfirmButton in ApplyAbfrageSpeichernTexts2
            ' use. It is not the 643474878 that ApplyZuschlagTexts2 gives its OK button.
            .Button1().Text = StringTable2.GetString(643364483)
        End With
    End Sub
    ''' <summary>
    ''' Third FLastgang_Abfrage_Addieren routine.
    ''' </summary>
    Public Sub ApplyAbfrageAddierenTexts3()
        With ApplicationHost.GetForms().FLastgang_Abfrage_Addieren()
            .Text = StringTable2.GetString(643361139)
            .Label1.Text = StringTable2.GetString(643361080)
            .RadioButton1().Text = StringTable2.GetString(643360817)
            .RadioButton2().Text = StringTable2.GetString(643361644)
            .RadioButton3.Text = StringTable2.GetString(643361705)
            ' Here Button1 is back on the shared OK ID of the third routines.
            .Button1().Text = StringTable2.GetString(643425290)
        End With
    End Sub
    ''' <summary>
    ''' Fourth FLastgang_Abfrage_Addieren routine.
    ''' </summary>
    Public Sub ApplyAbfrageAddierenTexts4()
        With ApplicationHost.GetForms().FLastgang_Abfrage_Addieren()
            .Text = StringTable2.GetString(643361426)
            .Label1.Text = StringTable2.GetString(643362153)
            .RadioButton1().Text = StringTable2.GetString(643362269)
            .RadioButton2().Text = StringTable2.GetString(643361911)
            .RadioButton3.Text = StringTable2.GetString(643361801)
            ' As in the second routine, Button1 shares this ID only with ConfirmButton in
            ' ApplyAbfrageSpeichernTexts4.
            .Button1().Text = StringTable2.GetString(643362653)
        End With
    End Sub
    ''' <summary>
    ''' Fifth and last FLastgang_Abfrage_Addieren routine.
    ''' </summary>
    Public Sub ApplyAbfrageAddierenTexts5()
        With ApplicationHost.GetForms().FLastgang_Abfrage_Addieren()
            .Text = StringTable2.GetString(643362629)
            .Label1.Text = StringTable2.GetString(643362582)
            .RadioButton1().Text = StringTable2.GetString(643362351)
            .RadioButton2().Text = StringTable2.GetString(643362436)
            .RadioButton3.Text = StringTable2.GetString(643359207)
            ' Shared OK ID of the fifth routines.
            .Button1().Text = StringTable2.GetString(643426086)
        End With
    End Sub
    ''' <summary>
    ''' Sets the six captions of FLastgangGeneratorAbfrageSpeichern for the first of five routines:
    ''' header label, form title, three options and a confirm button.
    ''' </summary>
    Public Sub ApplyAbfrageSpeichernTexts1()
        With ApplicationHost.GetForms().FLastgangGeneratorAbfrageSpeichern()
            .HeaderLabel.Text = StringTable2.GetString(643541474)
            .Text = StringTable2.GetString(643541245)
            .OptionOne.Text = StringTable2.GetString(643541420)
            .OptionTwo.Text = StringTable2.GetString(643541378)
            .OptionThree.Text = StringTable2.GetString(643358940)
            ' Shared OK ID of the first routines.
            .ConfirmButton.Text = StringTable2.GetString(643551643)
        End With
    End Sub
    ''' <summary>
    ''' Second FLastgangGeneratorAbfrageSpeichern routine, with the same six targets in the same
    ''' order.
    ''' </summary>
    Public Sub ApplyAbfrageSpeichernTexts2()
        With ApplicationHost.GetForms().FLastgangGeneratorAbfrageSpeichern()
            .HeaderLabel.Text = StringTable2.GetString(643358914)
            .Text = StringTable2.GetString(643358858)
            .OptionOne.Text = StringTable2.GetString(643359607)
            .OptionTwo.Text = StringTable2.GetString(643359560)
            .OptionThree.Text = StringTable2.GetString(643359518)
            ' Same ID as Button1 in ApplyAbfrageAddierenTexts2, so the buttons of the two Lastgang
            ' dialogs match here.
            .ConfirmButton.Text = StringTable2.GetString(643364483)
        End With
    End Sub
    ''' <summary>
    ''' Third FLastgangGeneratorAbfrageSpeichern routine.
    ''' </summary>
    Public Sub ApplyAbfrageSpeichernTexts3()
        With ApplicationHost.GetForms().FLastgangGeneratorAbfrageSpeichern()
            .HeaderLabel.Text = StringTable2.GetString(643359491)
            .Text = StringTable2.GetString(643359642)
            .OptionOne.Text = StringTable2.GetString(643359622)
            .OptionTwo.Text = StringTable2.GetString(643359330)
            .OptionThree.Text = StringTable2.GetString(643359255)
            ' Shared OK ID of the third routines.
            .ConfirmButton.Text = StringTable2.GetString(643425290)
        End With
    End Sub
    ''' <summary>
    ''' Fourth FLastgangGeneratorAbfrageSpeichern routine.
    ''' </summary>
    Public Sub ApplyAbfrageSpeichernTexts4()
        With ApplicationHost.GetForms().FLastgangGeneratorAbfrageSpeichern()
            .HeaderLabel.Text = StringTable2.GetString(643359480)
            .Text = StringTable2.GetString(643359423)
            .OptionOne.Text = StringTable2.GetString(643359395)
            .OptionTwo.Text = StringTable2.GetString(643360123)
            .OptionThree.Text = StringTable2.GetString(643360064)
            ' Same ID as Button1 in ApplyAbfrageAddierenTexts4.
            .ConfirmButton.Text = StringTable2.GetString(643362653)
        End With
    End Sub
    ''' <summary>
    ''' Fifth and last FLastgangGeneratorAbfrageSpeichern routine.
    ''' </summary>
    Public Sub ApplyAbfrageSpeichernTexts5()
        With ApplicationHost.GetForms().FLastgangGeneratorAbfrageSpeichern()
            .HeaderLabel.Text = StringTable2.GetString(643360030)
            .Text = StringTable2.GetString(643360213)
            .OptionOne.Text = StringTable2.GetString(643360180)
            .OptionTwo.Text = StringTable2.GetString(643359855)
            .OptionThree.Text = StringTable2.GetString(643359772)
            ' Shared OK ID of the fifth routines.
            .ConfirmButton.Text = StringTable2.GetString(643426086)
        End With
    End Sub
    ''' <summary>
    ''' Sets the 22 captions of FFuehrung_Laufzeit for the first of its two routines: the form
    ''' title, a combo box, component controls, groups, check boxes, share texts and the close
    ''' button.
    ''' </summary>
    Public Sub ApplyFuehrungLaufzeitTexts1()
        With ApplicationHost.GetForms().FFuehrung_Laufzeit()
            .Text = StringTable2.GetString(643359987)
            .GetModeCombo().Text = StringTable2.GetString(643533288)
            .GetComponentsGroup().Text = StringTable2.GetString(643359958)
            .GetFanControl().Text = StringTable2.GetString(643532805)
            .GetPumpControl().Text = StringTable2.GetString(643536473)
            .GetInfraredHeatingControl().Text = StringTable2.GetString(643536454)
            .GetLightingControl().Text = StringTable2.GetString(643536890)
            .GetCompressor2Control().Text = StringTable2.GetString(643360712)
            .GetCompressor1Control().Text = StringTable2.GetString(643536698)
            .GetGroup3().Text = StringTable2.GetString(643360682)
            .GetGroup5().Text = StringTable2.GetString(643360645)
            .GetGroup4().Text = StringTable2.GetString(643532848)
            .GetOptionCheck().Text = StringTable2.GetString(643533247)
            .GetFanShareText().Text = StringTable2.GetString(643536564)
            .GetLightingShareText().Text = StringTable2.GetString(643360364)
            .GetGroup2().Text = StringTable2.GetString(643533090)
            .GetTariffCheck().Text = StringTable2.GetString(643536411)
            .GetSupplyBlock3Check().Text = StringTable2.GetString(643536607)
            .GetPhotovoltaicCheck().Text = StringTable2.GetString(643340656)
            .GetSupplyBlock1Check().Text = StringTable2.GetString(643536625)
            ' The close button reads the shared OK ID of the first routines, not the cancel ID
            ' that FZuschlag and FFR_Tarifzone use for cancel and close.
            .GetCloseButton().Text = StringTable2.GetString(643551643)
            ' This is the only caption in the module taken from StringTable.TextTable180 instead
            ' of StringTable2.GetString. Its argument matches the routine's number: 1 here and 2
            ' in ApplyFuehrungLaufzeitTexts2.
            .GetBivalentShareText().Text = StringTable.TextTable180(1)
        End With
    End Sub
    ''' <summary>
    ''' Second FFuehrung_Laufzeit routine, writing the same 22 targets in the same order, so it
    ''' fully replaces the first routine's captions.
    ''' </summary>
    Public Sub ApplyFuehrungLaufzeitTexts2()
        With ApplicationHost.GetForms().FFuehrung_Laufzeit()
            .Text = StringTable2.GetString(643340788)
            .GetModeCombo().Text = StringTable2.GetString(643340766)
            .GetComponentsGroup().Text = StringTable2.GetString(643340738)
            .GetFanControl().Text = StringTable2.GetString(643340484)
            .GetPumpControl().Text = StringTable2.GetString(643340453)
            .GetInfraredHeatingControl().Text = StringTable2.GetString(643340426)
            .GetLightingControl().Text = StringTable2.GetString(643341169)
            .GetCompressor2Control().Text = StringTable2.GetString(643341139)
            .GetCompressor1Control().Text = StringTable2.GetString(643341101)
            .GetGroup3().Text = StringTable2.GetString(643341075)
            .GetGroup5().Text = StringTable2.GetString(643341292)
            .GetGroup4().Text = StringTable2.GetString(643341269)
            .GetOptionCheck().Text = StringTable2.GetString(643341224)
            .GetFanShareText().Text = StringTable2.GetString(643340912)
            .GetLightingShareText().Text = StringTable2.GetString(643340894)
            .GetGroup2().Text = StringTable2.GetString(643340934)
            .GetTariffCheck().Text = StringTable2.GetString(643341671)
            .GetSupplyBlock3Check().Text = StringTable2.GetString(643341625)
            .GetPhotovoltaicCheck().Text = StringTable2.GetString(643341582)
            .GetSupplyBlock1Check().Text = StringTable2.GetString(643341702)
            ' Same ID as OkButton in ApplyZuschlagTexts2, matching the first routine's use of the
            ' OK ID for this close button.
            .GetCloseButton().Text = StringTable2.GetString(643474878)
            ' Index 2 of StringTable.TextTable180 pairs with this second routine, just as index 1
            ' pairs with the first.
            .GetBivalentShareText().Text = StringTable.TextTable180(2)
        End With
    End Sub

End Module
