''' <summary>
''' Edits a single district-heating connection held in CurrentConnection and turns it into a plant
''' entry of CALDEFEN_Anlagen.CurrentPortfolio. ShowConnectionForm fills DistrictHeatingDialog
''' either from defaults or from a deep copy of a stored plant. SaveConnectionForm reads the dialog
''' back into CurrentConnection, and AddConnection writes a copy into a new or existing plant slot
''' together with its invest entry and input/output flags. LoadConnection expands the single stored
''' prices into yearly values for a stored plant. Prices and rates are kept as fractions and shown
''' in the dialog multiplied by 100.
''' </summary>
Module CALDEFEN_Fernwaermeanbindung

    ''' <summary>
    ''' Marked Serializable; values move between CurrentConnection and the portfolio through
    ''' Utilities.DeepClone.
    ''' </summary>
    <Serializable()> _
  Public Structure fernwaermeanbindungtyp
        Dim bezeichnung As String                     ' Bezeichnung
        Dim anschaffungskosten As Double              ' Anschaffungskosten
        ''' <summary>
        ''' Index 0 holds the entered base price; LoadConnection extends the array and fills indices
        ''' 1 up to Utilities2.StatusCode with escalated yearly values.
        ''' </summary>
        Dim grundpreis_jaehrlich() As Double            ' Grundpreis je Jahr
        ''' <summary>
        ''' Kept as a fraction of the dialog value, which is multiplied by 100 for display. Index 0
        ''' is the entered value and later indices come from LoadConnection.
        ''' </summary>
        Dim arbeitspreis() As Double                 ' Arbeitspreis je Jahr
        Dim steigerungsrate As Double                   ' Kostensteigerung je Jahr
        Dim co2prokwherzeugung As Double               ' co2 Emission je erzeugter kwh
        Dim warmwasserbereitungintegriert As Boolean     ' Warmwasserbereitung integriert?
        ''' <summary>
        ''' 1-based: the dialog's combo box index is this value minus 1, so the default 3 from
        ''' ResetConnection selects the third entry.
        ''' </summary>
        Dim inbetriebnahme_art As Integer           ' Festlegung Inbetriebnahme (jetzt, zukünftig, bereits länger in Betrieb)
        Dim inbetriebnahme_datum As Date        ' Datum Inbetriebnahme
    End Structure

    ' aktuell bearbeitete Anlage
    Public CurrentConnection As fernwaermeanbindungtyp

    'Fernwärmeanbindungsdialog anzeigen
    Public Sub ShowConnectionForm(ByVal neu As Boolean, ByVal anzeigen As Boolean, ByVal typnummer As Integer, ByVal anlagennummer As Integer)

        ' With anzeigen False neither branch runs, so the dialog is only refilled from whatever
        ' CurrentConnection already holds and is not shown.
        If anzeigen = True Then
            If neu = True Then
                CurrentConnection = New fernwaermeanbindungtyp
                Call ResetConnection()

            Else
                ' Works on the result of Utilities.DeepClone rather than on the stored plant, so
                ' edits reach the portfolio only when AddConnection writes CurrentConnection back.
                CurrentConnection = CType(Utilities.DeepClone(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(anlagennummer).basisfernwaermeanbindung), fernwaermeanbindungtyp)
            End If

        End If

        With ApplicationHost.GetForms.DistrictHeatingDialog
            .TypeNumberLabel.Text = typnummer
            .PlantNumberLabel.Text = anlagennummer
            .OwnValuesRadioButton.Checked = True

            .NameTextBox.Text = CurrentConnection.bezeichnung   'Bezeichnung
            .BasePriceTextBox.Text = Format(CurrentConnection.grundpreis_jaehrlich(0), StringTable2.chy(643499731))   ' Grundpreis
            ' Fractions are scaled for display: a stored 0.08 is shown as 8, and
            ' SaveConnectionForm divides by 100 again. Index 0 of both price arrays must exist, as
            ' it does after ResetConnection.
            .EnergyPriceTextBox.Text = Format(CurrentConnection.arbeitspreis(0) * 100, StringTable2.chy(643499731))   ' Arbeitspreis
            .PriceIncreaseTextBox.Text = Format(CurrentConnection.steigerungsrate * 100, StringTable2.chy(643499731))   ' Kostensteigerung
            .PurchaseCostTextBox.Text = Format(CurrentConnection.anschaffungskosten, StringTable2.chy(643499731))       ' Anschaffungskosten
            ' The dialog instance is reused, so the five entries are added only on the first call.
            ' Their order fixes the mapping to inbetriebnahme_art 1 to 5.
            If .CommissioningComboBox.Items.Count = 0 Then          ' Inbetriebnahmeart
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496523)) ' jetzt
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496470)) ' zukünftig
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496662)) ' vergangen
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496609)) ' manuell
                .CommissioningComboBox.Items.Add(StringTable2.chy(643497302))
            End If

            ' Clearing first makes the next assignment raise a selection change even when the
            ' index is the same as last time.
            .CommissioningComboBox.SelectedIndex = -1
            ' Converts the 1-based stored value to a 0-based index; a zero from an unset structure
            ' gives -1, meaning no selection.
            .CommissioningComboBox.SelectedIndex = CurrentConnection.inbetriebnahme_art - 1
            .CommissioningDatePicker.Value = CurrentConnection.inbetriebnahme_datum       'Inbetriebnahmedatum
            .HotWaterCheckBox.Checked = CurrentConnection.warmwasserbereitungintegriert

        End With

        If anzeigen = True Then
            ' Modal: returns only when the dialog closes, for example when AddConnection closes
            ' it.
            ApplicationHost.GetForms.DistrictHeatingDialog.ShowDialog()
        End If


    End Sub

    ' Anlage speichern
    Public Sub SaveConnectionForm()

        ' With the defaults option chosen, all entered values are dropped and ResetConnection
        ' rebuilds CurrentConnection.
        If ApplicationHost.GetForms.DistrictHeatingDialog.UseDefaultsRadioButton.Checked = True Then
            Call ResetConnection()
        Else
            CurrentConnection.bezeichnung = ApplicationHost.GetForms.DistrictHeatingDialog.NameTextBox.Text       ' Bezeichnung
            ' The text boxes are converted to Double implicitly, so a non-numeric entry raises a
            ' conversion error. Index 0 of both price arrays must already be allocated.
            CurrentConnection.grundpreis_jaehrlich(0) = ApplicationHost.GetForms.DistrictHeatingDialog.BasePriceTextBox.Text             ' Grundpreis
            CurrentConnection.anschaffungskosten = ApplicationHost.GetForms.DistrictHeatingDialog.PurchaseCostTextBox.Text '  Anschaffungskosten
            ' Divides by 100 to undo the display scaling, so an entry of 8 becomes 0.08.
            CurrentConnection.arbeitspreis(0) = ApplicationHost.GetForms.DistrictHeatingDialog.EnergyPriceTextBox.Text / 100                 ' Arbeitspreis
            CurrentConnection.steigerungsrate = ApplicationHost.GetForms.DistrictHeatingDialog.PriceIncreaseTextBox.Text / 100      ' Kostensteigerung
            ' Back to 1-based: index 2 becomes 3, and no selection (-1) becomes 0.
            CurrentConnection.inbetriebnahme_art = ApplicationHost.GetForms.DistrictHeatingDialog.CommissioningComboBox.SelectedIndex + 1   ' Inbetriebnahmeart
            CurrentConnection.inbetriebnahme_datum = ApplicationHost.GetForms.DistrictHeatingDialog.CommissioningDatePicker.Value       'Inbetriebnahmedatum
            CurrentConnection.warmwasserbereitungintegriert = ApplicationHost.GetForms.DistrictHeatingDialog.HotWaterCheckBox.Checked ' Überprüfung, ob Warmwasserbereitung einbezogen ist

        End If
    End Sub


    ' Anlage abspeichern
    Public Sub AddConnection(ByVal aid As Integer, ByVal ausDialog As Boolean)

        Dim anlagennr As Integer

        ' An aid of 0 appends a new plant; any other value overwrites that existing slot.
        If aid = 0 Then

            CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen += 1
            ' The portfolio array is used from index 1, so its upper bound equals anzahlanlagen;
            ' with 5 plants, the new one lands in slot 6.
            ReDim Preserve CALDEFEN_Anlagen.CurrentPortfolio.anlagen(CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen)
            anlagennr = CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
        Else
            anlagennr = aid
        End If

        ' Daten übertragen

        If ausDialog = True Then                            ' Zurücksetzen

            ' Dialog values are read before the slot is cleared. Without the dialog,
            ' CurrentConnection must already be set and the slot keeps its other fields.
            Call SaveConnectionForm()
            CALDEFEN_Anlagen.CurrentPortfolio.anlagen(anlagennr) = Nothing

        End If

        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(anlagennr)


            .aktiviert = True
            ' Stores a copy, so later edits of CurrentConnection do not reach this plant.
            .basisfernwaermeanbindung = CType(Utilities.DeepClone(CurrentConnection), fernwaermeanbindungtyp)
            .atyp = 12
            .vierertyp = 1
            .name = CurrentConnection.bezeichnung

            .gruppe = 3             ' definiert Anlage als Technische Anlage

            ' Investkosten
            .anzahlinvest = 1
            ' Bound 1 gives slots 0 and 1; only slot 1 is filled, matching anzahlinvest.
            ReDim .investdetail(.anzahlinvest)

            With .investdetail(1)
                .aktiviert = True
                .Kind = 1
                .bezeichnung = StringTable2.chy(643561705)
                ReDim .kosten(0)
                .kosten(0) = CurrentConnection.anschaffungskosten

            End With

            .inbetriebnahme_art = CurrentConnection.inbetriebnahme_art     'Inbetriebnahmeart
            .inbetriebnahme_datum = CurrentConnection.inbetriebnahme_datum       'Inbetriebnahmedatum

            ' Flags are indexed like PriceTable records, so each index used below must not exceed
            ' PriceTable.RecordCount. The arrays start empty on every save.
            ReDim .input(PriceTable.RecordCount)
            ReDim .output(PriceTable.RecordCount)

            ' in Betrieb
            .input(18).aktiv = True

            ' Output Wärme intern
            .output(11).aktiv = True

            If CurrentConnection.warmwasserbereitungintegriert = True Then

                .output(17).aktiv = True

            End If

            ' Output Stromkosten Fremdversorgung
            .output(20).aktiv = True

            ' Leistungszuweisung
            CALDEFEN_Anlagen.BuildPlantFlows(anlagennr)

            .leistungzuranzeige = StringTable2.chy(643497217)      ' Zuweisung Leistung
        End With

        ' Only a save driven by the dialog closes DistrictHeatingDialog and refreshes the plant
        ' grid.
        If ausDialog = True Then
            ApplicationHost.GetForms.DistrictHeatingDialog.Close()            ' Form Eingabe schließen
            CALDEFEN_Anlagen.RefreshPlantGrid()
        End If

    End Sub

    ' für alle Anlagen Einstellungen vornehmen nach Klick auf Übernehmen
    Public Sub SetCostFieldEnabled(ByVal aktiv As Boolean)
        With ApplicationHost.GetForms.DistrictHeatingDialog
            .PurchaseCostTextBox.Enabled = aktiv    ' Anschaffungskosten
        End With
    End Sub

    ' Datenstruktur bei Anlage einsetzen bei Bearbeitung
    Public Sub LoadConnection(ByVal anlagennr As Integer)

        ' Works on a copy, extends it and writes it back into the same plant at the end.
        CurrentConnection = CType(Utilities.DeepClone(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(anlagennr).basisfernwaermeanbindung), fernwaermeanbindungtyp)

        With CurrentConnection

            ' ReDim Preserve keeps index 0, the entered price, and adds slots up to
            ' Utilities2.StatusCode; if that is below 1, the loop below does not run.
            ReDim Preserve .grundpreis_jaehrlich(Utilities2.StatusCode)                      ' Grundpreis
            ReDim Preserve .arbeitspreis(Utilities2.StatusCode)

            ' Jahreswerte erzeugen
            For n = 1 To Utilities2.StatusCode

                ' Grundkosten jährlich
                .grundpreis_jaehrlich(n) = .grundpreis_jaehrlich(0) * (1 + .steigerungsrate) ^ (n - 1 + FormDataStore.SelectedYear - Year(Now))
                ' Compound growth from the entered price, with the exponent shifted by
                ' FormDataStore.SelectedYear minus the current year. At 100 and 2 % with equal
                ' years, n = 1, 2, 3 give 100, 102, 104.04; with SelectedYear one year later, n =
                ' 1 starts at 102.
                .arbeitspreis(n) = .arbeitspreis(0) * (1 + .steigerungsrate) ^ (n - 1 + FormDataStore.SelectedYear - Year(Now))

            Next

            ' Overwrites any stored emission factor on every load.
            .co2prokwherzeugung = 0.1

        End With

        ' The stored plant now carries the expanded yearly arrays.
        CALDEFEN_Anlagen.CurrentPortfolio.anlagen(anlagennr).basisfernwaermeanbindung = CType(Utilities.DeepClone(CurrentConnection), fernwaermeanbindungtyp)

    End Sub

    ' Neu laden
    Public Sub ResetConnection()
        ' Starts from a fresh structure, so fields not set below, such as anschaffungskosten and
        ' co2prokwherzeugung, are zero.
        CurrentConnection = New fernwaermeanbindungtyp
        CurrentConnection.bezeichnung = StringTable2.chy(643561971)
        ' Both price arrays get only index 0; LoadConnection adds the yearly entries later.
        ReDim CurrentConnection.grundpreis_jaehrlich(0)
        CurrentConnection.grundpreis_jaehrlich(0) = 0  ' Grundpreis
        ReDim CurrentConnection.arbeitspreis(0)

        ' The default energy price and escalation rate come from PriceTable record 18, the same
        ' index whose input flag AddConnection sets.
        CurrentConnection.arbeitspreis(0) = PriceTable.Records(18).Prices(0)
        CurrentConnection.steigerungsrate = PriceTable.Records(18).InterestRate

        CurrentConnection.inbetriebnahme_art = 3                'Inbetriebnahmeart, jeweiliges Jahr (Bau usw. )
        CurrentConnection.inbetriebnahme_datum = Now            'Inbetriebnahmedatum
        CurrentConnection.warmwasserbereitungintegriert = True

    End Sub

End Module
