' Sets the visible texts of five forms (form captions, labels, buttons, check boxes, link labels
' and group boxes) from StringTable2.chy, with each text picked by a fixed integer key.
' FLastgaenge has one set of texts. The other forms have lettered variants: A to E, or A to D for
' FMeineBHKWDetails. Every variant of a form writes the same set of controls, so calling one
' variant replaces all texts left by an earlier one. For a given letter, the button keys match
' across FLastgangDetails, FLastgangDetailsStrom and FMeineBHKWDetails, so applying one letter to
' all three keeps their button captions in step. The methods keep no state of their own: they read
' the string tables and write straight into the default form instances reached through My.Forms.
Partial Module FormTextLoader

    ''' <summary>
    ''' FLastgaenge has only this one set of texts. Its Label3 and Label4 keys reappear, swapped, as
    ''' Label2 and Label1 in ApplyLastgaengeStromTextsE. The Label4 key also feeds Label7 in
    ''' ApplyLastgangDetailsTextsE and HiddenInfoLabel in ApplyLastgangDetailsStromTextsE, so the
    ''' text behind one key shows up on all of these controls.
    ''' </summary>
    Public Sub ApplyLastgaengeTexts()
        ' My.Forms returns the form's default instance and creates it on first access, so these
        ' texts land on that instance even if it has not been shown yet; a separately created New
        ' instance of the form would not receive them. With evaluates the form reference once for
        ' all the assignments below.
        With My.Forms.FLastgaenge
            .Label1.Text = StringTable2.chy(643414266)
            .Label2.Text = StringTable2.chy(643414251)
            .Label3.Text = StringTable2.chy(643414731)
            .Label4.Text = StringTable2.chy(643423043)
            ' A bare .Text inside the With block sets the form's own title caption, not a
            ' control's text.
            .Text = StringTable2.chy(643414678)
        End With
    End Sub

    ''' <summary>
    ''' Variants A to E of FLastgaengeStrom each set the same three labels and the caption, so
    ''' whichever variant runs last decides every text. A control added to only one variant would
    ''' keep the previous variant's text after a switch.
    ''' </summary>
    Public Sub ApplyLastgaengeStromTextsA()
        With My.Forms.FLastgaengeStrom
            .Label1.Text = StringTable2.chy(643545499)
            .Label2.Text = StringTable2.chy(643545521)
            .Label3.Text = StringTable2.chy(643545147)
            .Text = StringTable2.chy(643545287)
        End With
    End Sub

    ''' <summary>
    ''' Same three labels and caption as variant A, each with its own key; none of these keys is
    ''' reused elsewhere in this module.
    ''' </summary>
    Public Sub ApplyLastgaengeStromTextsB()
        With My.Forms.FLastgaengeStrom
            .Label1.Text = StringTable2.chy(643401076)
            .Label2.Text = StringTable2.chy(643400332)
            .Label3.Text = StringTable2.chy(643415355)
            .Text = StringTable2.chy(643415529)
        End With
    End Sub

    ''' <summary>
    ''' The Label1 key here is also used by Label7 of ApplyLastgangDetailsTextsC and HiddenInfoLabel
    ''' of ApplyLastgangDetailsStromTextsC, so those three controls show one text.
    ''' </summary>
    Public Sub ApplyLastgaengeStromTextsC()
        With My.Forms.FLastgaengeStrom
            .Label1.Text = StringTable2.chy(643444489)
            .Label2.Text = StringTable2.chy(643401662)
            .Label3.Text = StringTable2.chy(643415483)
            .Text = StringTable2.chy(643415274)
        End With
    End Sub

    ''' <summary>
    ''' Same three labels and caption as variant A, each with its own key; none of these keys is
    ''' reused elsewhere in this module.
    ''' </summary>
    Public Sub ApplyLastgaengeStromTextsD()
        With My.Forms.FLastgaengeStrom
            .Label1.Text = StringTable2.chy(643414088)
            .Label2.Text = StringTable2.chy(643415865)
            .Label3.Text = StringTable2.chy(643415834)
            .Text = StringTable2.chy(643415979)
        End With
    End Sub

    Public Sub ApplyLastgaengeStromTextsE()
        With My.Forms.FLastgaengeStrom
            ' Label1 and Label2 take the keys that ApplyLastgaengeTexts uses for Label4 and
            ' Label3, so the two forms share those texts in this variant.
            .Label1.Text = StringTable2.chy(643423043)
            .Label2.Text = StringTable2.chy(643414731)
            .Label3.Text = StringTable2.chy(643415655)
            .Text = StringTable2.chy(643415728)
        End With
    End Sub

    ''' <summary>
    ''' Variants A to E of FLastgangDetails each write the same twelve controls plus the caption, in
    ''' the same order. A new control therefore has to be added to all five, or switching variants
    ''' leaves it with stale text. The assignments are independent, so their order inside the block
    ''' does not affect the result.
    ''' </summary>
    Public Sub ApplyLastgangDetailsTextsA()
        With My.Forms.FLastgangDetails
            .Label1.Text = StringTable2.chy(643531270)
            .Label2.Text = StringTable2.chy(643545738)
            .Label3.Text = StringTable2.chy(643546465)
            .Label6.Text = StringTable2.chy(643530933)
            ' For each letter, the Button1 and Button2 keys are reused by ActionButton and
            ' CloseButton of FLastgangDetailsStrom and by Button1 and Button2 of
            ' FMeineBHKWDetails. For example, letter A uses 643551643 and 643551626 in all three
            ' forms.
            .Button1.Text = StringTable2.chy(643551643)
            .Label7.Text = StringTable2.chy(643546439)
            ' The LinkLabel1 key is the same in variants A, B and C, so those three show one
            ' identical link text; D and E each use a key of their own.
            .LinkLabel1.Text = StringTable2.chy(643531807)
            .CheckBox2.Text = StringTable2.chy(643546420)
            .Button2.Text = StringTable2.chy(643551626)
            .Label8.Text = StringTable2.chy(643546603)
            .Label9.Text = StringTable2.chy(643546569)
            .Label10.Text = StringTable2.chy(643546544)
            .Text = StringTable2.chy(643546236)
        End With
    End Sub

    Public Sub ApplyLastgangDetailsTextsB()
        With My.Forms.FLastgangDetails
            ' This Label1 key is also used for Label3 in ApplyMeineBHKWDetailsTextsA and
            ' ApplyMeineBHKWDetailsTextsB.
            .Label1.Text = StringTable2.chy(643562181)
            .Label2.Text = StringTable2.chy(643412283)
            .Label3.Text = StringTable2.chy(643412240)
            .Label6.Text = StringTable2.chy(643412468)
            .Button1.Text = StringTable2.chy(643474878)
            .Label7.Text = StringTable2.chy(643412456)
            .LinkLabel1.Text = StringTable2.chy(643531807)
            .CheckBox2.Text = StringTable2.chy(643412437)
            .Button2.Text = StringTable2.chy(643474891)
            .Label8.Text = StringTable2.chy(643412377)
            .Label9.Text = StringTable2.chy(643412358)
            .Label10.Text = StringTable2.chy(643412078)
            .Text = StringTable2.chy(643412050)
        End With
    End Sub

    Public Sub ApplyLastgangDetailsTextsC()
        With My.Forms.FLastgangDetails
            .Label1.Text = StringTable2.chy(643412022)
            .Label2.Text = StringTable2.chy(643412000)
            .Label3.Text = StringTable2.chy(643412187)
            .Label6.Text = StringTable2.chy(643412138)
            .Button1.Text = StringTable2.chy(643425290)
            ' Label7 shares its key with Label1 of ApplyLastgaengeStromTextsC and HiddenInfoLabel
            ' of ApplyLastgangDetailsStromTextsC.
            .Label7.Text = StringTable2.chy(643444489)
            .LinkLabel1.Text = StringTable2.chy(643531807)
            .CheckBox2.Text = StringTable2.chy(643412120)
            .Button2.Text = StringTable2.chy(643421771)
            .Label8.Text = StringTable2.chy(643412759)
            .Label9.Text = StringTable2.chy(643412938)
            .Label10.Text = StringTable2.chy(643412869)
            .Text = StringTable2.chy(643412554)
        End With
    End Sub

    Public Sub ApplyLastgangDetailsTextsD()
        With My.Forms.FLastgangDetails
            .Label1.Text = StringTable2.chy(643412491)
            .Label2.Text = StringTable2.chy(643412725)
            .Label3.Text = StringTable2.chy(643412697)
            .Label6.Text = StringTable2.chy(643412661)
            .Button1.Text = StringTable2.chy(643425457)
            .Label7.Text = StringTable2.chy(643412644)
            ' From D on, LinkLabel1 no longer uses the key shared by variants A to C.
            .LinkLabel1.Text = StringTable2.chy(643402674)
            .CheckBox2.Text = StringTable2.chy(643412621)
            .Button2.Text = StringTable2.chy(643419047)
            .Label8.Text = StringTable2.chy(643413337)
            .Label9.Text = StringTable2.chy(643413310)
            .Label10.Text = StringTable2.chy(643413337)
            .Text = StringTable2.chy(643413269)
        End With
    End Sub

    Public Sub ApplyLastgangDetailsTextsE()
        With My.Forms.FLastgangDetails
            .Label1.Text = StringTable2.chy(643413481)
            .Label2.Text = StringTable2.chy(643413456)
            .Label3.Text = StringTable2.chy(643413391)
            .Label6.Text = StringTable2.chy(643413106)
            .Button1.Text = StringTable2.chy(643426086)
            ' Label7 here takes the key that ApplyLastgaengeTexts gives to Label4 and
            ' ApplyLastgaengeStromTextsE gives to Label1.
            .Label7.Text = StringTable2.chy(643423043)
            .LinkLabel1.Text = StringTable2.chy(643402969)
            .CheckBox2.Text = StringTable2.chy(643413088)
            .Button2.Text = StringTable2.chy(643419761)
            .Label8.Text = StringTable2.chy(643413193)
            .Label9.Text = StringTable2.chy(643413132)
            .Label10.Text = StringTable2.chy(643413875)
            .Text = StringTable2.chy(643413810)
        End With
    End Sub

    ''' <summary>
    ''' FLastgangDetailsStrom mirrors the key layout of FLastgangDetails. In variant A, each control
    ''' here uses the key of one counterpart in ApplyLastgangDetailsTextsA: HiddenInfoLabel matches
    ''' Label7, ActionButton matches Button1, NoteLabel matches Label1, ValueCaptionLabel matches
    ''' Label10, AmountLabel matches Label9, PeriodLabel matches Label8 and CloseButton matches
    ''' Button2. Only the caption key differs.
    ''' </summary>
    Public Sub ApplyLastgangDetailsStromTextsA()
        With My.Forms.FLastgangDetailsStrom
            .HiddenInfoLabel.Text = StringTable2.chy(643546439)
            .ActionButton.Text = StringTable2.chy(643551643)
            .NoteLabel.Text = StringTable2.chy(643531270)
            .ValueCaptionLabel.Text = StringTable2.chy(643546544)
            .AmountLabel.Text = StringTable2.chy(643546569)
            .PeriodLabel.Text = StringTable2.chy(643546603)
            .CloseButton.Text = StringTable2.chy(643551626)
            .Text = StringTable2.chy(643546116)
        End With
    End Sub

    ''' <summary>
    ''' In B, only ValueCaptionLabel, AmountLabel and the two buttons share keys with
    ''' ApplyLastgangDetailsTextsB. HiddenInfoLabel, NoteLabel, PeriodLabel and the caption use keys
    ''' of their own.
    ''' </summary>
    Public Sub ApplyLastgangDetailsStromTextsB()
        With My.Forms.FLastgangDetailsStrom
            .HiddenInfoLabel.Text = StringTable2.chy(643442688)
            .ActionButton.Text = StringTable2.chy(643474878)
            .NoteLabel.Text = StringTable2.chy(643414001)
            .ValueCaptionLabel.Text = StringTable2.chy(643412078)
            .AmountLabel.Text = StringTable2.chy(643412358)
            .PeriodLabel.Text = StringTable2.chy(643413986)
            .CloseButton.Text = StringTable2.chy(643474891)
            .Text = StringTable2.chy(643413953)
        End With
    End Sub

    ''' <summary>
    ''' Variant C matches ApplyLastgangDetailsTextsC control for control, as variant A does; only
    ''' the caption key is its own.
    ''' </summary>
    Public Sub ApplyLastgangDetailsStromTextsC()
        With My.Forms.FLastgangDetailsStrom
            .HiddenInfoLabel.Text = StringTable2.chy(643444489)
            .ActionButton.Text = StringTable2.chy(643425290)
            .NoteLabel.Text = StringTable2.chy(643412022)
            .ValueCaptionLabel.Text = StringTable2.chy(643412869)
            .AmountLabel.Text = StringTable2.chy(643412938)
            .PeriodLabel.Text = StringTable2.chy(643412759)
            .CloseButton.Text = StringTable2.chy(643421771)
            .Text = StringTable2.chy(643413927)
        End With
    End Sub

    ''' <summary>
    ''' HiddenInfoLabel, ActionButton, NoteLabel, CloseButton and PeriodLabel match
    ''' ApplyLastgangDetailsTextsD, with PeriodLabel taking that method's Label8 key.
    ''' ValueCaptionLabel and AmountLabel use their own keys.
    ''' </summary>
    Public Sub ApplyLastgangDetailsStromTextsD()
        With My.Forms.FLastgangDetailsStrom
            .HiddenInfoLabel.Text = StringTable2.chy(643412644)
            .ActionButton.Text = StringTable2.chy(643425457)
            .NoteLabel.Text = StringTable2.chy(643412491)
            .ValueCaptionLabel.Text = StringTable2.chy(643413592)
            .AmountLabel.Text = StringTable2.chy(643413569)
            .PeriodLabel.Text = StringTable2.chy(643413337)
            .CloseButton.Text = StringTable2.chy(643419047)
            .Text = StringTable2.chy(643413529)
        End With
    End Sub

    ''' <summary>
    ''' Variant E again matches ApplyLastgangDetailsTextsE control for control; only the caption key
    ''' differs.
    ''' </summary>
    Public Sub ApplyLastgangDetailsStromTextsE()
        With My.Forms.FLastgangDetailsStrom
            .HiddenInfoLabel.Text = StringTable2.chy(643423043)
            .ActionButton.Text = StringTable2.chy(643426086)
            .NoteLabel.Text = StringTable2.chy(643413481)
            .ValueCaptionLabel.Text = StringTable2.chy(643413875)
            .AmountLabel.Text = StringTable2.chy(643413132)
            .PeriodLabel.Text = StringTable2.chy(643413193)
            .CloseButton.Text = StringTable2.chy(643419761)
            .Text = StringTable2.chy(643413740)
        End With
    End Sub

    ''' <summary>
    ''' Variants A to D of FMeineBHKWDetails each write the same 45 properties in the same order, so
    ''' the last variant applied decides every text on the form. Any control added here must be
    ''' added to all four variants.
    ''' </summary>
    Public Sub ApplyMeineBHKWDetailsTextsA()
        With My.Forms.FMeineBHKWDetails
            .GroupBox1.Text = StringTable2.chy(643540450)
            .Label6.Text = StringTable2.chy(643562212)
            .Label7.Text = StringTable2.chy(643562197)
            .Label3.Text = StringTable2.chy(643562181)
            .Label4.Text = StringTable2.chy(643562169)
            .Label5.Text = StringTable2.chy(643562140)
            .Label1.Text = StringTable2.chy(643562112)
            .GroupBox2.Text = StringTable2.chy(643540186)
            .Label21.Text = StringTable2.chy(643540088)
            .Label20.Text = StringTable2.chy(643540061)
            .Label19.Text = StringTable2.chy(643540039)
            .CheckBox1.Text = StringTable2.chy(643413671)
            ' Label18 repeats Label21's key in every variant, so the two labels always show the
            ' same text.
            .Label18.Text = StringTable2.chy(643540088)
            .Label15.Text = StringTable2.chy(643540375)
            ' Label10, like Label7, uses one fixed key in all four variants, so its text stays the
            ' same whichever variant is applied.
            .Label10.Text = StringTable2.chy(643563066)
            .Label2.Text = StringTable2.chy(643540394)
            .Label8.Text = StringTable2.chy(643540424)
            ' Button2 and Button1 take the same per-letter button keys as the details forms, here
            ' the letter A pair.
            .Button2.Text = StringTable2.chy(643551626)
            .Button1.Text = StringTable2.chy(643551643)
            .GroupBox3.Text = StringTable2.chy(643540616)
            .GroupBox4.Text = StringTable2.chy(643540802)
            .CheckBox2.Text = StringTable2.chy(643540143)
            .Text = StringTable2.chy(643520968)
            .GroupBox5.Text = StringTable2.chy(643520784)
            .CheckBox3.Text = StringTable2.chy(643520868)
            .CheckBox7.Text = StringTable2.chy(643534760)
            .CheckBox4.Text = StringTable2.chy(643410291)
            ' Label24, Label25, Label23 and Label27 each join one entry of a StringTable.TextTable
            ' array with the fixed suffix key 643501707. The array index chooses the entry for the
            ' variant: index 1 here, index 2 in B and index 4 in D.
            .Label24.Text = StringTable.TextTable065(1) + StringTable2.chy(643501707)
            .Label25.Text = StringTable.TextTable075(1) + StringTable2.chy(643501707)
            .Label23.Text = StringTable.TextTable334(1) + StringTable2.chy(643501707)
            .Label27.Text = StringTable.TextTable070(1) + StringTable2.chy(643501707)
            .CheckBox5.Text = StringTable2.chy(643410232)
            .CheckBox6.Text = StringTable2.chy(643540772)
            ' Three parallel groups follow, each made of a heading label (31, 38, 45) and three
            ' labels. In every variant, 34, 41 and 48 share one key, 32, 39 and 46 share another,
            ' and 29, 36 and 43 share a third, so only the headings tell the groups apart.
            .Label31.Text = StringTable2.chy(643540548)
            .Label34.Text = StringTable2.chy(643540603)
            .Label32.Text = StringTable2.chy(643540882)
            .Label29.Text = StringTable2.chy(643410194)
            .Label38.Text = StringTable2.chy(643540579)
            .Label41.Text = StringTable2.chy(643540603)
            .Label39.Text = StringTable2.chy(643540882)
            .Label36.Text = StringTable2.chy(643410194)
            .Label45.Text = StringTable2.chy(643540905)
            .Label48.Text = StringTable2.chy(643540603)
            .Label46.Text = StringTable2.chy(643540882)
            .Label43.Text = StringTable2.chy(643410194)
        End With
    End Sub

    ''' <summary>
    ''' B reuses A's keys for Label3 and Label7. Here Label15 shares Label20's key, while A gives
    ''' them different keys.
    ''' </summary>
    Public Sub ApplyMeineBHKWDetailsTextsB()
        With My.Forms.FMeineBHKWDetails
            .GroupBox1.Text = StringTable2.chy(643410416)
            .Label6.Text = StringTable2.chy(643410402)
            .Label7.Text = StringTable2.chy(643562197)
            .Label3.Text = StringTable2.chy(643562181)
            .Label4.Text = StringTable2.chy(643410385)
            .Label5.Text = StringTable2.chy(643410360)
            .Label1.Text = StringTable2.chy(643410332)
            .GroupBox2.Text = StringTable2.chy(643410315)
            .Label21.Text = StringTable2.chy(643410014)
            .Label20.Text = StringTable2.chy(643409980)
            .Label19.Text = StringTable2.chy(643409955)
            .CheckBox1.Text = StringTable2.chy(643410156)
            .Label18.Text = StringTable2.chy(643410014)
            .Label15.Text = StringTable2.chy(643409980)
            .Label10.Text = StringTable2.chy(643563066)
            .Label2.Text = StringTable2.chy(643410100)
            .Label8.Text = StringTable2.chy(643410080)
            .Button2.Text = StringTable2.chy(643474891)
            .Button1.Text = StringTable2.chy(643474878)
            .GroupBox3.Text = StringTable2.chy(643410050)
            .GroupBox4.Text = StringTable2.chy(643410772)
            .CheckBox2.Text = StringTable2.chy(643410750)
            .Text = StringTable2.chy(643410910)
            .GroupBox5.Text = StringTable2.chy(643410891)
            .CheckBox3.Text = StringTable2.chy(643407631)
            .CheckBox7.Text = StringTable2.chy(643407796)
            .CheckBox4.Text = StringTable2.chy(643410860)
            ' Index 2 of each TextTable array is read in this variant, joined with the same suffix
            ' key as in every variant.
            .Label24.Text = StringTable.TextTable065(2) + StringTable2.chy(643501707)
            .Label25.Text = StringTable.TextTable075(2) + StringTable2.chy(643501707)
            .Label23.Text = StringTable.TextTable334(2) + StringTable2.chy(643501707)
            .Label27.Text = StringTable.TextTable070(2) + StringTable2.chy(643501707)
            .CheckBox5.Text = StringTable2.chy(643410536)
            .CheckBox6.Text = StringTable2.chy(643410498)
            .Label31.Text = StringTable2.chy(643410668)
            .Label34.Text = StringTable2.chy(643410640)
            .Label32.Text = StringTable2.chy(643410623)
            .Label29.Text = StringTable2.chy(643410602)
            .Label38.Text = StringTable2.chy(643410568)
            .Label41.Text = StringTable2.chy(643410640)
            .Label39.Text = StringTable2.chy(643410623)
            .Label36.Text = StringTable2.chy(643410602)
            .Label45.Text = StringTable2.chy(643411309)
            .Label48.Text = StringTable2.chy(643410640)
            .Label46.Text = StringTable2.chy(643410623)
            .Label43.Text = StringTable2.chy(643410602)
        End With
    End Sub

    ''' <summary>
    ''' Label6 and Label7 use the same keys as in A. As in B, Label15 takes Label20's key, so both
    ''' show one text.
    ''' </summary>
    Public Sub ApplyMeineBHKWDetailsTextsC()
        With My.Forms.FMeineBHKWDetails
            .GroupBox1.Text = StringTable2.chy(643411286)
            .Label6.Text = StringTable2.chy(643562212)
            .Label7.Text = StringTable2.chy(643562197)
            .Label3.Text = StringTable2.chy(643444307)
            .Label4.Text = StringTable2.chy(643411260)
            .Label5.Text = StringTable2.chy(643411238)
            .Label1.Text = StringTable2.chy(643411429)
            .GroupBox2.Text = StringTable2.chy(643411388)
            .Label21.Text = StringTable2.chy(643411041)
            .Label20.Text = StringTable2.chy(643410964)
            .Label19.Text = StringTable2.chy(643411153)
            .CheckBox1.Text = StringTable2.chy(643411802)
            .Label18.Text = StringTable2.chy(643411041)
            ' Label15 repeats Label20's key here, just as Label18 repeats Label21's.
            .Label15.Text = StringTable2.chy(643410964)
            .Label10.Text = StringTable2.chy(643563066)
            .Label2.Text = StringTable2.chy(643411921)
            .Label8.Text = StringTable2.chy(643411897)
            .Button2.Text = StringTable2.chy(643421771)
            .Button1.Text = StringTable2.chy(643425290)
            .GroupBox3.Text = StringTable2.chy(643411582)
            .GroupBox4.Text = StringTable2.chy(643411507)
            .CheckBox2.Text = StringTable2.chy(643411476)
            .Text = StringTable2.chy(643408197)
            .GroupBox5.Text = StringTable2.chy(643408162)
            .CheckBox3.Text = StringTable2.chy(643407579)
            .CheckBox7.Text = StringTable2.chy(643404104)
            .CheckBox4.Text = StringTable2.chy(643408369)
            .Label24.Text = StringTable.TextTable065(1) + StringTable2.chy(643501707)
            .Label25.Text = StringTable.TextTable075(1) + StringTable2.chy(643501707)
            .Label23.Text = StringTable.TextTable334(1) + StringTable2.chy(643501707)
            .Label27.Text = StringTable.TextTable070(1) + StringTable2.chy(643501707)
            .CheckBox5.Text = StringTable2.chy(643407996)
            .CheckBox6.Text = StringTable2.chy(643407953)
            .Label31.Text = StringTable2.chy(643408028)
            .Label34.Text = StringTable2.chy(643449131)
            .Label32.Text = StringTable2.chy(643408000)
            .Label29.Text = StringTable2.chy(643408755)
            .Label38.Text = StringTable2.chy(643408710)
            .Label41.Text = StringTable2.chy(643449131)
            .Label39.Text = StringTable2.chy(643408000)
            .Label36.Text = StringTable2.chy(643408755)
            .Label45.Text = StringTable2.chy(643408682)
            .Label48.Text = StringTable2.chy(643449131)
            .Label46.Text = StringTable2.chy(643408000)
            .Label43.Text = StringTable2.chy(643408755)
        End With
    End Sub

    ''' <summary>
    ''' Label7 and Label10 keep their fixed keys. Label15 and Label20 take different keys again, as
    ''' in A.
    ''' </summary>
    Public Sub ApplyMeineBHKWDetailsTextsD()
        With My.Forms.FMeineBHKWDetails
            .GroupBox1.Text = StringTable2.chy(643408655)
            .Label6.Text = StringTable2.chy(643408876)
            .Label7.Text = StringTable2.chy(643562197)
            .Label3.Text = StringTable2.chy(643417714)
            .Label4.Text = StringTable2.chy(643408863)
            .Label5.Text = StringTable2.chy(643408842)
            .Label1.Text = StringTable2.chy(643408814)
            .GroupBox2.Text = StringTable2.chy(643408789)
            .Label21.Text = StringTable2.chy(643408482)
            .Label20.Text = StringTable2.chy(643408437)
            .Label19.Text = StringTable2.chy(643408402)
            .CheckBox1.Text = StringTable2.chy(643408603)
            .Label18.Text = StringTable2.chy(643408482)
            .Label15.Text = StringTable2.chy(643408540)
            .Label10.Text = StringTable2.chy(643563066)
            .Label2.Text = StringTable2.chy(643409272)
            .Label8.Text = StringTable2.chy(643409249)
            .Button2.Text = StringTable2.chy(643419047)
            .Button1.Text = StringTable2.chy(643425457)
            .GroupBox3.Text = StringTable2.chy(643409207)
            .GroupBox4.Text = StringTable2.chy(643409154)
            .CheckBox2.Text = StringTable2.chy(643409379)
            .Text = StringTable2.chy(643408988)
            .GroupBox5.Text = StringTable2.chy(643408966)
            .CheckBox3.Text = StringTable2.chy(643403869)
            .CheckBox7.Text = StringTable2.chy(643408936)
            .CheckBox4.Text = StringTable2.chy(643409099)
            ' Index 4 of each TextTable array is read in this variant, joined with the same suffix
            ' key as the other variants.
            .Label24.Text = StringTable.TextTable065(4) + StringTable2.chy(643501707)
            .Label25.Text = StringTable.TextTable075(4) + StringTable2.chy(643501707)
            .Label23.Text = StringTable.TextTable334(4) + StringTable2.chy(643501707)
            .Label27.Text = StringTable.TextTable070(4) + StringTable2.chy(643501707)
            .CheckBox5.Text = StringTable2.chy(643409779)
            .CheckBox6.Text = StringTable2.chy(643409733)
            .Label31.Text = StringTable2.chy(643409911)
            .Label34.Text = StringTable2.chy(643409879)
            .Label32.Text = StringTable2.chy(643409853)
            .Label29.Text = StringTable2.chy(643409832)
            .Label38.Text = StringTable2.chy(643409800)
            .Label41.Text = StringTable2.chy(643409879)
            .Label39.Text = StringTable2.chy(643409853)
            .Label36.Text = StringTable2.chy(643409832)
            .Label45.Text = StringTable2.chy(643409513)
            .Label48.Text = StringTable2.chy(643409879)
            .Label46.Text = StringTable2.chy(643409853)
            .Label43.Text = StringTable2.chy(643409832)
        End With
    End Sub

End Module
