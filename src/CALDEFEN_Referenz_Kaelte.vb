' Handles the reference cooling plant in the same pattern as the boiler module, using the shared
' CurrentRefrigeration record. The dialog is filled from defaults or a stored clone, then read
' back or reset to defaults, and saved as a plant with atyp 11 and outputs 13 and 20.
' LoadRefrigerationFromPlant extends both price arrays over Utilities2.StatusCode periods with
' compound escalation and writes the result back. The file has no Option Strict, so numbers and
' dialog text convert implicitly.
Imports System.Windows.Forms
Imports System.Drawing

Module CALDEFEN_Referenz_Kaelte
#Region "Kaelte"
    <Serializable()>
    Structure referenzkaeltetyp
        Dim bezeichnung As String
        Dim hersteller As Integer
        Dim anschaffungskosten As Double
        Dim grundpreis_jaehrlich() As Double
        Dim arbeitspreis() As Double
        Dim steigerungsrate As Double
        Dim co2prokwherzeugung As Double

        Dim inbetriebnahme_art As Integer
        Dim inbetriebnahme_datum As Date
    End Structure

    Public CurrentRefrigeration As referenzkaeltetyp

    ''' <summary>
    ''' Unlike the boiler form, the commissioning combo box and date are always reset.
    ''' grundpreis_jaehrlich and arbeitspreis must already have an element 0, which
    ''' SetDefaultRefrigeration or the stored plant provides.
    ''' </summary>
    Public Sub ShowRefrigerationForm(ByVal _Bearbeitungsmodus As Boolean, ByVal _Bearbeitung_anzeigen As Boolean, ByVal _ANa As Integer, ByVal _ANl As Integer)
        If _Bearbeitung_anzeigen = True Then
            If _Bearbeitungsmodus = True Then
                'Neu
                CurrentRefrigeration = Nothing
                SetDefaultRefrigeration()
            Else
                'Bearbeiten
                CurrentRefrigeration = Utilities.DeepClone(CurrentPortfolio.anlagen(_ANl).basisreferenzkaelte)
            End If
        End If

        With ApplicationHost.GetForms().ReferenceCoolingDialog
            ' Integer to text works by implicit conversion.
            .TypeNumberLabel.Text = _ANa
            .PlantNumberLabel.Text = _ANl
            .OwnValuesRadioButton.Checked = True

            .NameTextBox.Text = CurrentRefrigeration.bezeichnung
            .BasePriceTextBox.Text = Format(CurrentRefrigeration.grundpreis_jaehrlich(0), StringTable2.chy(643499731))
            ' Shown in percent: 0.18 becomes 18.
            .EnergyPriceTextBox.Text = Format(CurrentRefrigeration.arbeitspreis(0) * 100, StringTable2.chy(643499731))
            .PriceIncreaseTextBox.Text = Format(CurrentRefrigeration.steigerungsrate * 100, StringTable2.chy(643499731))
            .PurchaseCostTextBox.Text = Format(CurrentRefrigeration.anschaffungskosten, StringTable2.chy(643499731))
            'inbetriebnahme
            If .CommissioningComboBox.Items.Count = 0 Then
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496523))
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496470))
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496662))
                .CommissioningComboBox.Items.Add(StringTable2.chy(643496609))
                .CommissioningComboBox.Items.Add(StringTable2.chy(643497302))
            End If
            .CommissioningComboBox.SelectedIndex = -1 'Sonderlocke um Wechsel des aktuellen Textfeldes zu sehen.
            ' An art of 3 selects index 2.
            .CommissioningComboBox.SelectedIndex = CurrentRefrigeration.inbetriebnahme_art - 1
            .CommissioningDatePicker.Value = CurrentRefrigeration.inbetriebnahme_datum
        End With


        If _Bearbeitung_anzeigen = True Then
            ApplicationHost.GetForms().ReferenceCoolingDialog.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The defaults option discards all entries and restores SetDefaultRefrigeration's values.
    ''' </summary>
    Public Sub ReadRefrigerationForm()
        If ApplicationHost.GetForms().ReferenceCoolingDialog.UseDefaultsRadioButton.Checked = True Then
            SetDefaultRefrigeration()
            Exit Sub
        End If
        CurrentRefrigeration.bezeichnung = ApplicationHost.GetForms().ReferenceCoolingDialog.NameTextBox.Text
        ' Text converts implicitly to Double and goes into element 0 of the existing array.
        CurrentRefrigeration.grundpreis_jaehrlich(0) = ApplicationHost.GetForms().ReferenceCoolingDialog.BasePriceTextBox.Text
        CurrentRefrigeration.anschaffungskosten = ApplicationHost.GetForms().ReferenceCoolingDialog.PurchaseCostTextBox.Text
        ' Percent entries become fractions: 18 / 100 = 0.18.
        CurrentRefrigeration.arbeitspreis(0) = ApplicationHost.GetForms().ReferenceCoolingDialog.EnergyPriceTextBox.Text / 100
        CurrentRefrigeration.steigerungsrate = ApplicationHost.GetForms().ReferenceCoolingDialog.PriceIncreaseTextBox.Text / 100

        CurrentRefrigeration.inbetriebnahme_art = ApplicationHost.GetForms().ReferenceCoolingDialog.CommissioningComboBox.SelectedIndex + 1
        CurrentRefrigeration.inbetriebnahme_datum = ApplicationHost.GetForms().ReferenceCoolingDialog.CommissioningDatePicker.Value
    End Sub

    ''' <summary>
    ''' Uses the same new-or-edit slot logic as SaveBoilerToPlant, but no input is rejected, so a
    ''' new slot is always kept.
    ''' </summary>
    Public Sub SaveRefrigerationToPlant(ByVal _ANl As Integer, ByVal _Bearbeitung_anzeigen As Boolean)
        Dim _ANa As Integer = _ANl
        If _ANa = 0 Then
            'Neu
            CurrentPortfolio.anzahlanlagen += 1
            ReDim Preserve CurrentPortfolio.anlagen(CurrentPortfolio.anzahlanlagen)
            _ANa = CurrentPortfolio.anzahlanlagen
        Else
            'Bearbeiten
            _ANa = _ANl
        End If

        'Eventuell Neueingabe in Zwischenspeicher schreiben
        If _Bearbeitung_anzeigen = True Then
            ReadRefrigerationForm()
            ' Clears the slot so no fields from an earlier version of the plant survive.
            CurrentPortfolio.anlagen(_ANa) = Nothing
        End If


        With CurrentPortfolio.anlagen(_ANa)
            .aktiviert = True
            .basisreferenzkaelte = Utilities.DeepClone(CurrentRefrigeration)
            ' Fixed values: atyp 11, vierertyp 1 and gruppe 2; no manufacturer is set.
            .atyp = 11
            .vierertyp = 1
            .name = CurrentRefrigeration.bezeichnung
            .gruppe = 2

            '------------------INVEST--------------------------------------------------------
            .anzahlinvest = 1
            ReDim .investdetail(.anzahlinvest)

            With .investdetail(1)
                .aktiviert = True
                .Kind = 1
                .bezeichnung = StringTable2.chy(643562781)
                ReDim .kosten(0)
                .kosten(0) = CurrentRefrigeration.anschaffungskosten
            End With

            '------------------------INBETRIEBNAHME--------------------------------------------------------
            .inbetriebnahme_art = CurrentRefrigeration.inbetriebnahme_art
            .inbetriebnahme_datum = CurrentRefrigeration.inbetriebnahme_datum

            '#### INPUT-OUTPUT ####################################################################

            ReDim .input(PriceTable.RecordCount) : ReDim .output(PriceTable.RecordCount)

            ' No input is activated; only outputs 13 and 20 are switched on.
            .output(13).aktiv = True
            .output(20).aktiv = True

            '-------------------------------------------------------------------------------

            BuildPlantFlows(_ANa)
            ' The display value is a fixed table string, not an output figure.
            .leistungzuranzeige = StringTable2.chy(643497217)
        End With

        If _Bearbeitung_anzeigen = True Then
            ApplicationHost.GetForms().ReferenceCoolingDialog.Close()
            RefreshPlantGrid()
        End If
    End Sub

    Public Sub SetRefrigerationPriceEnabled(ByVal _Enabled As Boolean)
        With ApplicationHost.GetForms().ReferenceCoolingDialog
            .PurchaseCostTextBox.Enabled = _Enabled
        End With
    End Sub

    ''' <summary>
    ''' The exponent counts from the current year. With a rate of 0.03 and SelectedYear equal to the
    ''' current year, period 1 keeps the base price (1.03^0) and period 2 is 1.03 times it. If
    ''' SelectedYear is two years later, period 1 is already 1.03^2 ≈ 1.0609 times the base.
    ''' </summary>
    Public Sub LoadRefrigerationFromPlant(_ANl As Integer)
        CurrentRefrigeration = Utilities.DeepClone(CurrentPortfolio.anlagen(_ANl).basisreferenzkaelte)

        'Anpassung der Anzahl der Perioden
        ReDim Preserve CurrentRefrigeration.grundpreis_jaehrlich(Utilities2.StatusCode)
        ReDim Preserve CurrentRefrigeration.arbeitspreis(Utilities2.StatusCode)

        'Berechnung der Preisentwicklung
        For i = 1 To Utilities2.StatusCode
            CurrentRefrigeration.grundpreis_jaehrlich(i) = CurrentRefrigeration.grundpreis_jaehrlich(0) * ((1 + CurrentRefrigeration.steigerungsrate) ^ (i - 1 + FormDataStore.SelectedYear - Year(Now)))
            CurrentRefrigeration.arbeitspreis(i) = CurrentRefrigeration.arbeitspreis(0) * ((1 + CurrentRefrigeration.steigerungsrate) ^ (i - 1 + FormDataStore.SelectedYear - Year(Now)))
        Next i
        'Co2-Emissionen
        CurrentRefrigeration.co2prokwherzeugung = 100 / 1000


        'zurückspeichern
        CurrentPortfolio.anlagen(_ANl).basisreferenzkaelte = Utilities.DeepClone(CurrentRefrigeration)
    End Sub

    ''' <summary>
    ''' Unlike the boiler defaults, the commissioning date is Now and includes the time of day.
    ''' </summary>
    Public Sub SetDefaultRefrigeration()
        CurrentRefrigeration = Nothing
        CurrentRefrigeration.bezeichnung = StringTable2.chy(643494218)
        ReDim CurrentRefrigeration.grundpreis_jaehrlich(0)
        CurrentRefrigeration.grundpreis_jaehrlich(0) = 0.0
        ReDim CurrentRefrigeration.arbeitspreis(0)
        CurrentRefrigeration.arbeitspreis(0) = 0.18
        CurrentRefrigeration.steigerungsrate = 0.03 '3%

        CurrentRefrigeration.inbetriebnahme_art = 3
        CurrentRefrigeration.inbetriebnahme_datum = Now
    End Sub
#End Region
End Module
