' Edits one boiler plant through the shared CurrentBoiler record. ShowBoilerForm fills it with
' defaults for a new plant, or with a DeepClone of the stored plant when editing, and pushes its
' values into two dialogs. ReadBoilerForm parses the dialogs back into it, turning percent and
' per-mille entries into fractions. SaveBoilerToPlant appends or overwrites a portfolio plant and
' builds its invest, maintenance and input/output entries from it. ComputeBoilerEfficiency later
' derives Ho values on the stored plant, and LoadBoilerRecords fills FormDataStore zone models
' from SQLite; Show must run before Read and Save, since all three share CurrentBoiler.
Option Strict On
Imports System.Data.SQLite
Module CALDEFEN_Kessel
#Region "Kessel"
    <Serializable()>
    Structure kesseltyp
        Dim bezeichnung As String
        Dim hersteller As Integer
        Dim anschaffungskosten As Double
        Dim wartungkostenjahr As Double
        Dim einmalfoerderung As Double

        Dim leistungsaufnahmestromstandby As Double
        Dim leistungsaufnahmestrombetrieb As Double

        Dim warmwasserbereitungintegriert As Boolean
        Dim warmwasser_leistung As Double
        Dim warmwasser_nutzungsgradhi As Double
        Dim warmwasser_nutzungsgradho As Double
        Dim warmwasser_brennstoffeinsatzvollestunde As Double
        Dim warmwasser_speicherkapazitaet As Double

        Dim leistung As Double
        Dim EfficiencyHi As Double
        Dim EfficiencyHo As Double
        Dim brennstoffeinsatzvollestunde As Double
        Dim brennstoff As Integer
        Dim regelbarbisauf As Double

        Dim Selected As Boolean
        Dim inbetriebnahme_art As Integer
        Dim inbetriebnahme_datum As Date
    End Structure

    Public BoilerCounter As Integer
    Public BoilerTypes() As kesseltyp
    ''' <summary>
    ''' Scratch record shared by ShowBoilerForm, ReadBoilerForm and SaveBoilerToPlant; whichever
    ''' runs last leaves its values here.
    ''' </summary>
    Public CurrentBoiler As kesseltyp


    ''' <summary>
    ''' When _Bearbeitung_anzeigen is False, CurrentBoiler is left as it is, the controls are only
    ''' refilled and no dialog opens. _laden True skips the commissioning combo box and date so the
    ''' current selection stays.
    ''' </summary>
    Public Sub ShowBoilerForm(ByVal _Bearbeitungsmodus As Boolean, ByVal _Bearbeitung_anzeigen As Boolean, ByVal _ANa As Integer, ByVal _ANl As Integer, ByVal _laden As Boolean)
        If _Bearbeitung_anzeigen = True Then
            If _Bearbeitungsmodus = True Then
                'Neu
                CurrentBoiler = Nothing
                CurrentBoiler.bezeichnung = PlantKinds(_ANa).bezeichnung(FormTextLoader.StepCounter)

                CurrentBoiler.leistung = 20
                CurrentBoiler.EfficiencyHi = 0.98
                CurrentBoiler.leistungsaufnahmestrombetrieb = 0.031
                CurrentBoiler.leistungsaufnahmestromstandby = 0.0019
                CurrentBoiler.anschaffungskosten = 5000.0 ' €
                CurrentBoiler.wartungkostenjahr = 100.0

                ' Stored as a fraction: 20 / 100 = 0.2, which the extra dialog shows again as 20.
                CurrentBoiler.regelbarbisauf = 20 / 100

                CurrentBoiler.warmwasserbereitungintegriert = True
                CurrentBoiler.warmwasser_leistung = 18
                CurrentBoiler.warmwasser_nutzungsgradhi = 0.95
                CurrentBoiler.warmwasser_speicherkapazitaet = 160

                CurrentBoiler.inbetriebnahme_art = 3
                CurrentBoiler.inbetriebnahme_datum = Today.Date

                ' Maps plant kind to fuel; SaveBoilerToPlant applies the reverse mapping to set
                ' atyp. Any other _ANa leaves brennstoff at 0, so the title then uses
                ' PriceTable.Records(0).
                Select Case _ANa
                    Case 2
                        CurrentBoiler.brennstoff = 1  'Erdgas
                    Case 8
                        CurrentBoiler.brennstoff = 7  'Braunkohlenbriketts
                    Case 9
                        CurrentBoiler.brennstoff = 4  'Koksbrennstoff
                    Case 10
                        CurrentBoiler.brennstoff = 5  'Steinkohle
                End Select
            Else
                'Bearbeiten
                CurrentBoiler = CType(Utilities.DeepClone(CurrentPortfolio.anlagen(_ANl).basiskessel), kesseltyp)
            End If
        End If

        With ApplicationHost.GetForms().BRIRARIX_Kessel
            .Label1.Text = CStr(_ANa)
            .Label3.Text = CStr(_ANl)
            .RadioButton2.Checked = True

            ' The title puts the name of the boiler's fuel record between two table strings.
            .Text = StringTable2.chy(643496964) & PriceTable.Records(CurrentBoiler.brennstoff).Names(FormTextLoader.StepCounter) & StringTable2.chy(643498663)
            .TextBox1.Text = CurrentBoiler.bezeichnung
            .TextBox2.Text = Format(CurrentBoiler.leistung, StringTable2.chy(643499731))
            ' Shown in percent: 0.98 * 100 = 98; ReadBoilerForm divides by 100 again.
            .TextBox3.Text = Format(CurrentBoiler.EfficiencyHi * 100, StringTable2.chy(643499731))
            .TextBox4.Text = Format(CurrentBoiler.anschaffungskosten, StringTable2.chy(643499731))
            'inbetriebnahme
            If .ComboBox1.Items.Count = 0 Then
                .ComboBox1.Items.Add(StringTable2.chy(643496523))
                .ComboBox1.Items.Add(StringTable2.chy(643496470))
                .ComboBox1.Items.Add(StringTable2.chy(643496662))
                .ComboBox1.Items.Add(StringTable2.chy(643496609))
                .ComboBox1.Items.Add(StringTable2.chy(643497302))
            End If
            If _laden = False Then
                .ComboBox1.SelectedIndex = -1 'Sonderlocke um Wechsel des aktuellen Textfeldes zu sehen.
                ' inbetriebnahme_art is one-based, so the default 3 selects index 2, and an art of
                ' 0 gives -1, meaning no selection.
                .ComboBox1.SelectedIndex = CurrentBoiler.inbetriebnahme_art - 1
                .DateTimePicker1.Value = CurrentBoiler.inbetriebnahme_datum
            End If
        End With

        With ApplicationHost.GetForms().BoilerExtraDataDialog
            .TextBox11.Text = Format(CurrentBoiler.einmalfoerderung, StringTable2.chy(643499731))
            .TextBox12.Text = Format(CurrentBoiler.wartungkostenjahr, StringTable2.chy(643499731))
            .TextBox21.Text = Format(CurrentBoiler.regelbarbisauf * 100, StringTable2.chy(643499731))

            ' Shown at 1000 times the stored value: 0.0019 becomes 1.9 and 0.031 becomes 31;
            ' ReadBoilerForm divides by 1000.
            .TextBox22.Text = Format(CurrentBoiler.leistungsaufnahmestromstandby * 1000, StringTable2.chy(643499731))
            .TextBox23.Text = Format(CurrentBoiler.leistungsaufnahmestrombetrieb * 1000, StringTable2.chy(643499731))

            'Warmwasser
            .CheckBox1.Checked = CurrentBoiler.warmwasserbereitungintegriert
            .TextBox24.Text = Format(CurrentBoiler.warmwasser_leistung, StringTable2.chy(643499731))
            .TextBox25.Text = Format(CurrentBoiler.warmwasser_nutzungsgradhi * 100, StringTable2.chy(643499731))
            .TextBox26.Text = Format(CurrentBoiler.warmwasser_speicherkapazitaet, StringTable2.chy(643499731))
        End With


        ' Modal, so the caller resumes only after the dialog closes; ReadBoilerForm hides it on
        ' valid input.
        If _Bearbeitung_anzeigen = True Then
            ApplicationHost.GetForms().BRIRARIX_Kessel.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Utilities2.IsLocked marks the input as rejected, which happens when the efficiency is 0. The
    ''' dialog then stays open with an error message, and SaveBoilerToPlant checks the same flag
    ''' afterwards.
    ''' </summary>
    Public Sub ReadBoilerForm()
        Utilities2.IsLocked = False
        CurrentBoiler.bezeichnung = ApplicationHost.GetForms().BRIRARIX_Kessel.TextBox1.Text
        CurrentBoiler.leistung = NumericParsing.ParseDouble(ApplicationHost.GetForms().BRIRARIX_Kessel.TextBox2.Text)
        ' Percent to fraction: an entry of 98 becomes 0.98.
        CurrentBoiler.EfficiencyHi = NumericParsing.ParseDouble(ApplicationHost.GetForms().BRIRARIX_Kessel.TextBox3.Text) / 100
        If CurrentBoiler.EfficiencyHi = 0.0 Then
            Utilities2.IsLocked = True
        End If
        CurrentBoiler.anschaffungskosten = NumericParsing.ParseDouble(ApplicationHost.GetForms().BRIRARIX_Kessel.TextBox4.Text)
        CurrentBoiler.einmalfoerderung = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox11.Text)
        CurrentBoiler.wartungkostenjahr = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox12.Text)
        CurrentBoiler.regelbarbisauf = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox21.Text) / 100

        CurrentBoiler.leistungsaufnahmestromstandby = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox22.Text) / 1000
        CurrentBoiler.leistungsaufnahmestrombetrieb = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox23.Text) / 1000

        'Warmwasser
        CurrentBoiler.warmwasserbereitungintegriert = ApplicationHost.GetForms().BoilerExtraDataDialog.CheckBox1.Checked
        CurrentBoiler.warmwasser_leistung = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox24.Text)
        ' With integrated hot water and no hot-water output entered, the heating output is used,
        ' for example 20.
        If CurrentBoiler.warmwasserbereitungintegriert = True And CurrentBoiler.warmwasser_leistung = 0 Then CurrentBoiler.warmwasser_leistung = CurrentBoiler.leistung
        CurrentBoiler.warmwasser_nutzungsgradhi = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox25.Text) / 100
        ' Likewise, a zero hot-water efficiency falls back to the heating efficiency.
        If CurrentBoiler.warmwasserbereitungintegriert = True And CurrentBoiler.warmwasser_nutzungsgradhi = 0 Then CurrentBoiler.warmwasser_nutzungsgradhi = CurrentBoiler.EfficiencyHi
        CurrentBoiler.warmwasser_speicherkapazitaet = NumericParsing.ParseDouble(ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox26.Text)

        ' No selection (-1) gives an art of 0.
        CurrentBoiler.inbetriebnahme_art = ApplicationHost.GetForms().BRIRARIX_Kessel.ComboBox1.SelectedIndex + 1
        CurrentBoiler.inbetriebnahme_datum = ApplicationHost.GetForms().BRIRARIX_Kessel.DateTimePicker1.Value


        If Utilities2.IsLocked = True Then
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
        Else
            ApplicationHost.GetForms().BRIRARIX_Kessel.Hide()
        End If
    End Sub

    ''' <summary>
    ''' _ANl = 0 creates a plant; otherwise _ANl is the index of the plant to overwrite. Plants are
    ''' one-based: the array is grown to the new count, and that count becomes the index.
    ''' </summary>
    Public Sub SaveBoilerToPlant(ByVal _ANl As Integer, ByVal _Bearbeitung_anzeigen As Boolean)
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
            ' Rejected input undoes a new plant through RemovePlant and leaves an edited plant
            ' untouched, because the method exits before writing.
            ReadBoilerForm()
            If Utilities2.IsLocked = True Then
                If _ANl = 0 Then RemovePlant(_ANa, False)
                Exit Sub
            End If
            ' Clears the slot so no fields from an earlier version of the plant carry over.
            CurrentPortfolio.anlagen(_ANa) = Nothing
        End If


        With CurrentPortfolio.anlagen(_ANa)
            .aktiviert = True
            ' Reverse of ShowBoilerForm's kind-to-fuel mapping. Other fuels leave atyp as it was,
            ' which is 0 after the reset above.
            .basiskessel = CType(Utilities.DeepClone(CurrentBoiler), kesseltyp)
            Select Case CurrentBoiler.brennstoff
                Case 1  'Erdgas
                    .atyp = 2
                Case 4  'Koksbrennstoff
                    .atyp = 9
                Case 5  'Steinkohle
                    .atyp = 10
                Case 7  'Braunkohlenbriketts
                    .atyp = 8
            End Select
            .gruppe = 1
            .vierertyp = 2
            .name = CurrentBoiler.bezeichnung

            ' The manufacturer is looked up in the list of PlantKinds(.atyp), so atyp must be set
            ' first.
            If CurrentBoiler.hersteller = 0 Then
                .herstellername = String.Empty
            Else
                .herstellername = PlantKinds(.atyp).hersteller_liste(CurrentBoiler.hersteller).name
            End If

            '------------------INVEST--------------------------------------------------------
            .anzahlinvest = 1
            ' Detail arrays are used from index 1: ReDim to a count of 1 gives slots 0 and 1, and
            ' only slot 1 is filled.
            ReDim .investdetail(.anzahlinvest)

            With .investdetail(1)
                .aktiviert = True
                .Kind = 1
                .bezeichnung = StringTable2.chy(643562781)
                ReDim .kosten(0)
                .kosten(0) = CurrentBoiler.anschaffungskosten
            End With
            '-------------WARTUNG-------------------------
            .anzahlwartung = 1
            ReDim .wartungdetail(.anzahlwartung)
            With .wartungdetail(1)
                .aktiviert = True
                .Kind = 2
                .bezeichnung = StringTable2.chy(643497203)
                ReDim .kosten(0)
                .kosten(0) = CurrentBoiler.wartungkostenjahr
                ' 8760 is the number of hours in a year (365 × 24).
                .stunden = 8760 'Stunden 
            End With

            '------------------------INBETRIEBNAHME--------------------------------------------------------
            .inbetriebnahme_art = CurrentBoiler.inbetriebnahme_art
            .inbetriebnahme_datum = CurrentBoiler.inbetriebnahme_datum

            '#### INPUT-OUTPUT ####################################################################

            ReDim .input(PriceTable.RecordCount) : ReDim .output(PriceTable.RecordCount)

            '-----------------------------------INPUTS--------------------------------------------------
            .input(CurrentBoiler.brennstoff).aktiv = True
            ' elektrischen Input aktivieren wenn Leistungsaufnahme hinterlegt
            If CurrentBoiler.leistungsaufnahmestrombetrieb > 0 OrElse CurrentBoiler.leistungsaufnahmestromstandby > 0 Then .input(12).aktiv = True


            '-----------------------OUTPUTS--------------------------------------------------------------------
            .output(11).aktiv = True
            .output(11).leistung = CurrentBoiler.leistung
            If CurrentBoiler.warmwasserbereitungintegriert = True Then
                .output(17).aktiv = True
                .output(17).leistung = CurrentBoiler.warmwasser_leistung
            End If

            'Sonstiges
            .output(20).aktiv = True

            '-------------------------------------------------------------------------------
            If CurrentBoiler.warmwasserbereitungintegriert = True Then
                ' With hot water, the display text joins both outputs between table strings;
                ' otherwise it shows the heating output alone.
                .output_wert_str = Format(CurrentBoiler.leistung, StringTable2.chy(643535509)) & StringTable2.chy(643499403) & Format(CurrentBoiler.warmwasser_leistung, StringTable2.chy(643535509)) & StringTable2.chy(643498663)
            Else
                .output_wert_str = Format(CurrentBoiler.leistung, StringTable2.chy(643535509))
            End If

            ' Called only after every field and flag of this slot has been set above.
            BuildPlantFlows(_ANa)
            .leistungzuranzeige = Format(CurrentBoiler.leistung, StringTable2.chy(643497179))
        End With

        ' The dialog is closed and the grid refreshed only when the dialog was used.
        If _Bearbeitung_anzeigen = True Then
            ApplicationHost.GetForms().BRIRARIX_Kessel.Close()
            RefreshPlantGrid()
        End If
    End Sub
    ''' <summary>
    ''' Purchase cost and one-time subsidy are enabled or disabled together.
    ''' </summary>
    Public Sub SetPriceFieldsEnabled(ByVal _Enabled As Boolean)
        ApplicationHost.GetForms().BRIRARIX_Kessel.TextBox4.Enabled = _Enabled
        ApplicationHost.GetForms().BoilerExtraDataDialog.TextBox11.Enabled = _Enabled
    End Sub

    ''' <summary>
    ''' Converts the Hi-based efficiency with the fuel record's Density, then derives fuel per full-load
    ''' hour. Example: output 20, Hi 0.98 and Density 1.1 give Ho ≈ 0.891 and about 22.45 per full-load
    ''' hour.
    ''' </summary>
    Public Sub ComputeBoilerEfficiency(_ANa As Integer)
        With CurrentPortfolio.anlagen(_ANa)
            '------------------------Brennstoffeinsatz Heizung------------------------------------------------------------
            .basiskessel.EfficiencyHo = .basiskessel.EfficiencyHi / PriceTable.Records(.basiskessel.brennstoff).Density
            ' Divides by the efficiency; SaveBoilerToPlant does not store a plant whose
            ' ReadBoilerForm efficiency came out as 0.
            .basiskessel.brennstoffeinsatzvollestunde = .basiskessel.leistung / .basiskessel.EfficiencyHo

            '------------------------Brennstoffeinsatz Warmwasser-------------------------------------------------------
            If .basiskessel.warmwasserbereitungintegriert = True Then
                ' Runs only with integrated hot water; otherwise the hot-water Ho fields keep
                ' their earlier values.
                .basiskessel.warmwasser_nutzungsgradho = .basiskessel.warmwasser_nutzungsgradhi / PriceTable.Records(.basiskessel.brennstoff).Density
                .basiskessel.warmwasser_brennstoffeinsatzvollestunde = .basiskessel.warmwasser_leistung / .basiskessel.warmwasser_nutzungsgradho
            End If
        End With
    End Sub

    ''' <summary>
    ''' The first query sizes ZoneModels from the count in its row. The second fills ZoneModels from index 1. Rows
    ''' beyond that count raise an error, which ends up in the message box.
    ''' </summary>
    Public Sub LoadBoilerRecords(_ANl As Integer)
        'Starte Verbindung zu DB
        Dim cn As New SQLiteConnection
        Dim cm As New SQLiteCommand
        ' The connection string is taken from Utilities2.TimeText. Open runs outside the Try, so a
        ' failure to open goes to the caller.
        cn.ConnectionString = Utilities2.TimeText
        cn.Open()
        cm.Connection = cn
        Dim r As SQLiteDataReader
        Dim i As Integer
        Try

            'Suche in DB nach max-Faktoren
            cm.CommandText = StringTable2.chy(643497156) & _ANl & StringTable2.chy(643501819)
            r = cm.ExecuteReader
            While r.Read()
                FormDataStore.Parameters(0).StorageStateIndex = r.GetInt32(0)
                ' ReDim to the count gives slots 0 to count, of which only 1 to count are filled
                ' below.
                ReDim FormDataStore.Parameters(0).ZoneModels(FormDataStore.Parameters(0).StorageStateIndex)
            End While
            r.Close()


            cm.Connection = cn
            'Lade Wärmeverbraucherdetails, wenn Anlage Verbraucher ist
            cm.CommandText = StringTable2.chy(643497088) & _ANl & StringTable2.chy(643497946)
            r = cm.ExecuteReader
            While r.Read()
                ' i starts at 0, so the first row goes to index 1.
                i += 1
                With FormDataStore.Parameters(0).ZoneModels(i)
                    .Name = r.GetString(0)
                    ' Volume is scaled by Utilities2.Balance.
                    .Volume = r.GetDecimal(1) * Utilities2.Balance
                    .Diameter = r.GetInt32(2)
                    .Height = r.GetInt32(3)
                    .Insulation = r.GetInt32(4)
                    .Material = r.GetInt32(5)
                    .Connection = r.GetInt32(6)
                    .HeatLoss = r.GetDouble(7)
                    .Location = r.GetString(8)
                    .Description = r.GetString(9)
                End With
            End While
            r.Close()
        Catch ex As Exception
            ' After an error the connection is closed here and again below; a second Close on a
            ' closed connection has no effect.
            MessageBox.Show(ex.Message)
            cn.Close()
        End Try
        cn.Close()
    End Sub
#End Region
End Module
