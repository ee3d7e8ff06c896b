' Sets the visible captions of several forms. Each routine takes one form from
' ApplicationHost.GetForms() inside a With block and assigns fixed numeric keys from
' StringTable2.GetString to that form's labels, buttons, menu items, group boxes and window title.
' Two price-list captions are the exception and read from StringTable.TextTable378 and
' TextTable379. The forms come in parallel families named Primary through Quinary, and the
' routines in a family assign the same controls in the same order; only the keys differ.
' FProjektdaten and OptionsDialog2 have only Primary and Secondary routines. The routines share no
' state and can run in any order, but a control keeps the text from the last routine that set it.
Partial Module FormTextLoader
    ''' <summary>
    ''' Fills the twenty-one captions of FProjektdaten, including its title. The With block
    ''' evaluates GetForms().FProjektdaten once, so every assignment below goes to that same form
    ''' instance.
    ''' </summary>
    Public Sub SetProjektdatenCaptionsPrimary()
        With ApplicationHost.GetForms().FProjektdaten
            .ようこそToolStripMenuItem.Text = StringTable2.GetString(643398602)
            .PDFControlerToolStripMenuItem.Text = StringTable2.GetString(643398544)
            .GetLabel3().Text = StringTable2.GetString(643398268)
            .GetLabel4().Text = StringTable2.GetString(643398244)
            .GetLabel5().Text = StringTable2.GetString(643398217)
            .GetLabel6().Text = StringTable2.GetString(643398211)
            .GetLabel7().Text = StringTable2.GetString(643398195)
            .GetButton2().Text = StringTable2.GetString(643398172)
            .GetGroupBox1().Text = StringTable2.GetString(643398154)
            ' Label9 reads the same entry as Label4 here. In the secondary routine they read
            ' different entries, so the two labels match only in this variant.
            .GetLabel9().Text = StringTable2.GetString(643398244)
            .GetLabel10().Text = StringTable2.GetString(643398393)
            ' The Close menu item shares Label5's entry. The secondary routine keeps this pairing
            ' with 643398772, so editing that entry renames both controls together.
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643398217)
            .AuswertungToolStripMenuItem.Text = StringTable2.GetString(643459952)
            .GetGroupBox3().Text = StringTable2.GetString(643398371)
            .GetGroupBox4().Text = StringTable2.GetString(643398348)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643398311)
            .GetCheckBox3().Text = StringTable2.GetString(643398273)
            .GetCheckBox2().Text = StringTable2.GetString(643399019)
            .GetCheckBox1().Text = StringTable2.GetString(643398981)
            .GetButton1().Text = StringTable2.GetString(643535875)
            ' Label12 reuses GroupBox1's entry, and the secondary routine pairs them the same way
            ' with 643398733.
            .GetLabel12().Text = StringTable2.GetString(643398154)
            .Text = StringTable2.GetString(643398959)
        End With
    End Sub
    ''' <summary>
    ''' Sets the same controls as the primary routine, in the same order. A control added to only
    ''' one of the two routines keeps the caption from whichever routine ran last when the user
    ''' switches variants.
    ''' </summary>
    Public Sub SetProjektdatenCaptionsSecondary()
        With ApplicationHost.GetForms().FProjektdaten
            .ようこそToolStripMenuItem.Text = StringTable2.GetString(643398931)
            .PDFControlerToolStripMenuItem.Text = StringTable2.GetString(643399143)
            .GetLabel3().Text = StringTable2.GetString(643399100)
            .GetLabel4().Text = StringTable2.GetString(643399057)
            .GetLabel5().Text = StringTable2.GetString(643398772)
            .GetLabel6().Text = StringTable2.GetString(643522213)
            .GetLabel7().Text = StringTable2.GetString(643397660)
            .GetButton2().Text = StringTable2.GetString(643398760)
            .GetGroupBox1().Text = StringTable2.GetString(643398733)
            .GetLabel9().Text = StringTable2.GetString(643398722)
            ' Label10 shares Label3's entry (643399100) in this variant only. In the primary
            ' routine the two read 643398393 and 643398268.
            .GetLabel10().Text = StringTable2.GetString(643399100)
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643398772)
            .AuswertungToolStripMenuItem.Text = StringTable2.GetString(643518813)
            .GetGroupBox3().Text = StringTable2.GetString(643385059)
            .GetGroupBox4().Text = StringTable2.GetString(643398907)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643398846)
            .GetCheckBox3().Text = StringTable2.GetString(643398814)
            .GetCheckBox2().Text = StringTable2.GetString(643399503)
            .GetCheckBox1().Text = StringTable2.GetString(643399465)
            .GetButton1().Text = StringTable2.GetString(643535875)
            .GetLabel12().Text = StringTable2.GetString(643398733)
            .Text = StringTable2.GetString(643399435)
        End With
    End Sub
    ''' <summary>
    ''' Sets three labels, the DatumTB caption and the title of FProjektDatenklein. The four
    ''' routines that follow assign exactly the same five properties.
    ''' </summary>
    Public Sub SetProjektdatenSmallCaptionsPrimary()
        'Projektdaten Datenklein
        With ApplicationHost.GetForms().FProjektDatenklein
            .GetLabel1().Text = StringTable2.GetString(643518575)
            .GetLabel2().Text = StringTable2.GetString(643518552)
            .GetLabel3().Text = StringTable2.GetString(643518538)
            ' DatumTB reads the same entry that FProxy's DatumTB reads in the matching variant, in
            ' all five variants: 643551643, 643474878, 643425290, 643425457 and 643426086. Editing
            ' one of those entries changes both forms.
            .DatumTB.Text = StringTable2.GetString(643551643)
            .Text = StringTable2.GetString(643518600)
        End With
    End Sub
    ''' <summary>
    ''' Same five assignments as the primary routine, drawn from the second set of keys.
    ''' </summary>
    Public Sub SetProjektdatenSmallCaptionsSecondary()
        'Projektdaten Datenklein
        With ApplicationHost.GetForms().FProjektDatenklein
            .GetLabel1().Text = StringTable2.GetString(643399664)
            .GetLabel2().Text = StringTable2.GetString(643399644)
            .GetLabel3().Text = StringTable2.GetString(643399620)
            .DatumTB.Text = StringTable2.GetString(643474878)
            .Text = StringTable2.GetString(643399224)

        End With
    End Sub
    ''' <summary>
    ''' Third variant of the same five assignments.
    ''' </summary>
    Public Sub SetProjektdatenSmallCaptionsTertiary()
        'Projektdaten Datenklein
        With ApplicationHost.GetForms().FProjektDatenklein
            .GetLabel1().Text = StringTable2.GetString(643399210)
            .GetLabel2().Text = StringTable2.GetString(643399184)
            .GetLabel3().Text = StringTable2.GetString(643399412)
            .DatumTB.Text = StringTable2.GetString(643425290)
            .Text = StringTable2.GetString(643456464)
        End With
    End Sub
    ''' <summary>
    ''' Fourth variant. Its DatumTB key, 643425457, is the one FProxy uses in its fourth variant,
    ''' but FStrompreisNeu's fourth variant uses a different key for its date label.
    ''' </summary>
    Public Sub SetProjektdatenSmallCaptionsQuaternary()
        'Projektdaten Datenklein
        With ApplicationHost.GetForms().FProjektDatenklein
            .GetLabel1().Text = StringTable2.GetString(643396086)
            .GetLabel2().Text = StringTable2.GetString(643396061)
            .GetLabel3().Text = StringTable2.GetString(643396032)
            .DatumTB.Text = StringTable2.GetString(643425457)
            .Text = StringTable2.GetString(643463763)
        End With
    End Sub
    ''' <summary>
    ''' Fifth variant of the same five assignments.
    ''' </summary>
    Public Sub SetProjektdatenSmallCaptionsQuinary()
        'Projektdaten Datenklein
        With ApplicationHost.GetForms().FProjektDatenklein
            .GetLabel1().Text = StringTable2.GetString(643395627)
            .GetLabel2().Text = StringTable2.GetString(643395601)
            .GetLabel3().Text = StringTable2.GetString(643395818)
            .DatumTB.Text = StringTable2.GetString(643426086)
            .Text = StringTable2.GetString(643457287)
        End With
    End Sub
    ''' <summary>
    ''' Sets FProxy's menu items, DatumTB, ToolStripTextBox1 and window title. All five FProxy
    ''' routines assign these same fourteen properties.
    ''' </summary>
    Public Sub SetProxyCaptionsPrimary()
        With ApplicationHost.GetForms().FProxy
            .WeiterToolStripMenuItem.Text = StringTable2.GetString(643519855)
            ' Beenden reads 643519831 in the primary through quaternary routines; only the quinary
            ' routine gives it a separate entry.
            .BeendenToolStripMenuItem.Text = StringTable2.GetString(643519831)
            ' Schließen reads 643519819 here and in the secondary routine. The later variants use
            ' their own entries.
            .SchließenToolStripMenuItem.Text = StringTable2.GetString(643519819)
            .ÖffnenToolStripMenuItem.Text = StringTable2.GetString(643519807)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643519791)
            ' Both Aktualisieren items read the same key in every FProxy routine, so they always
            ' show identical text.
            .AktualisierenToolStripMenuItem.Text = StringTable2.GetString(643519748)
            .AktualisierenToolStripMenuItem1.Text = StringTable2.GetString(643519748)
            .FileToolStripMenuItem.Text = StringTable2.GetString(643519991)
            .ToolStripMenuItem1.Text = StringTable2.GetString(643396599)
            .DatumTB.Text = StringTable2.GetString(643551643)
            ' ToolStripTextBox1 reads the same entry as FStrompreisNeu's YearLabel in four of the
            ' five variants. The quaternary routines differ: 643419047 here and 643371062 there.
            .ToolStripTextBox1.Text = StringTable2.GetString(643551626)
            .RückgängigToolStripMenuItem.Text = StringTable2.GetString(643519497)
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643396142)
            .Text = StringTable2.GetString(643520323)
        End With
    End Sub
    ''' <summary>
    ''' Shares the Beenden, Schließen and both Aktualisieren keys with the primary routine; every
    ''' other caption here has its own entry.
    ''' </summary>
    Public Sub SetProxyCaptionsSecondary()
        With ApplicationHost.GetForms().FProxy
            .WeiterToolStripMenuItem.Text = StringTable2.GetString(643396232)
            .BeendenToolStripMenuItem.Text = StringTable2.GetString(643519831)
            .SchließenToolStripMenuItem.Text = StringTable2.GetString(643519819)
            .ÖffnenToolStripMenuItem.Text = StringTable2.GetString(643396982)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643396966)
            .AktualisierenToolStripMenuItem.Text = StringTable2.GetString(643519748)
            .AktualisierenToolStripMenuItem1.Text = StringTable2.GetString(643519748)
            .FileToolStripMenuItem.Text = StringTable2.GetString(643396935)
            .ToolStripMenuItem1.Text = StringTable2.GetString(643396912)
            .DatumTB.Text = StringTable2.GetString(643474878)
            .ToolStripTextBox1.Text = StringTable2.GetString(643474891)
            .RückgängigToolStripMenuItem.Text = StringTable2.GetString(643397006)
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643396730)
            .Text = StringTable2.GetString(643455301)
        End With
    End Sub
    ''' <summary>
    ''' Third variant. Only Beenden still uses the key shared with the first two routines.
    ''' </summary>
    Public Sub SetProxyCaptionsTertiary()
        With ApplicationHost.GetForms().FProxy
            .WeiterToolStripMenuItem.Text = StringTable2.GetString(643396852)
            .BeendenToolStripMenuItem.Text = StringTable2.GetString(643519831)
            .SchließenToolStripMenuItem.Text = StringTable2.GetString(643396830)
            .ÖffnenToolStripMenuItem.Text = StringTable2.GetString(643396797)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643396782)
            .AktualisierenToolStripMenuItem.Text = StringTable2.GetString(643397483)
            .AktualisierenToolStripMenuItem1.Text = StringTable2.GetString(643397483)
            .FileToolStripMenuItem.Text = StringTable2.GetString(643397463)
            .ToolStripMenuItem1.Text = StringTable2.GetString(643397388)
            .DatumTB.Text = StringTable2.GetString(643425290)
            .ToolStripTextBox1.Text = StringTable2.GetString(643421771)
            .RückgängigToolStripMenuItem.Text = StringTable2.GetString(643397331)
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643397296)
            .Text = StringTable2.GetString(643450351)
        End With
    End Sub
    ''' <summary>
    ''' Fourth variant. Beenden again reads 643519831.
    ''' </summary>
    Public Sub SetProxyCaptionsQuaternary()
        With ApplicationHost.GetForms().FProxy
            .WeiterToolStripMenuItem.Text = StringTable2.GetString(643393962)
            .BeendenToolStripMenuItem.Text = StringTable2.GetString(643519831)
            .SchließenToolStripMenuItem.Text = StringTable2.GetString(643393938)
            .ÖffnenToolStripMenuItem.Text = StringTable2.GetString(643393663)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643393643)
            .AktualisierenToolStripMenuItem.Text = StringTable2.GetString(643393589)
            .AktualisierenToolStripMenuItem1.Text = StringTable2.GetString(643393589)
            .FileToolStripMenuItem.Text = StringTable2.GetString(643393574)
            .ToolStripMenuItem1.Text = StringTable2.GetString(643393553)
            .DatumTB.Text = StringTable2.GetString(643425457)
            .ToolStripTextBox1.Text = StringTable2.GetString(643419047)
            .RückgängigToolStripMenuItem.Text = StringTable2.GetString(643394369)
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643394332)
            .Text = StringTable2.GetString(643459599)
        End With
    End Sub
    ''' <summary>
    ''' Fifth variant. Here every key differs from the primary routine's.
    ''' </summary>
    Public Sub SetProxyCaptionsQuinary()
        With ApplicationHost.GetForms().FProxy
            .WeiterToolStripMenuItem.Text = StringTable2.GetString(643394169)
            .BeendenToolStripMenuItem.Text = StringTable2.GetString(643394142)
            .SchließenToolStripMenuItem.Text = StringTable2.GetString(643394119)
            .ÖffnenToolStripMenuItem.Text = StringTable2.GetString(643394094)
            .NeuToolStripMenuItem.Text = StringTable2.GetString(643394077)
            .AktualisierenToolStripMenuItem.Text = StringTable2.GetString(643394294)
            .AktualisierenToolStripMenuItem1.Text = StringTable2.GetString(643394294)
            .FileToolStripMenuItem.Text = StringTable2.GetString(643394272)
            .ToolStripMenuItem1.Text = StringTable2.GetString(643394197)
            .DatumTB.Text = StringTable2.GetString(643426086)
            .ToolStripTextBox1.Text = StringTable2.GetString(643419761)
            .RückgängigToolStripMenuItem.Text = StringTable2.GetString(643394641)
            .CloseToolStripMenuItem.Text = StringTable2.GetString(643394614)
            .Text = StringTable2.GetString(643438087)
        End With
    End Sub
    ''' <summary>
    ''' Sets the go button, the Legal_language_countrie control and the title of FSprachauswahl.
    ''' None of the keys in the five routines for this form repeats across them.
    ''' </summary>
    Public Sub SetLanguageSelectionCaptionsPrimary()
        With ApplicationHost.GetForms().FSprachauswahl
            .GoBTN.Text = StringTable2.GetString(643520430)
            .Legal_language_countrie.Text = StringTable2.GetString(643520114)
            .Text = StringTable2.GetString(643520058)
        End With
    End Sub
    Public Sub SetLanguageSelectionCaptionsSecondary()
        With ApplicationHost.GetForms().FSprachauswahl
            .GoBTN.Text = StringTable2.GetString(643395347)
            .Legal_language_countrie.Text = StringTable2.GetString(643395544)
            .Text = StringTable2.GetString(643395513)
        End With
    End Sub
    Public Sub SetLanguageSelectionCaptionsTertiary()
        With ApplicationHost.GetForms().FSprachauswahl
            .GoBTN.Text = StringTable2.GetString(643395484)
            .Legal_language_countrie.Text = StringTable2.GetString(643395145)
            .Text = StringTable2.GetString(643395118)
        End With
    End Sub
    Public Sub SetLanguageSelectionCaptionsQuaternary()
        With ApplicationHost.GetForms().FSprachauswahl
            .GoBTN.Text = StringTable2.GetString(643395327)
            .Legal_language_countrie.Text = StringTable2.GetString(643395272)
            .Text = StringTable2.GetString(643395239)
        End With
    End Sub
    Public Sub SetLanguageSelectionCaptionsQuinary()
        With ApplicationHost.GetForms().FSprachauswahl
            .GoBTN.Text = StringTable2.GetString(643391871)
            .Legal_language_countrie.Text = StringTable2.GetString(643391824)
            .Text = StringTable2.GetString(643391775)
        End With
    End Sub
    ''' <summary>
    ''' Sets the options dialog's label, OK button and title for the first language. Only Label1 and the
    ''' title vary between the languages.
    ''' </summary>
    Public Sub SetOptionsDialogCaptionsPrimary()
        With ApplicationHost.GetForms().OptionsDialog
            ' OK_Button reads entry 643535875 in all five languages, and FProjektdaten's Button1
            ' reads it in both of its routines. Editing that entry changes every one of these
            ' captions at once.
            .OK_Button.Text = StringTable2.GetString(643535875)
            .Label1.Text = StringTable2.GetString(643391986)
            .Text = StringTable2.GetString(643532263)
        End With
    End Sub
    Public Sub SetOptionsDialogCaptionsSecondary()
        With ApplicationHost.GetForms().OptionsDialog
            .OK_Button.Text = StringTable2.GetString(643535875)
            .Label1.Text = StringTable2.GetString(643391578)
            .Text = StringTable2.GetString(643391724)
        End With
    End Sub
    Public Sub SetOptionsDialogCaptionsTertiary()
        With ApplicationHost.GetForms().OptionsDialog
            .OK_Button.Text = StringTable2.GetString(643535875)
            .Label1.Text = StringTable2.GetString(643391687)
            .Text = StringTable2.GetString(643392441)
        End With
    End Sub
    Public Sub SetOptionsDialogCaptionsQuaternary()
        With ApplicationHost.GetForms().OptionsDialog
            .OK_Button.Text = StringTable2.GetString(643535875)
            .Label1.Text = StringTable2.GetString(643392122)
            .Text = StringTable2.GetString(643392212)
        End With
    End Sub
    Public Sub SetOptionsDialogCaptionsQuinary()
        With ApplicationHost.GetForms().OptionsDialog
            .OK_Button.Text = StringTable2.GetString(643535875)
            .Label1.Text = StringTable2.GetString(643392167)
            .Text = StringTable2.GetString(643392946)
        End With
    End Sub
    ''' <summary>
    ''' Sets the date-part labels, personal and address labels, power and status labels, the two
    ''' test labels, three column labels and the title of FStrompreisNeu. The five routines keep the
    ''' same order, with the title assigned between UserLabel and StreetLabel.
    ''' </summary>
    Public Sub SetPriceListCaptionsPrimary()
        With ApplicationHost.GetForms().FStrompreisNeu
            .DateLabel.Text = StringTable2.GetString(643551643) 'Datum
            .YearLabel.Text = StringTable2.GetString(643551626) 'Year
            .MonthLabel.Text = StringTable2.GetString(643547157) 'Month
            .DayLabel.Text = StringTable2.GetString(643547391) 'Day

            .NameLabel.Text = StringTable2.GetString(643392635) 'Name
            .FirstNameLabel.Text = StringTable2.GetString(643520136) 'vorname
            .PhoneLabel.Text = StringTable2.GetString(643516787) ' telefon
            .UserLabel.Text = StringTable2.GetString(643392767) 'Benutzer
            .Text = StringTable2.GetString(643392690)
            .StreetLabel.Text = StringTable2.GetString(643392649) ' straße
            ' HouseholdNumberLabel reads 643516624 here and in the quinary routine; the other
            ' three variants have their own entries.
            .HouseholdNumberLabel.Text = StringTable2.GetString(643516624) 'haushaltsnummer
            .CountryLabel.Text = StringTable2.GetString(643534047) 'land
            ' CountryLabel2 reads the same key as CountryLabel in all five routines, while
            ' CountryLabel3 always has a key of its own.
            .CountryLabel2.Text = StringTable2.GetString(643534047) 'land
            .CountryLabel3.Text = StringTable2.GetString(643393489) 'Land
            ' PvPowerLabel reads 643517406 in all five routines, so this caption is the same in
            ' every variant.
            .PvPowerLabel.Text = StringTable2.GetString(643517406) 'Pv leistung
            .PowerLabel.Text = StringTable2.GetString(643388354) ' power
            .PujStatusLabel.Text = StringTable2.GetString(643522022) 'Pujstatus
            ' The two test captions come from StringTable.TextTable378 and TextTable379, indexed
            ' by the variant's position: 1 here, 2 in the secondary routine and so on up to 5.
            ' Index 0 is never read by these routines.
            .TestLabel.Text = StringTable.TextTable378(1) 'Test
            .TestDirectionLabel.Text = StringTable.TextTable379(1) 'Testricht
            .ColumnLabel10.Text = StringTable2.GetString(643393445)
            .ColumnLabel11.Text = StringTable2.GetString(643517380)
            .ColumnLabel20.Text = StringTable2.GetString(643517045)
        End With
    End Sub
    ''' <summary>
    ''' Second variant. DateLabel and YearLabel share keys 643474878 and 643474891 with the
    ''' secondary FProxy and OptionsDialog2 routines.
    ''' </summary>
    Public Sub SetPriceListCaptionsSecondary()
        With ApplicationHost.GetForms().FStrompreisNeu
            .DateLabel.Text = StringTable2.GetString(643474878) 'Datum
            .YearLabel.Text = StringTable2.GetString(643474891) 'Year
            .MonthLabel.Text = StringTable2.GetString(643393276) 'Month
            .DayLabel.Text = StringTable2.GetString(643393257) 'Day

            .NameLabel.Text = StringTable2.GetString(643393237) 'Name
            .FirstNameLabel.Text = StringTable2.GetString(643373396) 'vorname
            .PhoneLabel.Text = StringTable2.GetString(643373372) ' telefon
            .UserLabel.Text = StringTable2.GetString(643373351) 'Benutzer
            .Text = StringTable2.GetString(643373516)
            .StreetLabel.Text = StringTable2.GetString(643373490) ' straße
            .HouseholdNumberLabel.Text = StringTable2.GetString(643373286) 'haushaltsnummer
            .CountryLabel.Text = StringTable2.GetString(643373268) 'land
            .CountryLabel2.Text = StringTable2.GetString(643373268) 'land
            .CountryLabel3.Text = StringTable2.GetString(643373248) 'Land
            .PvPowerLabel.Text = StringTable2.GetString(643517406) 'Pv leistung
            .PowerLabel.Text = StringTable2.GetString(643373197) ' power
            .PujStatusLabel.Text = StringTable2.GetString(643373937) 'Pujstatus
            .TestLabel.Text = StringTable.TextTable378(2) 'Test
            .TestDirectionLabel.Text = StringTable.TextTable379(2) 'Testricht
            .ColumnLabel10.Text = StringTable2.GetString(643373919)
            .ColumnLabel11.Text = StringTable2.GetString(643374020)
            .ColumnLabel20.Text = StringTable2.GetString(643373693)
        End With
    End Sub
    ''' <summary>
    ''' Third variant. DateLabel and YearLabel share 643425290 and 643421771 with the third FProxy
    ''' routine.
    ''' </summary>
    Public Sub SetPriceListCaptionsTertiary()
        With ApplicationHost.GetForms().FStrompreisNeu
            .DateLabel.Text = StringTable2.GetString(643425290) 'Datum
            .YearLabel.Text = StringTable2.GetString(643421771) 'Year
            .MonthLabel.Text = StringTable2.GetString(643373636) 'Month
            .DayLabel.Text = StringTable2.GetString(643373609) 'Day

            .NameLabel.Text = StringTable2.GetString(643373582) 'Name
            .FirstNameLabel.Text = StringTable2.GetString(643454134) 'vorname
            .PhoneLabel.Text = StringTable2.GetString(643454105) ' telefon
            .UserLabel.Text = StringTable2.GetString(643374586) 'Benutzer
            .Text = StringTable2.GetString(643374153)
            .StreetLabel.Text = StringTable2.GetString(643374113) ' straße
            .HouseholdNumberLabel.Text = StringTable2.GetString(643375060) 'haushaltsnummer
            .CountryLabel.Text = StringTable2.GetString(643464028) 'land
            .CountryLabel2.Text = StringTable2.GetString(643464028) 'land
            .CountryLabel3.Text = StringTable2.GetString(643375045) 'Land
            .PvPowerLabel.Text = StringTable2.GetString(643517406) 'Pv leistung
            .PowerLabel.Text = StringTable2.GetString(643374983) ' power
            .PujStatusLabel.Text = StringTable2.GetString(643389283) 'Pujstatus
            .TestLabel.Text = StringTable.TextTable378(3) 'Test
            .TestDirectionLabel.Text = StringTable.TextTable379(3) 'Testricht
            .ColumnLabel10.Text = StringTable2.GetString(643374658)
            .ColumnLabel11.Text = StringTable2.GetString(643371332)
            .ColumnLabel20.Text = StringTable2.GetString(643371443)
        End With
    End Sub
    Public Sub SetPriceListCaptionsQuaternary()
        With ApplicationHost.GetForms().FStrompreisNeu
            ' In this variant DateLabel and YearLabel read their own entries instead of the ones
            ' FProxy and FProjektDatenklein use for their fourth variant. Changing the fourth date
            ' caption therefore means editing separate entries.
            .DateLabel.Text = StringTable2.GetString(643371078) 'Datum
            .YearLabel.Text = StringTable2.GetString(643371062) 'Year
            .MonthLabel.Text = StringTable2.GetString(643371041) 'Month
            .DayLabel.Text = StringTable2.GetString(643371261) 'Day

            .NameLabel.Text = StringTable2.GetString(643371239) 'Name
            .FirstNameLabel.Text = StringTable2.GetString(643371862) 'vorname
            .PhoneLabel.Text = StringTable2.GetString(643371842) ' telefon
            .UserLabel.Text = StringTable2.GetString(643371823) 'Benutzer
            .Text = StringTable2.GetString(643372000)
            .StreetLabel.Text = StringTable2.GetString(643371960) ' straße
            .HouseholdNumberLabel.Text = StringTable2.GetString(643371524) 'haushaltsnummer
            .CountryLabel.Text = StringTable2.GetString(643371765) 'land
            .CountryLabel2.Text = StringTable2.GetString(643371765) 'land
            .CountryLabel3.Text = StringTable2.GetString(643371752) 'Land
            .PvPowerLabel.Text = StringTable2.GetString(643517406) 'Pv leistung
            .PowerLabel.Text = StringTable2.GetString(643371675) ' power
            .PujStatusLabel.Text = StringTable2.GetString(643372406) 'Pujstatus
            .TestLabel.Text = StringTable.TextTable378(4) 'Test
            .TestDirectionLabel.Text = StringTable.TextTable379(4) 'Testricht
            .ColumnLabel10.Text = StringTable2.GetString(643372380)
            .ColumnLabel11.Text = StringTable2.GetString(643372465)
            .ColumnLabel20.Text = StringTable2.GetString(643372124)
        End With
    End Sub
    ''' <summary>
    ''' Fifth variant. DateLabel and YearLabel again match FProxy, and HouseholdNumberLabel returns
    ''' to the primary routine's key.
    ''' </summary>
    Public Sub SetPriceListCaptionsQuinary()
        With ApplicationHost.GetForms().FStrompreisNeu
            .DateLabel.Text = StringTable2.GetString(643426086) 'Datum
            .YearLabel.Text = StringTable2.GetString(643419761) 'Year
            .MonthLabel.Text = StringTable2.GetString(643372054) 'Month
            .DayLabel.Text = StringTable2.GetString(643372259) 'Day

            .NameLabel.Text = StringTable2.GetString(643372216) 'Name
            .FirstNameLabel.Text = StringTable2.GetString(643438908) 'vorname
            .PhoneLabel.Text = StringTable2.GetString(643373021) ' telefon
            .UserLabel.Text = StringTable2.GetString(643372999) 'Benutzer
            .Text = StringTable2.GetString(643372568)
            .StreetLabel.Text = StringTable2.GetString(643372761) ' straße
            .HouseholdNumberLabel.Text = StringTable2.GetString(643516624) 'haushaltsnummer
            .CountryLabel.Text = StringTable2.GetString(643435763) 'land
            .CountryLabel2.Text = StringTable2.GetString(643435763) 'land
            .CountryLabel3.Text = StringTable2.GetString(643369418) 'Land
            .PvPowerLabel.Text = StringTable2.GetString(643517406) 'Pv leistung
            .PowerLabel.Text = StringTable2.GetString(643369063) ' power
            .PujStatusLabel.Text = StringTable2.GetString(643385494) 'Pujstatus
            .TestLabel.Text = StringTable.TextTable378(5) 'Test
            .TestDirectionLabel.Text = StringTable.TextTable379(5) 'Testricht
            .ColumnLabel10.Text = StringTable2.GetString(643369029)
            .ColumnLabel11.Text = StringTable2.GetString(643369793)
            .ColumnLabel20.Text = StringTable2.GetString(643369930)
        End With
    End Sub
    ''' <summary>
    ''' Sets about thirty captions of OptionsDialog2, including its buttons, labels, group boxes,
    ''' tb_Monat and title. Like FProjektdaten, this form has only primary and secondary routines
    ''' here, so its controls keep the text from the last of the two that ran.
    ''' </summary>
    Public Sub SetPriceListDetailCaptionsPrimary()
        With ApplicationHost.GetForms().OptionsDialog2
            ' The OK and dismiss buttons read the same date and year entries as FStrompreisNeu's
            ' DateLabel and YearLabel in both variants.
            .GetOkButton().Text = StringTable2.GetString(643551643) 'Datum
            .GetDismissButton().Text = StringTable2.GetString(643551626) 'year
            ' Label3 (643562181) and PvLabel (643517844) read the same key in both routines, so
            ' only their neighbours change between variants.
            .GetLabel3().Text = StringTable2.GetString(643562181) 'Zähler
            .GetLabel4().Text = StringTable2.GetString(643547899) 'wr
            .PvLabel.Text = StringTable2.GetString(643517844) 'pv
            ' Button1 and DayLabel share the month and day entries with FStrompreisNeu in this
            ' variant only. The secondary routine gives them separate keys.
            .GetButton1().Text = StringTable2.GetString(643547157) 'month
            .DayLabel.Text = StringTable2.GetString(643547391) 'day
            .GetLabel15().Text = StringTable2.GetString(643369573) ' Name
            .GetGroupBox1().Text = StringTable2.GetString(643555143) ' Name
            .GetGroupBox2().Text = StringTable2.GetString(643517825)
            .GetLabel38().Text = StringTable2.GetString(643369621)
            .GetLabel10().Text = StringTable2.GetString(643517526)
            .GetCheckBox1().Text = StringTable2.GetString(643517502)
            .GetLabel11().Text = StringTable2.GetString(643531932)
            .GetLabel12().Text = StringTable2.GetString(643517462)
            .GetGroupBox3().Text = StringTable2.GetString(643517694)
            .GetLabel1().Text = StringTable2.GetString(643517649)
            .ColumnLabel18.Text = StringTable2.GetString(643517625)
            .GetLabel6().Text = StringTable2.GetString(643517604)
            .GetLabel13().Text = StringTable2.GetString(643517583)
            .GetLabel14().Text = StringTable2.GetString(643518330)
            .tb_Monat.Text = StringTable2.GetString(643518300)
            .GetLabel22().Text = StringTable2.GetString(643540709)
            .GetLabel20().Text = StringTable2.GetString(643518250)
            .GetLabel24().Text = StringTable2.GetString(643518227)

            .GetLabel25().Text = StringTable2.GetString(643518463)
            .GetGroupBox5().Text = StringTable2.GetString(643518436)

            .GetGroupBox6().Text = StringTable2.GetString(643514434)
            ' Button3 reads the same entry as the OK button. The secondary routine repeats this
            ' with 643474878, so the two buttons always match.
            .GetButton3().Text = StringTable2.GetString(643551643)
            .Text = StringTable2.GetString(643514380)
        End With
    End Sub
    ''' <summary>
    ''' Assigns the same controls in the same order as the primary routine, with second-variant
    ''' keys.
    ''' </summary>
    Public Sub SetPriceListDetailCaptionsSecondary()
        With ApplicationHost.GetForms().OptionsDialog2
            .GetOkButton().Text = StringTable2.GetString(643474878) 'Datum
            .GetDismissButton().Text = StringTable2.GetString(643474891) 'year
            .GetLabel3().Text = StringTable2.GetString(643562181) 'Zähler
            .GetLabel4().Text = StringTable2.GetString(643370366) 'wr
            .PvLabel.Text = StringTable2.GetString(643517844) 'pv
            .GetButton1().Text = StringTable2.GetString(643370348) 'month
            .DayLabel.Text = StringTable2.GetString(643370328) 'day
            .GetLabel15().Text = StringTable2.GetString(643370310) ' Name
            .GetGroupBox1().Text = StringTable2.GetString(643431493) ' Name
            .GetGroupBox2().Text = StringTable2.GetString(643370106)
            .GetLabel38().Text = StringTable2.GetString(643370081)
            .GetLabel10().Text = StringTable2.GetString(643370057)
            .GetCheckBox1().Text = StringTable2.GetString(643370038)
            .GetLabel11().Text = StringTable2.GetString(643405279)
            .GetLabel12().Text = StringTable2.GetString(643370007)
            .GetGroupBox3().Text = StringTable2.GetString(643369984)
            .GetLabel1().Text = StringTable2.GetString(643370208)
            .ColumnLabel18.Text = StringTable2.GetString(643370191)
            .GetLabel6().Text = StringTable2.GetString(643370167)
            .GetLabel13().Text = StringTable2.GetString(643370138)
            .GetLabel14().Text = StringTable2.GetString(643370114)
            .tb_Monat.Text = StringTable2.GetString(643370850)
            .GetLabel22().Text = StringTable2.GetString(643370816)
            .GetLabel20().Text = StringTable2.GetString(643370802)
            .GetLabel24().Text = StringTable2.GetString(643370776)

            .GetLabel25().Text = StringTable2.GetString(643370758)
            .GetGroupBox5().Text = StringTable2.GetString(643370993)

            .GetGroupBox6().Text = StringTable2.GetString(643370979)
            .GetButton3().Text = StringTable2.GetString(643474878)
            .Text = StringTable2.GetString(643370945)
        End With
    End Sub

End Module
