' Fills the visible text of several forms from a numeric string table: each routine takes one form
' from ApplicationHost.GetForms and sets the Text of its buttons, labels, group boxes, radio
' buttons and caption from StringTable2.GetString. The forms get several alternative routines that
' assign the same set of controls but use different ids, so the caller chooses one by which
' routine it calls, and the last routine called decides what the form shows. The routines keep no
' state, do not call each other and can run in any order, except that the update-notice routines
' read the main form's current caption. Some ids repeat across forms and routines, so those
' controls always get the same looked-up string.
Partial Module FormTextLoader

    ''' <summary>
    ''' Sets 28 control captions plus the window caption of OptionsDialog2 from one set of ids. The
    ''' With expression is evaluated once, so every assignment goes to the same form instance. If a
    ''' lookup or a getter throws part-way, the controls assigned before it keep their new text and
    ''' the rest keep their old text.
    ''' </summary>
    Public Sub SetMainFormTextsVariant1()
        With ApplicationHost.GetForms.OptionsDialog2
            ' Id 643425290 is used again for GetButton3 below, so the OK button and the third
            ' button always show the same string. It is also the OK button id in
            ' SetFeedInPriceTextsVariant3.
            .GetOkButton.Text = StringTable2.GetString(643425290)
            .GetDismissButton.Text = StringTable2.GetString(643421771)
            .GetLabel3.Text = StringTable2.GetString(643444307)
            .GetLabel4.Text = StringTable2.GetString(643370917)
            .GetLabel5.Text = StringTable2.GetString(643370900)
            .GetButton1.Text = StringTable2.GetString(643373636)
            .GetButton2.Text = StringTable2.GetString(643373609)
            .GetLabel15.Text = StringTable2.GetString(643370881)
            .GetGroupBox1.Text = StringTable2.GetString(643430265)
            .GetGroupBox2.Text = StringTable2.GetString(643367190)
            .GetLabel38.Text = StringTable2.GetString(643367421)
            .GetLabel10.Text = StringTable2.GetString(643367389)
            .GetCheckBox1.Text = StringTable2.GetString(643367361)
            .GetLabel11.Text = StringTable2.GetString(643405528)
            .GetLabel12.Text = StringTable2.GetString(643367010)
            .GetGroupBox3.Text = StringTable2.GetString(643366985)
            .GetLabel1.Text = StringTable2.GetString(643366956)
            .GetGroupBox4.Text = StringTable2.GetString(643366915)
            .GetLabel6.Text = StringTable2.GetString(643367126)
            .GetLabel13.Text = StringTable2.GetString(643367073)
            .GetLabel14.Text = StringTable2.GetString(643367798)
            .GetLabel16.Text = StringTable2.GetString(643367715)
            .GetLabel22.Text = StringTable2.GetString(643451731)
            .GetLabel20.Text = StringTable2.GetString(643367910)
            .GetLabel24.Text = StringTable2.GetString(643367865)
            .GetLabel25.Text = StringTable2.GetString(643367822)
            .GetGroupBox5.Text = StringTable2.GetString(643367515)
            .GetGroupBox6.Text = StringTable2.GetString(643367476)
            ' Repeats the OK button's id; keeping the two ids equal keeps the two buttons in step
            ' if one id is ever changed.
            .GetButton3.Text = StringTable2.GetString(643425290)
            ' The window caption is set last here. Because nothing reads it in between, the order
            ' does not matter, unlike the update-notice routines, which read the main form's
            ' caption.
            .Text = StringTable2.GetString(643367445)
        End With
    End Sub

    ''' <summary>
    ''' Assigns the same 29 targets on OptionsDialog2 as the routine above, but with a second set of
    ''' ids. Its OK, dismiss, Button1 and Button2 ids match the OK, cancel, apply and close ids of
    ''' SetFeedInPriceTextsVariant4, so those two dialogs show matching button text.
    ''' </summary>
    Public Sub SetMainFormTextsVariant2()
        With ApplicationHost.GetForms.OptionsDialog2
            ' As in each OptionsDialog2 routine, the OK button and GetButton3 use the same id,
            ' here 643425457.
            .GetOkButton.Text = StringTable2.GetString(643425457)
            .GetDismissButton.Text = StringTable2.GetString(643419047)
            .GetLabel3.Text = StringTable2.GetString(643417714)
            .GetLabel4.Text = StringTable2.GetString(643367662)
            ' Id 643517844 is also used for GetLabel5 in the third OptionsDialog2 routine, so that
            ' label reads the same under either routine.
            .GetLabel5.Text = StringTable2.GetString(643517844)
            .GetButton1.Text = StringTable2.GetString(643367641)
            .GetButton2.Text = StringTable2.GetString(643367596)
            .GetLabel15.Text = StringTable2.GetString(643367574)
            .GetGroupBox1.Text = StringTable2.GetString(643427020)
            .GetGroupBox2.Text = StringTable2.GetString(643368344)
            .GetLabel38.Text = StringTable2.GetString(643368322)
            .GetLabel10.Text = StringTable2.GetString(643368038)
            .GetCheckBox1.Text = StringTable2.GetString(643368012)
            .GetLabel11.Text = StringTable2.GetString(643402266)
            .GetLabel12.Text = StringTable2.GetString(643367978)
            .GetGroupBox3.Text = StringTable2.GetString(643367959)
            .GetLabel1.Text = StringTable2.GetString(643368179)
            .GetGroupBox4.Text = StringTable2.GetString(643368147)
            .GetLabel6.Text = StringTable2.GetString(643368121)
            .GetLabel13.Text = StringTable2.GetString(643368088)
            .GetLabel14.Text = StringTable2.GetString(643368067)
            .GetLabel16.Text = StringTable2.GetString(643368799)
            .GetLabel22.Text = StringTable2.GetString(643368762)
            .GetLabel20.Text = StringTable2.GetString(643368741)
            .GetLabel24.Text = StringTable2.GetString(643368721)
            .GetLabel25.Text = StringTable2.GetString(643368954)
            .GetGroupBox5.Text = StringTable2.GetString(643368921)
            .GetGroupBox6.Text = StringTable2.GetString(643368897)
            .GetButton3.Text = StringTable2.GetString(643425457)
            .Text = StringTable2.GetString(643368859)
        End With
    End Sub

    ''' <summary>
    ''' Third id set for OptionsDialog2, with the same 29 targets in the same order. Its four button
    ''' ids (643426086, 643419761, 643372054, 643372259) reappear in SetFeedInPriceTextsVariant5.
    ''' </summary>
    Public Sub SetMainFormTextsVariant3()
        With ApplicationHost.GetForms.OptionsDialog2
            .GetOkButton.Text = StringTable2.GetString(643426086)
            .GetDismissButton.Text = StringTable2.GetString(643419761)
            .GetLabel3.Text = StringTable2.GetString(643423150)
            .GetLabel4.Text = StringTable2.GetString(643368563)
            ' Same id as GetLabel5 in the second routine, so switching between these two routines
            ' leaves this label's text unchanged.
            .GetLabel5.Text = StringTable2.GetString(643517844)
            .GetButton1.Text = StringTable2.GetString(643372054)
            .GetButton2.Text = StringTable2.GetString(643372259)
            .GetLabel15.Text = StringTable2.GetString(643368544)
            .GetGroupBox1.Text = StringTable2.GetString(643424825)
            .GetGroupBox2.Text = StringTable2.GetString(643381547)
            .GetLabel38.Text = StringTable2.GetString(643381508)
            .GetLabel10.Text = StringTable2.GetString(643381733)
            .GetCheckBox1.Text = StringTable2.GetString(643381708)
            ' Id 643405528 is shared with GetLabel11 in the first routine. Only the second
            ' OptionsDialog2 routine gives this label a different id.
            .GetLabel11.Text = StringTable2.GetString(643405528)
            .GetLabel12.Text = StringTable2.GetString(643381369)
            .GetGroupBox3.Text = StringTable2.GetString(643381338)
            .GetLabel1.Text = StringTable2.GetString(643381305)
            .GetGroupBox4.Text = StringTable2.GetString(643381266)
            .GetLabel6.Text = StringTable2.GetString(643381479)
            .GetLabel13.Text = StringTable2.GetString(643381434)
            .GetLabel14.Text = StringTable2.GetString(643381404)
            .GetLabel16.Text = StringTable2.GetString(643382136)
            .GetLabel22.Text = StringTable2.GetString(643382105)
            .GetLabel20.Text = StringTable2.GetString(643382091)
            .GetLabel24.Text = StringTable2.GetString(643382071)
            .GetLabel25.Text = StringTable2.GetString(643382046)
            .GetGroupBox5.Text = StringTable2.GetString(643382245)
            .GetGroupBox6.Text = StringTable2.GetString(643382218)
            .GetButton3.Text = StringTable2.GetString(643426086)
            .Text = StringTable2.GetString(643382167)
        End With
    End Sub

    ''' <summary>
    ''' Sets 19 controls and the caption of OptionsForm through its get_ accessors. The caption is
    ''' assigned in the middle of the block rather than at the end, and because each assignment is
    ''' independent, moving it does not change the result. ConfirmButton uses 643551626, the same id
    ''' as the cancel button of SetFeedInPriceTextsVariant1 and the reset button of SetSynthTexts.
    ''' </summary>
    Public Sub SetOptionsFormTextsVariant1()
        With ApplicationHost.GetForms.OptionsForm
            .get_ConfirmButton.Text = StringTable2.GetString(643551626)
            .get_CloseButton.Text = StringTable2.GetString(643514605)
            .get_ItemGroup.Text = StringTable2.GetString(643514579)
            .get_ItemLabel.Text = StringTable2.GetString(643514553)
            .get_SecondGroup.Text = StringTable2.GetString(643548588)
            .get_SecondLabel.Text = StringTable2.GetString(643548552)
            .get_HeaderLabel.Text = StringTable2.GetString(643514534)
            .get_NoteLabel.Text = StringTable2.GetString(643515165)
            ' Id 643520669 is also used by GetCloseButton in SetSynthTexts.
            .get_ResetButton.Text = StringTable2.GetString(643520669)
            .get_ModeRadioA.Text = StringTable2.GetString(643515151)
            .get_ModeRadioB.Text = StringTable2.GetString(643515376)
            .get_OffsetLabel.Text = StringTable2.GetString(643515354)
            .get_ThirdGroup.Text = StringTable2.GetString(643546439)
            ' Id 643559718 for ThirdLabel is shared with the second OptionsForm routine, so that
            ' label does not change between those two routines.
            .get_ThirdLabel.Text = StringTable2.GetString(643559718)
            .get_FourthGroup.Text = StringTable2.GetString(643530833)
            ' TitleLabel uses 643515325, the same id as the TitleLabel in SetSynthTexts.
            .get_TitleLabel.Text = StringTable2.GetString(643515325)
            .Text = StringTable2.GetString(643514956)
            .get_FifthGroup.Text = StringTable2.GetString(643531190)
            ' ChoiceRadioB is assigned before ChoiceRadioA here and in every OptionsForm routine.
            ' Only the Text is set, so the order does not affect which radio button is checked.
            .get_ChoiceRadioB.Text = StringTable2.GetString(643515271)
            .get_ChoiceRadioA.Text = StringTable2.GetString(643515303)
        End With
    End Sub

    ''' <summary>
    ''' Second id set for OptionsForm, with the same 20 targets in the same order. ConfirmButton's
    ''' id 643474891 is also the cancel button id in SetFeedInPriceTextsVariant2.
    ''' </summary>
    Public Sub SetOptionsFormTextsVariant2()
        With ApplicationHost.GetForms.OptionsForm
            .get_ConfirmButton.Text = StringTable2.GetString(643474891)
            .get_CloseButton.Text = StringTable2.GetString(643381854)
            .get_ItemGroup.Text = StringTable2.GetString(643381822)
            .get_ItemLabel.Text = StringTable2.GetString(643381799)
            .get_SecondGroup.Text = StringTable2.GetString(643444158)
            .get_SecondLabel.Text = StringTable2.GetString(643442863)
            .get_HeaderLabel.Text = StringTable2.GetString(643381775)
            .get_NoteLabel.Text = StringTable2.GetString(643381906)
            .get_ResetButton.Text = StringTable2.GetString(643382655)
            .get_ModeRadioA.Text = StringTable2.GetString(643382624)
            .get_ModeRadioB.Text = StringTable2.GetString(643382596)
            .get_OffsetLabel.Text = StringTable2.GetString(643382574)
            .get_ThirdGroup.Text = StringTable2.GetString(643442688)
            ' Reuses the first routine's ThirdLabel id, the only control in this routine that
            ' keeps the first routine's string.
            .get_ThirdLabel.Text = StringTable2.GetString(643559718)
            .get_FourthGroup.Text = StringTable2.GetString(643382547)
            .get_TitleLabel.Text = StringTable2.GetString(643382530)
            .Text = StringTable2.GetString(643382765)
            .get_FifthGroup.Text = StringTable2.GetString(643382721)
            .get_ChoiceRadioB.Text = StringTable2.GetString(643382705)
            .get_ChoiceRadioA.Text = StringTable2.GetString(643382673)
        End With
    End Sub

    ''' <summary>
    ''' Third id set for OptionsForm. ConfirmButton takes 643421771, which SetMainFormTextsVariant1
    ''' gives to the dismiss button and SetFeedInPriceTextsVariant3 gives to the cancel button.
    ''' </summary>
    Public Sub SetOptionsFormTextsVariant3()
        With ApplicationHost.GetForms.OptionsForm
            .get_ConfirmButton.Text = StringTable2.GetString(643421771)
            .get_CloseButton.Text = StringTable2.GetString(643382398)
            .get_ItemGroup.Text = StringTable2.GetString(643382309)
            .get_ItemLabel.Text = StringTable2.GetString(643382290)
            .get_SecondGroup.Text = StringTable2.GetString(643450052)
            .get_SecondLabel.Text = StringTable2.GetString(643444639)
            .get_HeaderLabel.Text = StringTable2.GetString(643382522)
            .get_NoteLabel.Text = StringTable2.GetString(643383281)
            .get_ResetButton.Text = StringTable2.GetString(643391142)
            .get_ModeRadioA.Text = StringTable2.GetString(643383202)
            .get_ModeRadioB.Text = StringTable2.GetString(643382877)
            .get_OffsetLabel.Text = StringTable2.GetString(643382828)
            .get_ThirdGroup.Text = StringTable2.GetString(643444489)
            .get_ThirdLabel.Text = StringTable2.GetString(643397672)
            .get_FourthGroup.Text = StringTable2.GetString(643382985)
            .get_TitleLabel.Text = StringTable2.GetString(643382936)
            .Text = StringTable2.GetString(643382912)
            .get_FifthGroup.Text = StringTable2.GetString(643379485)
            .get_ChoiceRadioB.Text = StringTable2.GetString(643379698)
            .get_ChoiceRadioA.Text = StringTable2.GetString(643379617)
        End With
    End Sub

    ''' <summary>
    ''' Fourth id set for OptionsForm. ConfirmButton takes 643419047, which is also the dismiss id
    ''' of SetMainFormTextsVariant2 and the cancel id of SetFeedInPriceTextsVariant4.
    ''' </summary>
    Public Sub SetOptionsFormTextsVariant4()
        With ApplicationHost.GetForms.OptionsForm
            .get_ConfirmButton.Text = StringTable2.GetString(643419047)
            .get_CloseButton.Text = StringTable2.GetString(643379300)
            .get_ItemGroup.Text = StringTable2.GetString(643379258)
            .get_ItemLabel.Text = StringTable2.GetString(643379224)
            .get_SecondGroup.Text = StringTable2.GetString(643422690)
            .get_SecondLabel.Text = StringTable2.GetString(643379449)
            .get_HeaderLabel.Text = StringTable2.GetString(643379436)
            .get_NoteLabel.Text = StringTable2.GetString(643380049)
            .get_ResetButton.Text = StringTable2.GetString(643387490)
            .get_ModeRadioA.Text = StringTable2.GetString(643380021)
            .get_ModeRadioB.Text = StringTable2.GetString(643379991)
            .get_OffsetLabel.Text = StringTable2.GetString(643380213)
            .get_ThirdGroup.Text = StringTable2.GetString(643412644)
            .get_ThirdLabel.Text = StringTable2.GetString(643380182)
            .get_FourthGroup.Text = StringTable2.GetString(643380168)
            .get_TitleLabel.Text = StringTable2.GetString(643380151)
            .Text = StringTable2.GetString(643380139)
            .get_FifthGroup.Text = StringTable2.GetString(643379815)
            .get_ChoiceRadioB.Text = StringTable2.GetString(643379788)
            .get_ChoiceRadioA.Text = StringTable2.GetString(643379748)
        End With
    End Sub

    ''' <summary>
    ''' Fifth id set for OptionsForm. ConfirmButton takes 643419761, which is also the dismiss id of
    ''' SetMainFormTextsVariant3 and the cancel id of SetFeedInPriceTextsVariant5.
    ''' </summary>
    Public Sub SetOptionsFormTextsVariant5()
        With ApplicationHost.GetForms.OptionsForm
            .get_ConfirmButton.Text = StringTable2.GetString(643419761)
            .get_CloseButton.Text = StringTable2.GetString(643379722)
            .get_ItemGroup.Text = StringTable2.GetString(643379893)
            .get_ItemLabel.Text = StringTable2.GetString(643379868)
            .get_SecondGroup.Text = StringTable2.GetString(643423798)
            .get_SecondLabel.Text = StringTable2.GetString(643423169)
            .get_HeaderLabel.Text = StringTable2.GetString(643379846)
            .get_NoteLabel.Text = StringTable2.GetString(643380647)
            .get_ResetButton.Text = StringTable2.GetString(643388407)
            .get_ModeRadioA.Text = StringTable2.GetString(643380342)
            .get_ModeRadioB.Text = StringTable2.GetString(643380291)
            .get_OffsetLabel.Text = StringTable2.GetString(643380238)
            .get_ThirdGroup.Text = StringTable2.GetString(643423043)
            .get_ThirdLabel.Text = StringTable2.GetString(643398772)
            .get_FourthGroup.Text = StringTable2.GetString(643380431)
            .get_TitleLabel.Text = StringTable2.GetString(643380390)
            .Text = StringTable2.GetString(643380379)
            .get_FifthGroup.Text = StringTable2.GetString(643381046)
            .get_ChoiceRadioB.Text = StringTable2.GetString(643381001)
            .get_ChoiceRadioA.Text = StringTable2.GetString(643381192)
        End With
    End Sub

    ''' <summary>
    ''' Sets the texts of FUpdateHinweis. Both labels embed the main form's caption between table
    ''' strings, so Hauptform.Text must already hold its final text when this runs. A later change
    ''' to that caption is not reflected until a routine of this kind runs again.
    ''' </summary>
    Public Sub SetUpdateNoticeTextsVariant1()
        With ApplicationHost.GetForms.FUpdateHinweis
            ' Builds Label1 from five parts: string, main caption, string, main caption, string.
            ' For example, if the three strings were "A", "B" and "C" and the caption were "X",
            ' the label would read "AXBXC". Nothing is inserted between the parts, so any spacing
            ' must come from the table strings.
            .Label1.Text = StringTable2.GetString(643381145) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643380921) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643377512)
            ' Label2 puts the main caption once between two table strings, using the same plain
            ' concatenation.
            .Label2.Text = StringTable2.GetString(643377540) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643377395)
            .Button1.Text = StringTable2.GetString(643515761)
            ' The window caption id 643515716 is shared with the second update-notice routine.
            .Text = StringTable2.GetString(643515716)
        End With
    End Sub

    ''' <summary>
    ''' Has the same structure as the first update-notice routine, with different ids for both
    ''' labels and the button but the same window caption id.
    ''' </summary>
    Public Sub SetUpdateNoticeTextsVariant2()
        With ApplicationHost.GetForms.FUpdateHinweis
            .Label1.Text = StringTable2.GetString(643377316) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643378125) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643378083)
            .Label2.Text = StringTable2.GetString(643377876) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643378533)
            .Button1.Text = StringTable2.GetString(643378475)
            ' Same caption id as the first routine, so switching between these two routines keeps
            ' the window title.
            .Text = StringTable2.GetString(643515716)
        End With
    End Sub

    ''' <summary>
    ''' Has the same concatenation pattern with a third id set, this time including its own caption
    ''' id.
    ''' </summary>
    Public Sub SetUpdateNoticeTextsVariant3()
        With ApplicationHost.GetForms.FUpdateHinweis
            .Label1.Text = StringTable2.GetString(643378459) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643378358) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643379021)
            .Label2.Text = StringTable2.GetString(643378749) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643375472)
            .Button1.Text = StringTable2.GetString(643375597)
            .Text = StringTable2.GetString(643375536)
        End With
    End Sub

    ''' <summary>
    ''' Unlike the other update-notice routines, it sets both labels from single table strings and
    ''' never reads Hauptform, so it does not depend on the main form's caption being set first.
    ''' </summary>
    Public Sub SetUpdateNoticeTextsVariant4()
        With ApplicationHost.GetForms.FUpdateHinweis
            .Label1.Text = StringTable2.GetString(643375517)
            .Label2.Text = StringTable2.GetString(643376037)
            .Button1.Text = StringTable2.GetString(643375836)
            .Text = StringTable2.GetString(643375806)
        End With
    End Sub

    ''' <summary>
    ''' Uses the concatenation pattern again, so the main form's caption must be ready. The labels
    ''' embed Hauptform.Text three times in total.
    ''' </summary>
    Public Sub SetUpdateNoticeTextsVariant5()
        With ApplicationHost.GetForms.FUpdateHinweis
            .Label1.Text = StringTable2.GetString(643375787) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643376220) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643376381)
            .Label2.Text = StringTable2.GetString(643377116) & ApplicationHost.GetForms.Hauptform.Text & StringTable2.GetString(643376665)
            .Button1.Text = StringTable2.GetString(643376804)
            ' The caption id 643438247 is not used by any other routine here.
            .Text = StringTable2.GetString(643438247)
        End With
    End Sub

    ''' <summary>
    ''' Sets three radio buttons, two labels, the group box, the button and the caption of
    ''' FWaermeEinheit.
    ''' </summary>
    Public Sub SetHeatUnitTextsVariant1()
        With ApplicationHost.GetForms.FWaermeEinheit
            ' RadioButton1 uses id 643535875 in all five heat-unit routines, so its text never
            ' depends on which routine ran.
            .RadioButton1.Text = StringTable2.GetString(643535875)
            .RadioButton2.Text = StringTable2.GetString(643515882)
            .RadioButton3.Text = StringTable2.GetString(643515864)
            .Label3.Text = StringTable2.GetString(643515850)
            .Label4.Text = StringTable2.GetString(643515438)
            .GroupBox1.Text = StringTable2.GetString(643525190)
            .Button1.Text = StringTable2.GetString(643516286)
            .Text = StringTable2.GetString(643516236)
        End With
    End Sub

    ''' <summary>
    ''' RadioButton1 and RadioButton2 keep the first routine's ids. RadioButton3 and the rest get
    ''' new ones.
    ''' </summary>
    Public Sub SetHeatUnitTextsVariant2()
        With ApplicationHost.GetForms.FWaermeEinheit
            .RadioButton1.Text = StringTable2.GetString(643535875)
            .RadioButton2.Text = StringTable2.GetString(643515882)
            .RadioButton3.Text = StringTable2.GetString(643357049)
            .Label3.Text = StringTable2.GetString(643357034)
            .Label4.Text = StringTable2.GetString(643357146)
            .GroupBox1.Text = StringTable2.GetString(643356737)
            .Button1.Text = StringTable2.GetString(643356713)
            .Text = StringTable2.GetString(643356689)
        End With
    End Sub

    ''' <summary>
    ''' RadioButton2 uses 643356895 here and in the fifth routine, instead of the 643515882 used in
    ''' the first, second and fourth.
    ''' </summary>
    Public Sub SetHeatUnitTextsVariant3()
        With ApplicationHost.GetForms.FWaermeEinheit
            .RadioButton1.Text = StringTable2.GetString(643535875)
            .RadioButton2.Text = StringTable2.GetString(643356895)
            .RadioButton3.Text = StringTable2.GetString(643356882)
            .Label3.Text = StringTable2.GetString(643356853)
            .Label4.Text = StringTable2.GetString(643357294)
            .GroupBox1.Text = StringTable2.GetString(643454705)
            .Button1.Text = StringTable2.GetString(643358018)
            .Text = StringTable2.GetString(643357957)
        End With
    End Sub

    ''' <summary>
    ''' The three radio buttons use exactly the first routine's ids, so only the labels, group box,
    ''' button and caption differ from it.
    ''' </summary>
    Public Sub SetHeatUnitTextsVariant4()
        With ApplicationHost.GetForms.FWaermeEinheit
            .RadioButton1.Text = StringTable2.GetString(643535875)
            .RadioButton2.Text = StringTable2.GetString(643515882)
            .RadioButton3.Text = StringTable2.GetString(643515864)
            .Label3.Text = StringTable2.GetString(643358094)
            .Label4.Text = StringTable2.GetString(643357912)
            .GroupBox1.Text = StringTable2.GetString(643461367)
            .Button1.Text = StringTable2.GetString(643358507)
            .Text = StringTable2.GetString(643358474)
        End With
    End Sub

    ''' <summary>
    ''' Shares RadioButton1 and RadioButton2 ids with the third routine. Every other control gets an
    ''' id of its own.
    ''' </summary>
    Public Sub SetHeatUnitTextsVariant5()
        With ApplicationHost.GetForms.FWaermeEinheit
            .RadioButton1.Text = StringTable2.GetString(643535875)
            .RadioButton2.Text = StringTable2.GetString(643356895)
            .RadioButton3.Text = StringTable2.GetString(643358677)
            .Label3.Text = StringTable2.GetString(643358660)
            .Label4.Text = StringTable2.GetString(643358403)
            .GroupBox1.Text = StringTable2.GetString(643439474)
            .Button1.Text = StringTable2.GetString(643355052)
            .Text = StringTable2.GetString(643354747)
        End With
    End Sub

    ''' <summary>
    ''' Sets four buttons, three labels and the caption of FWaermeeinspeisungPreis.
    ''' </summary>
    Public Sub SetFeedInPriceTextsVariant1()
        With ApplicationHost.GetForms.FWaermeeinspeisungPreis
            .OKButton.Text = StringTable2.GetString(643551643)
            ' The cancel button uses 643551626, the same id as OptionsForm's ConfirmButton in the
            ' first OptionsForm routine and GetResetButton in SetSynthTexts.
            .CancelButton.Text = StringTable2.GetString(643551626)
            .ApplyButton.Text = StringTable2.GetString(643547157)
            .CloseButton.Text = StringTable2.GetString(643547391)
            .HeaderLabel.Text = StringTable2.GetString(643354642)
            .InputLabel.Text = StringTable2.GetString(643550357)
            .TrackLabel.Text = StringTable2.GetString(643516001)
            .Text = StringTable2.GetString(643515948)
        End With
    End Sub

    ''' <summary>
    ''' Second id set. The cancel id 643474891 matches OptionsForm's ConfirmButton in its second
    ''' routine.
    ''' </summary>
    Public Sub SetFeedInPriceTextsVariant2()
        With ApplicationHost.GetForms.FWaermeeinspeisungPreis
            .OKButton.Text = StringTable2.GetString(643474878)
            .CancelButton.Text = StringTable2.GetString(643474891)
            .ApplyButton.Text = StringTable2.GetString(643393276)
            .CloseButton.Text = StringTable2.GetString(643355494)
            .HeaderLabel.Text = StringTable2.GetString(643355474)
            .InputLabel.Text = StringTable2.GetString(643355567)
            .TrackLabel.Text = StringTable2.GetString(643355544)
            .Text = StringTable2.GetString(643355520)
        End With
    End Sub

    ''' <summary>
    ''' The four button ids are the OK, dismiss, Button1 and Button2 ids of
    ''' SetMainFormTextsVariant1, so these buttons match that dialog.
    ''' </summary>
    Public Sub SetFeedInPriceTextsVariant3()
        With ApplicationHost.GetForms.FWaermeeinspeisungPreis
            .OKButton.Text = StringTable2.GetString(643425290)
            .CancelButton.Text = StringTable2.GetString(643421771)
            .ApplyButton.Text = StringTable2.GetString(643373636)
            .CloseButton.Text = StringTable2.GetString(643373609)
            .HeaderLabel.Text = StringTable2.GetString(643355234)
            .InputLabel.Text = StringTable2.GetString(643447757)
            .TrackLabel.Text = StringTable2.GetString(643355987)
            .Text = StringTable2.GetString(643355966)
        End With
    End Sub

    ''' <summary>
    ''' The four button ids are the same as in SetMainFormTextsVariant2 (OK, dismiss, Button1,
    ''' Button2).
    ''' </summary>
    Public Sub SetFeedInPriceTextsVariant4()
        With ApplicationHost.GetForms.FWaermeeinspeisungPreis
            .OKButton.Text = StringTable2.GetString(643425457)
            .CancelButton.Text = StringTable2.GetString(643419047)
            .ApplyButton.Text = StringTable2.GetString(643367641)
            .CloseButton.Text = StringTable2.GetString(643367596)
            .HeaderLabel.Text = StringTable2.GetString(643355923)
            .InputLabel.Text = StringTable2.GetString(643445126)
            .TrackLabel.Text = StringTable2.GetString(643355741)
            .Text = StringTable2.GetString(643355719)
        End With
    End Sub

    ''' <summary>
    ''' The four button ids are the same as in SetMainFormTextsVariant3, and the cancel id also
    ''' matches ConfirmButton in the fifth OptionsForm routine.
    ''' </summary>
    Public Sub SetFeedInPriceTextsVariant5()
        With ApplicationHost.GetForms.FWaermeeinspeisungPreis
            .OKButton.Text = StringTable2.GetString(643426086)
            .CancelButton.Text = StringTable2.GetString(643419761)
            .ApplyButton.Text = StringTable2.GetString(643372054)
            .CloseButton.Text = StringTable2.GetString(643372259)
            .HeaderLabel.Text = StringTable2.GetString(643355672)
            .InputLabel.Text = StringTable2.GetString(643446450)
            .TrackLabel.Text = StringTable2.GetString(643356461)
            .Text = StringTable2.GetString(643356428)
        End With
    End Sub

    ''' <summary>
    ''' Sets 33 controls and the caption of FWaermeSynth, and is the only routine for this form.
    ''' Some controls are reached through Get-prefixed accessors and others through direct members,
    ''' and both kinds are assigned the same way within one With block.
    ''' </summary>
    Public Sub SetSynthTexts()
        With ApplicationHost.GetForms.FWaermeSynth
            .GetMainGroup.Text = StringTable2.GetString(643529093)
            ' GetCloseButton uses 643520669, the id of ResetButton in the first OptionsForm
            ' routine.
            .GetCloseButton.Text = StringTable2.GetString(643520669)
            .GetFallbackRadio.Text = StringTable2.GetString(643528777)
            .GetRangeLabel.Text = StringTable2.GetString(643530933)
            ' MasterLabel, NewEntryLabel, HintLabel and several later controls are direct members
            ' rather than Get accessors. A maintainer renaming controls must match each form of
            ' access.
            .MasterLabel.Text = StringTable2.GetString(643530919)
            .NewEntryLabel.Text = StringTable2.GetString(643530901)
            .GetOptionRadio.Text = StringTable2.GetString(643528755)
            .HintLabel.Text = StringTable2.GetString(643356664)
            .GetHeaderLabel.Text = StringTable2.GetString(643548552)
            .GetPresetLabel.Text = StringTable2.GetString(643356650)
            ' GetOptionsGroup2 and GetStatusGroup both use 643548588, and GetUnitLabel2 and
            ' GetDurationLabel both use 643548573. Each pair always shows the same text, matching
            ' SecondGroup in the first OptionsForm routine.
            .GetOptionsGroup2.Text = StringTable2.GetString(643548588)
            .GetUnitLabel2.Text = StringTable2.GetString(643548573)
            .GetSettingsGroup.Text = StringTable2.GetString(643528953)
            .GetModeLabel.Text = StringTable2.GetString(643528939)
            .GetValueLabel.Text = StringTable2.GetString(643547015)
            .GetApplyButton.Text = StringTable2.GetString(643356170)
            .GetResetButton.Text = StringTable2.GetString(643551626)
            .GetAdvancedGroup.Text = StringTable2.GetString(643528908)
            .GetFlowLabel.Text = StringTable2.GetString(643530817)
            .CostRadio.Text = StringTable2.GetString(643528872)
            .GetColdRadio.Text = StringTable2.GetString(643528855)
            .GetStatusGroup.Text = StringTable2.GetString(643548588)
            .GetDurationLabel.Text = StringTable2.GetString(643548573)
            .GetNoteLabel2.Text = StringTable2.GetString(643546740)
            .GetStatusTwoLabel.Text = StringTable2.GetString(643544824)
            ' GetOutputGroup and OutputGroup are two different members with different ids, so both
            ' assignments are kept.
            .GetOutputGroup.Text = StringTable2.GetString(643529596)
            .GetAutoRadio.Text = StringTable2.GetString(643531168)
            .ManualRadio.Text = StringTable2.GetString(643530879)
            .ResultGroup.Text = StringTable2.GetString(643529552)
            .TitleLabel.Text = StringTable2.GetString(643515325)
            .DecimalsLabel.Text = StringTable2.GetString(643531270)
            .Text = StringTable2.GetString(643529824)
            .ChartGroup.Text = StringTable2.GetString(643529337)
            ' The group is assigned after the form's caption. Order is irrelevant because each
            ' assignment touches a separate control.
            .OutputGroup.Text = StringTable2.GetString(643356397)
        End With
    End Sub

End Module
