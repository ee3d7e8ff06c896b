''' <summary>
''' Keeps a 1-based list of pump records and moves them between an editing form, the in-memory list
''' and a SQLite database. Each record holds heating and cooling measurement points, investment and
''' running-cost items, and a template flag. CurrentPump is the shared working record:
''' ShowPumpEditor fills it, from built-in defaults or from a list entry, and writes it to the
''' BRIRARIX_Waermepumpe and BRIRARIX_Waermepumpe_Details forms; SavePumpFromForm reads the forms
''' back into it and stores a clone in PumpList. ComputeHeatingPerformance and ComputeRunningCosts
''' work only on CurrentPump, so callers copy a list entry into it first and copy it back
''' afterwards. LoadPumpsFromDatabase rebuilds PumpList for the active run, and SavePumpToDatabase
''' writes every entry, with templates under speicherid 0.
''' </summary>
Module CALDEFEN_Waermepumpe
    ''' <summary>
    ''' PumpList is used from index 1 to PumpCount. Element 0 is allocated by ReDim but never
    ''' filled, and each ReDim of the list sets its upper bound to PumpCount.
    ''' </summary>
    Public PumpList() As wpeutyp, PumpCount As Integer
    ''' <summary>
    ''' Working record shared by the editor, save and compute methods. Assigning a list entry to it
    ''' copies the scalar fields of the structure, but the array fields still refer to the same
    ''' arrays as the list entry. Stores into PumpList pass through Utilities.DeepClone.
    ''' </summary>
    Public CurrentPump As wpeutyp
    ''' <summary>
    ''' One pump record. wmess, kmess, investdetail and wartungdetail are 1-based, with their counts
    ''' in wanzahlmess, CoolingMeasurementCount, anzahlinvest and anzahlwartung. Index 0 of the
    ''' measurement arrays stays unused, while ComputeRunningCosts writes cost totals into element 0
    ''' of investdetail and wartungdetail. thleistung, CoefficientOfPerformance, coleistung and
    ''' CoolingEfficiency are recomputed from the measurement points whenever a pump is saved from
    ''' the form or loaded.
    ''' </summary>
    <Serializable()>
    Structure wpeutyp
        Dim name As String
        Dim hersteller As CALDEFEN_Hersteller.herstellertyp
        Dim Kind As Integer
        Dim macht_warmwasser As Boolean
        Dim macht_ht As Boolean
        Dim heiz_atempmin As Double
        Dim heiz_atempmax As Double
        Dim heiz_itempmin As Double
        Dim heiz_itempmax As Double
        ''' <summary>
        ''' 1-based value, stored as the selected index of ComboBox2 plus one. A value of 1 disables
        ''' TextBox26, the field that shows modulierbarbis.
        ''' </summary>
        Dim leistungsregelung As Integer
        Dim anzahlverdichter As Integer
        ''' <summary>
        ''' Kept as a fraction. The editor shows it multiplied by 100, so 0.2 appears as 20.00, and
        ''' SavePumpFromForm divides the entered text by 100.
        ''' </summary>
        Dim modulierbarbis As Double
        Dim heizstableistung As Double
        Dim ww_atempmin As Double
        Dim ww_atempmax As Double
        Dim ww_itempmin As Double
        Dim ww_itempmax As Double
        Dim co_atempmin As Double
        Dim co_atempmax As Double
        Dim co_itempmin As Double
        Dim co_itempmax As Double
        Dim wanzahlmess As Integer
        Dim CoolingMeasurementCount As Integer
        Dim wmess() As MWP_Anlagen.wp_mess_typ
        Dim kmess() As MWP_Anlagen.wp_mess_typ
        Dim coleistung As Double
        Dim thleistung As Double
        Dim CoolingEfficiency As Double
        Dim CoefficientOfPerformance As Double
        Dim anzahlinvest As Integer
        Dim anzahlwartung As Integer
        Dim investdetail() As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        Dim wartungdetail() As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        Dim IsSelected As Boolean
        ''' <summary>
        ''' When True, SavePumpToDatabase writes the pump with speicherid 0 instead of the run id.
        ''' AppendPumpCopy can clear it on a copy.
        ''' </summary>
        Dim vorlage As Boolean
    End Structure
    ''' <summary>
    ''' Fills CurrentPump according to the flags, then writes it to both forms. With vorlagelesen
    ''' and j_alt True, CurrentPump is reset and filled with built-in defaults. With vorlagelesen
    ''' True and j_alt False, a positive anzeigeid copies that list entry. With vorlagelesen False,
    ''' CurrentPump is left as it is and only the controls are refreshed. The modal dialog opens
    ''' only when vorlagelesen is True.
    ''' </summary>
    Sub ShowPumpEditor(ByVal j_alt As Boolean, ByVal vorlagelesen As Boolean, ByVal anzeigeid As Integer, ByVal vorlage As Boolean)
        Dim j_aussentemp_id As Integer, j_innentemp_id As Integer, i As Integer
        Dim tempid As Integer
        Dim tempkontrol() As Control, tempkontrol_1() As Control

        ' Loads the manufacturer list only while its count is still zero, so later calls reuse it.
        If Global.WindowsApplication1.ManufacturerList.ManufacturerCount = 0 Then
            Global.WindowsApplication1.ManufacturerList.LoadManufacturerList(0)
        End If

        CALDEFEN_Hersteller.ManufacturerList = CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste 'Wärmepumpe=Id 13


        If vorlagelesen = True Then
            If j_alt = True Then
                ' Setting the structure to Nothing resets every field to its default. Fields not
                ' assigned below, such as coleistung, heizstableistung and
                ' CoolingMeasurementCount, start at 0, and kmess stays unallocated.
                CurrentPump = Nothing
                CurrentPump.vorlage = vorlage
                CurrentPump.name = "Vito 100 -WAO"
                CurrentPump.Kind = 1 '1=Monoblock 2=splitt
                CurrentPump.macht_warmwasser = True
                CurrentPump.macht_ht = True
                CurrentPump.heiz_atempmin = -20
                CurrentPump.heiz_atempmax = 35
                CurrentPump.heiz_itempmin = 20
                CurrentPump.heiz_itempmax = 65

                ' The hot-water aussentemp range follows the heating range. The fixed hot-water
                ' and cooling ranges here are the same constants LoadPumpsFromDatabase assigns to
                ' every loaded pump.
                CurrentPump.ww_atempmin = CurrentPump.heiz_atempmin
                CurrentPump.ww_atempmax = CurrentPump.heiz_atempmax
                CurrentPump.ww_itempmin = 35
                CurrentPump.ww_itempmax = 55

                CurrentPump.co_atempmin = 10
                CurrentPump.co_atempmax = 43
                CurrentPump.co_itempmin = 7
                CurrentPump.co_itempmax = 22

                CurrentPump.anzahlinvest = 3
                ' ReDim to anzahlinvest gives indices 0 to 3. Items go into 1 to 3, and index 0 is
                ' left for the total that ComputeRunningCosts writes; with these values that total
                ' is 15000 + 2500 + 1000 = 18500.
                ReDim CurrentPump.investdetail(CurrentPump.anzahlinvest)
                With CurrentPump.investdetail(1)
                    .aktiviert = True
                    .Kind = 1
                    .bezeichnung = "Wärmepumpe"
                    ReDim .kosten(0)
                    .kosten(0) = 15000
                End With
                With CurrentPump.investdetail(2)
                    .aktiviert = True
                    .Kind = 1
                    .bezeichnung = "Montage"
                    ReDim .kosten(0)
                    .kosten(0) = 2500
                End With
                With CurrentPump.investdetail(3)
                    .aktiviert = True
                    .Kind = 1
                    .bezeichnung = "Erschließungskosten"
                    ReDim .kosten(0)
                    .kosten(0) = 1000
                End With

                CurrentPump.anzahlwartung = 1
                ' One running-cost item at index 1. Its Kind is 3, so ComputeRunningCosts adds 200
                ' / 8760 * 8760 = 200 to the total.
                ReDim CurrentPump.wartungdetail(CurrentPump.anzahlwartung)

                With CurrentPump.wartungdetail(1)
                    .aktiviert = True
                    .Kind = 3
                    .bezeichnung = "Laufende Kosten"
                    ReDim .kosten(0)
                    .kosten(0) = 200
                    .stunden = 8760
                    .ausfalldauer = 2
                End With

                CurrentPump.leistungsregelung = 2 '1=mono 2=bi 3=voll
                CurrentPump.anzahlverdichter = 1
                CurrentPump.modulierbarbis = 0.2

                CurrentPump.wanzahlmess = 4
                ' Four heating points at indices 1 to 4. A point is shown only if its temperature
                ' pair lies on the editor grid below, and all four do.
                ReDim CurrentPump.wmess(CurrentPump.wanzahlmess)
                With CurrentPump.wmess(1)
                    .aussentemp = -15
                    .innentemp = 35
                    .leistung = 6.95
                    .cop = 3.33
                End With
                With CurrentPump.wmess(2)
                    .aussentemp = -7
                    .innentemp = 35
                    .leistung = 7.42
                    .cop = 3.6
                End With
                With CurrentPump.wmess(3)
                    .aussentemp = 2
                    .innentemp = 35
                    .leistung = 7.21
                    .cop = 5
                End With
                With CurrentPump.wmess(4)
                    .aussentemp = 2
                    .innentemp = 55
                    .leistung = 5.21
                    .cop = 4
                End With


                ' These match point 3 (aussentemp 2, innentemp 35), which is the point
                ' ComputeHeatingPerformance picks first, so a later recompute yields the same
                ' values.
                CurrentPump.thleistung = 7.21
                CurrentPump.CoefficientOfPerformance = 5


            Else
                ' With anzeigeid 0 and j_alt True not set, CurrentPump keeps whatever it held
                ' before this call.
                If anzeigeid > 0 Then
                    'vorhandene Wärmepumpe lesen
                    CurrentPump = PumpList(anzeigeid)
                End If
            End If
        End If

        With BRIRARIX_Waermepumpe
            ' Label26 carries the list index of the record being edited. SavePumpFromForm reads it
            ' back, and 0 there means the record is appended.
            .Label26.Text = CStr(anzeigeid)
            .KindOptionButton.Checked = True
            .Text = "Wärmepumpenauswahl:  " & CurrentPump.name
            .NameTextBox.Text = CurrentPump.name
            ' Makes the pump's manufacturer the current one, which ShowManufacturerName displays
            ' and SavePumpFromForm later copies back.
            CALDEFEN_Hersteller.CurrentManufacturer = CurrentPump.hersteller
            ShowManufacturerName()
            .HeatingPowerTextBox.Text = Format(CurrentPump.thleistung, "0.00")
            .TextBox3.Text = Format(CurrentPump.CoefficientOfPerformance, "0.00")
            .CoolingPowerTextBox.Text = Format(CurrentPump.coleistung, "0.00")
            .TextBox8.Text = Format(CurrentPump.CoolingEfficiency, "0.00")

            .TextBox11.Text = Format(CurrentPump.heizstableistung, "0.00")


            Dim tempcombo As ComboBox
            tempcombo = .ComboBox2
            ' The three choices are added only while the combo box is empty, so repeated calls do
            ' not duplicate them.
            If tempcombo.Items.Count = 0 Then
                tempcombo.Items.Add(StringTable.TextTable433(FormTextLoader.StepCounter))
                tempcombo.Items.Add(StringTable.TextTable434(FormTextLoader.StepCounter))
                tempcombo.Items.Add(StringTable.TextTable435(FormTextLoader.StepCounter))
            End If
            ' leistungsregelung 1 to 3 maps to index 0 to 2. Index 0 disables TextBox26; any other
            ' index enables it, including -1 from a leistungsregelung of 0.
            tempcombo.SelectedIndex = CurrentPump.leistungsregelung - 1
            If tempcombo.SelectedIndex = 0 Then
                BRIRARIX_Waermepumpe.TextBox26.Enabled = False
            Else
                BRIRARIX_Waermepumpe.TextBox26.Enabled = True
            End If
            tempcombo = Nothing

            tempcombo = .ComboBox3
            If tempcombo.Items.Count = 0 Then
                For i = 1 To 9
                    tempcombo.Items.Add(CStr(i))
                Next i
            End If
            ' Counts above 9 leave the previous selection in place. A count of 0 gives index -1,
            ' which clears the selection.
            If CurrentPump.anzahlverdichter <= 9 Then tempcombo.SelectedIndex = CurrentPump.anzahlverdichter - 1
            tempcombo = Nothing


            ' Shown in hundredths, so 0.2 becomes 20.00.
            .TextBox26.Text = Format(CurrentPump.modulierbarbis * 100, "0.00")
            .CheckBox1.Checked = CurrentPump.macht_warmwasser
            .CheckBox2.Checked = CurrentPump.macht_ht

            .TextBox4.Text = Format(CurrentPump.heiz_itempmin, "0.00") 'Temp minimal
            .MaxFlowTempTextBox.Text = Format(CurrentPump.heiz_itempmax, "0.00") 'Temp maximal
            .TextBox10.Text = Format(CurrentPump.heiz_atempmin, "0.00") 'Temp minimal
            .TextBox9.Text = Format(CurrentPump.heiz_atempmax, "0.00") 'Temp maximal


            ' The cost and hour lists are handed to MaintenanceListModule, which fills the two
            ' list views. SavePumpFromForm later takes the edited items back from its CostItems
            ' and HourItems.
            MaintenanceListModule.BindCostList(.ListView10, CurrentPump.anzahlinvest, CurrentPump.investdetail, .Label60, 1)
            MaintenanceListModule.PopulateCostList()
            MaintenanceListModule.BindHourList(BRIRARIX_Waermepumpe.ListView8, CurrentPump.anzahlwartung, CurrentPump.wartungdetail, 1)
            MaintenanceListModule.PopulateHourList()

            ' Sets the list-item buttons to enabled or disabled according to the current
            ' selection.
            UpdateListButtons()

        End With


        'Messergebnisse einlesen


        Dim j_aussentemp() As Double, j_innentemp() As Double
        ReDim tempkontrol(0)
        ReDim tempkontrol_1(0)
        tempid = 0

        'heizung
        j_aussentemp = {0, -20, -15, -10, -7, -5, 2, 7, 10, 20, 30, 35}
        ' Grid axes carry a dummy element 0 so the 1-based ids index them directly. The 11
        ' aussentemp values by 6 innentemp values give 66 heating cells. ReadMeasurementTables
        ' uses the same values to turn cell numbers back into temperatures.
        j_innentemp = {0, 35, 45, 55, 60, 65, 70}

        With BRIRARIX_Waermepumpe_Details
            ' Heating cells are numbered row by row: tempid = 1000 + (innentemp index - 1) * 11 +
            ' aussentemp index for power, plus 1000 more for the cop value. For example, innentemp
            ' 45 (index 2) with aussentemp 2 (index 6) gives 1017 and 2017.
            tempid = 1000
            For j_innentemp_id = 1 To UBound(j_innentemp)
                For j_aussentemp_id = 1 To UBound(j_aussentemp)
                    tempid = tempid + 1
                    tempkontrol = .Controls.Find(StringTable2.chy(643494333) & tempid, True)
                    tempkontrol_1 = .Controls.Find(StringTable2.chy(643494333) & (tempid + 1000), True)
                    ' Each cell is cleared first, so a cell without a matching point ends up empty
                    ' rather than keeping text from the pump shown before.
                    tempkontrol(0).Text = ""
                    tempkontrol_1(0).Text = ""
                    ' The first point with exactly this temperature pair fills the cell. Later
                    ' duplicates, and points whose temperatures are not on the grid, are not
                    ' shown.
                    For i = 1 To CurrentPump.wanzahlmess
                        If CurrentPump.wmess(i).aussentemp = j_aussentemp(j_aussentemp_id) And CurrentPump.wmess(i).innentemp = j_innentemp(j_innentemp_id) Then
                            tempkontrol(0).Text = Format(CurrentPump.wmess(i).leistung, "0.00")
                            tempkontrol_1(0).Text = Format(CurrentPump.wmess(i).cop, "0.00")
                            Exit For
                        End If
                    Next i

                Next j_aussentemp_id
            Next j_innentemp_id

            'kuehlung
            j_aussentemp = {0, 20, 25, 27, 30, 35}
            j_innentemp = {0, 18, 7}

            ' Cooling cells run from 3001 to 3010 for power and from 4001 to 4010 for cop, with 5
            ' aussentemp values by 2 innentemp values. innentemp 18 forms the first row and 7 the
            ' second.
            tempid = 3000
            For j_innentemp_id = 1 To UBound(j_innentemp)
                For j_aussentemp_id = 1 To UBound(j_aussentemp)
                    tempid = tempid + 1
                    tempkontrol = .Controls.Find(StringTable2.chy(643494333) & tempid, True)
                    tempkontrol_1 = .Controls.Find(StringTable2.chy(643494333) & (tempid + 1000), True)
                    tempkontrol(0).Text = ""
                    tempkontrol_1(0).Text = ""
                    For i = 1 To CurrentPump.CoolingMeasurementCount
                        If CurrentPump.kmess(i).aussentemp = j_aussentemp(j_aussentemp_id) And CurrentPump.kmess(i).innentemp = j_innentemp(j_innentemp_id) Then
                            tempkontrol(0).Text = Format(CurrentPump.kmess(i).leistung, "0.00")
                            tempkontrol_1(0).Text = Format(CurrentPump.kmess(i).cop, "0.00")
                            Exit For
                        End If
                    Next i

                Next j_aussentemp_id
            Next j_innentemp_id
        End With


        ' When vorlagelesen is False, only the controls are refreshed and no dialog is opened
        ' here.
        If vorlagelesen = True Then
            BRIRARIX_Waermepumpe.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Reads the editor back into CurrentPump and, unless Utilities2.IsLocked is True after the
    ''' numeric fields are parsed, stores it in PumpList. IsLocked is cleared first, so only a
    ''' change made during these parses blocks the save. When the save is blocked, a message is
    ''' shown, the form stays open and PumpList is untouched, though CurrentPump already holds the
    ''' fields read so far.
    ''' </summary>
    Sub SavePumpFromForm()
        Dim tempid As Integer
        Utilities2.IsLocked = False
        CurrentPump.name = BRIRARIX_Waermepumpe.NameTextBox.Text
        CurrentPump.hersteller = CALDEFEN_Hersteller.CurrentManufacturer

        CurrentPump.heizstableistung = NumericParsing.ParseDouble(BRIRARIX_Waermepumpe.TextBox11.Text)
        ' Adding one to the selected index reverses the mapping in ShowPumpEditor. With no
        ' selection (-1), the value becomes 0.
        CurrentPump.leistungsregelung = BRIRARIX_Waermepumpe.ComboBox2.SelectedIndex + 1
        CurrentPump.anzahlverdichter = BRIRARIX_Waermepumpe.ComboBox3.SelectedIndex + 1
        ' Entered in hundredths, so 20 becomes 0.2.
        CurrentPump.modulierbarbis = NumericParsing.ParseDouble(BRIRARIX_Waermepumpe.TextBox26.Text) / 100
        CurrentPump.macht_warmwasser = BRIRARIX_Waermepumpe.CheckBox1.Checked
        CurrentPump.macht_ht = BRIRARIX_Waermepumpe.CheckBox2.Checked
        CurrentPump.heiz_itempmin = NumericParsing.ParseDouble(BRIRARIX_Waermepumpe.TextBox4.Text)
        CurrentPump.heiz_itempmax = NumericParsing.ParseDouble(BRIRARIX_Waermepumpe.MaxFlowTempTextBox.Text)

        CurrentPump.heiz_atempmin = NumericParsing.ParseDouble(BRIRARIX_Waermepumpe.TextBox10.Text)
        CurrentPump.heiz_atempmax = NumericParsing.ParseDouble(BRIRARIX_Waermepumpe.TextBox9.Text)

        If Utilities2.IsLocked = True Then
            MsgBox(StringResources.del(FormTextLoader.StepCounter), MsgBoxStyle.Critical, BRIRARIX_Waermepumpe.Text)
        Else
            CurrentPump.anzahlinvest = MaintenanceListModule.CostItemCount
            ' Cost and hour items are taken from MaintenanceListModule, which holds the lists
            ' edited in the form.
            CurrentPump.investdetail = CType(Utilities.DeepClone(MaintenanceListModule.CostItems), CALDEFEN_Anlagen.wartunggeneraldetailtyp())
            CurrentPump.anzahlwartung = MaintenanceListModule.HourItemCount
            CurrentPump.wartungdetail = CType(Utilities.DeepClone(MaintenanceListModule.HourItems), CALDEFEN_Anlagen.wartunggeneraldetailtyp())

            ' ComputeRunningCosts runs before ReadMeasurementTables and ComputeHeatingPerformance.
            ' A Kind 2 running-cost item is therefore scaled by the thleistung CurrentPump held
            ' before this save, while the power and cop summaries reflect the grid as just read.
            ComputeRunningCosts()
            ReadMeasurementTables()
            ComputeHeatingPerformance()

            ' Label26 holds the index set by ShowPumpEditor. A value of 0 appends: with PumpCount
            ' 3, the list grows to 4 and the record goes to index 4. Any other value overwrites
            ' that entry.
            tempid = BRIRARIX_Waermepumpe.Label26.Text
            If tempid = 0 Then
                PumpCount = PumpCount + 1
                ReDim Preserve PumpList(PumpCount)
                PumpList(PumpCount) = CType(Utilities.DeepClone(CurrentPump), wpeutyp)
            Else
                PumpList(tempid) = CType(Utilities.DeepClone(CurrentPump), wpeutyp)
            End If


            ' HeatPumpGridLoader.ApplyFilters is called after the list has changed and before the
            ' editor is hidden.
            HeatPumpGridLoader.ApplyFilters()
            BRIRARIX_Waermepumpe.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Copies summary values from the details form to the main editor and hides the details form.
    ''' Only TextBox1006 and TextBox2006 are checked for non-numeric text; if either check fails, a
    ''' message appears and nothing is copied.
    ''' </summary>
    Sub UpdatePriceSummary()
        If (BRIRARIX_Waermepumpe_Details.TextBox1006.Text <> "" And Not IsNumeric(BRIRARIX_Waermepumpe_Details.TextBox1006.Text)) Or (BRIRARIX_Waermepumpe_Details.TextBox2006.Text <> "" And Not IsNumeric(BRIRARIX_Waermepumpe_Details.TextBox2006.Text)) Then
            MsgBox("Eingabefehler! Es können nur Zahlen verwendet werden!", MsgBoxStyle.Critical, BRIRARIX_Waermepumpe.Text)
        Else
            ' If both are filled they are used; otherwise TextBox1007 and TextBox2007 are copied
            ' as they are, even when empty. In the tempid numbering of ShowPumpEditor, offset 6 of
            ' the first heating row is aussentemp 2 at innentemp 35, offset 7 is aussentemp 7, and
            ' offset 5 of the first cooling row is aussentemp 35 at innentemp 18.
            If BRIRARIX_Waermepumpe_Details.TextBox1006.Text <> "" And BRIRARIX_Waermepumpe_Details.TextBox2006.Text <> "" Then
                BRIRARIX_Waermepumpe.HeatingPowerTextBox.Text = BRIRARIX_Waermepumpe_Details.TextBox1006.Text 'heizleistung
                BRIRARIX_Waermepumpe.TextBox3.Text = BRIRARIX_Waermepumpe_Details.TextBox2006.Text 'heizcop
            Else
                BRIRARIX_Waermepumpe.HeatingPowerTextBox.Text = BRIRARIX_Waermepumpe_Details.TextBox1007.Text 'heizleistung
                BRIRARIX_Waermepumpe.TextBox3.Text = BRIRARIX_Waermepumpe_Details.TextBox2007.Text 'heizcop
            End If

            BRIRARIX_Waermepumpe.CoolingPowerTextBox.Text = BRIRARIX_Waermepumpe_Details.TextBox3005.Text 'kuehleistung
            BRIRARIX_Waermepumpe.TextBox8.Text = BRIRARIX_Waermepumpe_Details.TextBox4005.Text 'kuehleer
            BRIRARIX_Waermepumpe_Details.Hide()
        End If


    End Sub

    ''' <summary>
    ''' Derives the summary figures of CurrentPump from its measurement points. Heating takes the
    ''' point at innentemp 35 and aussentemp 2, and falls back to innentemp 35 and aussentemp 7 only
    ''' if that yields no power. Cooling takes the point at innentemp 18 and aussentemp 35. For the
    ''' built-in default pump, point 3 gives thleistung 7.21 and CoefficientOfPerformance 5.
    ''' </summary>
    Sub ComputeHeatingPerformance()
        Dim i As Integer
        With CurrentPump
            ' A pump no longer holding its standard points has none of their values.
            .thleistung = 0
            .CoefficientOfPerformance = 0
            .coleistung = 0
            .CoolingEfficiency = 0
            For i = 1 To .wanzahlmess
                If .wmess(i).innentemp = 35 And .wmess(i).aussentemp = 2 Then
                    CurrentPump.thleistung = .wmess(i).leistung
                    CurrentPump.CoefficientOfPerformance = .wmess(i).cop
                    Exit For
                End If
            Next i
            ' The test is on the value, not on whether a point was found, so a matching point with
            ' power 0 also leads to the fallback.
            If CurrentPump.thleistung = 0 Then 'kein Wert gefunden
                For i = 1 To .wanzahlmess
                    If .wmess(i).innentemp = 35 And .wmess(i).aussentemp = 7 Then
                        CurrentPump.thleistung = .wmess(i).leistung
                        CurrentPump.CoefficientOfPerformance = .wmess(i).cop
                        Exit For
                    End If
                Next i
            End If
        End With
        With CurrentPump
            ' Cooling has no fallback. With no point at innentemp 18 and aussentemp 35, coleistung
            ' and CoolingEfficiency remain 0.
            For i = 1 To .CoolingMeasurementCount
                If .kmess(i).innentemp = 18 And .kmess(i).aussentemp = 35 Then
                    CurrentPump.coleistung = .kmess(i).leistung
                    CurrentPump.CoolingEfficiency = .kmess(i).cop
                    Exit For
                End If
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds wmess and kmess of CurrentPump from the grid on the details form, replacing all
    ''' previous points. Cells are visited by running number and kept only when both the power and
    ''' cop texts are numeric and above 0. The running number is turned back into a temperature pair
    ''' using the same axis values that ShowPumpEditor uses.
    ''' </summary>
    Sub ReadMeasurementTables()
        Dim j_aussentemp() As Double, j_innentemp() As Double
        Dim j_aussentemp_id As Integer
        Dim tempkontrol(0) As Control
        Dim tempkontrol_1(0) As Control
        Dim j_cop As Double
        Dim j_innentemp_id As Integer
        Dim j_leistung As Double
        Dim i As Integer

        'heizung
        j_aussentemp = {0, -20, -15, -10, -7, -5, 2, 7, 10, 20, 30, 35}
        j_innentemp = {0, 35, 45, 55, 60, 65, 70}

        ' The count is reset and the array cut down to element 0. The array then grows by one with
        ' ReDim Preserve for each kept cell, so indices 1 to wanzahlmess are filled without gaps.
        CurrentPump.wanzahlmess = 0
        ReDim CurrentPump.wmess(CurrentPump.wanzahlmess)
        ' 66 = 11 aussentemp values times 6 innentemp values.
        For i = 1 To 66
            j_leistung = 0
            j_cop = 0
            ' Control names are a fixed prefix plus the running number formatted with a fixed
            ' pattern, and the first control found is used.
            tempkontrol = BRIRARIX_Waermepumpe_Details.Controls.Find(StringTable2.chy(643493969) & Format(i, StringTable2.chy(643493958)), True)
            tempkontrol_1 = BRIRARIX_Waermepumpe_Details.Controls.Find(StringTable2.chy(643493944) & Format(i, StringTable2.chy(643493958)), True)
            If IsNumeric(tempkontrol(0).Text) Then
                j_leistung = CDbl(tempkontrol(0).Text)
            End If
            If IsNumeric(tempkontrol_1(0).Text) Then
                j_cop = CDbl(tempkontrol_1(0).Text)
            End If
            ' A cell with only one of the two values, or with a value of 0 or below, is dropped.
            If j_leistung > 0 And j_cop > 0 Then
                CurrentPump.wanzahlmess = CurrentPump.wanzahlmess + 1
                ReDim Preserve CurrentPump.wmess(CurrentPump.wanzahlmess)
                ' Maps i to the grid: aussentemp index = i Mod 11, with 0 turned into 11, and
                ' innentemp index = (i - 1) \ 11 + 1. For example, i = 17 gives index 6
                ' (aussentemp 2) and 16 \ 11 + 1 = 2 (innentemp 45). i = 22 gives 0, turned into
                ' 11 (aussentemp 35), still at innentemp 45.
                j_aussentemp_id = i Mod UBound(j_aussentemp)
                If j_aussentemp_id = 0 Then
                    j_aussentemp_id = UBound(j_aussentemp)
                End If
                j_innentemp_id = (i - 1) \ UBound(j_aussentemp) + 1
                CurrentPump.wmess(CurrentPump.wanzahlmess).aussentemp = j_aussentemp(j_aussentemp_id)
                CurrentPump.wmess(CurrentPump.wanzahlmess).innentemp = j_innentemp(j_innentemp_id)
                CurrentPump.wmess(CurrentPump.wanzahlmess).leistung = j_leistung
                CurrentPump.wmess(CurrentPump.wanzahlmess).cop = j_cop
            End If
        Next i

        'kuehlung
        j_aussentemp = {0, 20, 25, 27, 30, 35}
        ' 10 cooling cells = 5 aussentemp values times 2 innentemp values.
        j_innentemp = {0, 18, 7}

        CurrentPump.CoolingMeasurementCount = 0
        ReDim CurrentPump.kmess(CurrentPump.CoolingMeasurementCount)
        For i = 1 To 10
            j_leistung = 0
            j_cop = 0
            tempkontrol = BRIRARIX_Waermepumpe_Details.Controls.Find(StringTable2.chy(643493929) & Format(i, StringTable2.chy(643493958)), True)
            tempkontrol_1 = BRIRARIX_Waermepumpe_Details.Controls.Find(StringTable2.chy(643493918) & Format(i, StringTable2.chy(643493958)), True)
            If IsNumeric(tempkontrol(0).Text) Then
                j_leistung = CDbl(tempkontrol(0).Text)
            End If
            If IsNumeric(tempkontrol_1(0).Text) Then
                j_cop = CDbl(tempkontrol_1(0).Text)
            End If
            If j_leistung > 0 And j_cop > 0 Then
                CurrentPump.CoolingMeasurementCount = CurrentPump.CoolingMeasurementCount + 1
                ReDim Preserve CurrentPump.kmess(CurrentPump.CoolingMeasurementCount)
                ' Same mapping with 5 columns: i = 7 gives 7 Mod 5 = 2 (aussentemp 25) and 6 \ 5 +
                ' 1 = 2 (innentemp 7).
                j_aussentemp_id = i Mod UBound(j_aussentemp)
                If j_aussentemp_id = 0 Then
                    j_aussentemp_id = UBound(j_aussentemp)
                End If
                j_innentemp_id = (i - 1) \ UBound(j_aussentemp) + 1
                CurrentPump.kmess(CurrentPump.CoolingMeasurementCount).aussentemp = j_aussentemp(j_aussentemp_id)
                CurrentPump.kmess(CurrentPump.CoolingMeasurementCount).innentemp = j_innentemp(j_innentemp_id)
                CurrentPump.kmess(CurrentPump.CoolingMeasurementCount).leistung = j_leistung
                CurrentPump.kmess(CurrentPump.CoolingMeasurementCount).cop = j_cop
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Appends a clone of entry anzeigeid as the new last entry. With vorlageweg True, the copy's
    ''' vorlage flag is cleared, so it is saved under the run id. For example, PumpCount 3 with
    ''' anzeigeid 2 gives PumpCount 4 and PumpList(4) built from entry 2.
    ''' </summary>
    Sub AppendPumpCopy(ByVal anzeigeid As Integer, ByVal vorlageweg As Boolean)
        PumpCount = PumpCount + 1
        ReDim Preserve PumpList(PumpCount)
        PumpList(PumpCount) = CType(Utilities.DeepClone(PumpList(anzeigeid)), wpeutyp)
        If vorlageweg = True Then
            PumpList(PumpCount).vorlage = False
        End If
    End Sub

    ''' <summary>
    ''' Removes entry anzeigeid by shifting each later entry down one place, then dropping the last
    ''' slot. For example, PumpCount 4 with anzeigeid 2 copies 3 to 2 and 4 to 3, clears 4 and
    ''' shrinks the list to 3. Removing the last entry skips the loop. anzeigeid must lie between 1
    ''' and PumpCount.
    ''' </summary>
    Sub RemovePump(ByVal anzeigeid As Integer)
        Dim i As Integer
        For i = anzeigeid To PumpCount - 1
            PumpList(i) = CType(Utilities.DeepClone(PumpList(i + 1)), wpeutyp)
        Next i
        PumpList(PumpCount) = Nothing
        PumpCount = PumpCount - 1
        ReDim Preserve PumpList(PumpCount)
    End Sub

    ''' <summary>
    ''' Writes totals into element 0 of CurrentPump.investdetail and wartungdetail, so both arrays
    ''' must already be allocated, and each activated item needs a kosten array. Only items with
    ''' aktiviert True count. Investment items add kosten(0) unchanged.
    ''' </summary>
    Sub ComputeRunningCosts()
        Dim tempid As Integer

        ' Assigning a new one-element array restarts the sum at 0 on every call.
        CurrentPump.investdetail(0).kosten = {0}

        For tempid = 1 To CurrentPump.anzahlinvest
            If CurrentPump.investdetail(tempid).aktiviert = True Then
                CurrentPump.investdetail(0).kosten(0) = CurrentPump.investdetail(0).kosten(0) + CurrentPump.investdetail(tempid).kosten(0)
            End If
        Next tempid

        CurrentPump.wartungdetail(0).kosten = {0}

        ' Each running-cost item is divided by its stunden and then scaled by Kind: Kind 1 is
        ' multiplied by 5000, Kind 2 by thleistung times 3500, Kind 3 by 8760 and Kind 4 by 3500.
        ' Any other Kind adds nothing. For example, Kind 4 with kosten 100 and stunden 1750 adds
        ' 100 * 3500 / 1750 = 200; the same item as Kind 2 with thleistung 7.21 adds 1442.
        For tempid = 1 To CurrentPump.anzahlwartung
            If CurrentPump.wartungdetail(tempid).aktiviert = True Then
                Select Case CurrentPump.wartungdetail(tempid).Kind
                    Case 1
                        'Pauschale Kosten für kWh (vollst)
                        CurrentPump.wartungdetail(0).kosten(0) = CurrentPump.wartungdetail(0).kosten(0) + CurrentPump.wartungdetail(tempid).kosten(0) * 5000 / CurrentPump.wartungdetail(tempid).stunden
                    Case 2
                        ' Kind 2 is the only case that depends on the pump's power, so its result
                        ' changes whenever thleistung does.
                        CurrentPump.wartungdetail(0).kosten(0) = CurrentPump.wartungdetail(0).kosten(0) + CurrentPump.thleistung * CurrentPump.wartungdetail(tempid).kosten(0) * 3500 / CurrentPump.wartungdetail(tempid).stunden
                    Case 3
                        CurrentPump.wartungdetail(0).kosten(0) = CurrentPump.wartungdetail(0).kosten(0) + CurrentPump.wartungdetail(tempid).kosten(0) / CurrentPump.wartungdetail(tempid).stunden * 8760
                    Case 4
                        CurrentPump.wartungdetail(0).kosten(0) = CurrentPump.wartungdetail(0).kosten(0) + CurrentPump.wartungdetail(tempid).kosten(0) * 3500 / CurrentPump.wartungdetail(tempid).stunden
                End Select

            End If
        Next tempid


    End Sub

    ''' <summary>
    ''' Writes every entry of PumpList for run rechnungid. First, five commands built from
    ''' StringTable2 texts and rechnungid run in one connection session. Then, for each pump, the
    ''' pump row, its heating and cooling measurement rows and its cost and hour items are written.
    ''' On an exception, the message is shown, the connection is closed and the remaining pumps are
    ''' skipped, while rows already written stay.
    ''' </summary>
    Sub SavePumpToDatabase(ByVal rechnungid As Integer)
        Dim neueid As Long
        Dim befehl As SQLite.SQLiteCommand
        Dim verbindung As New SQLite.SQLiteConnection
        befehl = New SQLite.SQLiteCommand
        ' Utilities2.TimeText supplies the connection string.
        verbindung.ConnectionString = Utilities2.TimeText
        befehl.Connection = verbindung
        Dim i As Integer
        Dim zeile As SQLite.SQLiteDataReader
        Dim speicherid As Integer, pumpid As Integer
        Try
            verbindung.Open()
            ' Each command runs through ExecuteReader and its reader is closed at once; no rows
            ' are read from these five.
            befehl.CommandText = StringTable2.chy(643493903) & CStr(rechnungid) & ";"
            zeile = befehl.ExecuteReader
            zeile.Close()
            befehl.CommandText = StringTable2.chy(643494110) & CStr(rechnungid) & StringTable2.chy(643494060)
            zeile = befehl.ExecuteReader
            zeile.Close()
            befehl.CommandText = StringTable2.chy(643494036) & CStr(rechnungid) & StringTable2.chy(643494060)
            zeile = befehl.ExecuteReader
            zeile.Close()
            befehl.CommandText = StringTable2.chy(643494753) & CStr(rechnungid) & StringTable2.chy(643494060)
            zeile = befehl.ExecuteReader
            zeile.Close()
            befehl.CommandText = StringTable2.chy(643494701) & CStr(rechnungid) & StringTable2.chy(643494060)
            zeile = befehl.ExecuteReader
            zeile.Close()
            verbindung.Close()

            For pumpid = 1 To PumpCount
                With PumpList(pumpid)
                    ' Templates are written with speicherid 0 and all other pumps with the run id.
                    ' The same value goes with the measurement rows and the cost and hour items.
                    If .vorlage = True Then
                        speicherid = 0
                    Else
                        speicherid = rechnungid
                    End If
                    verbindung.Open()
                    ' A manufacturer number of 0 is first saved through CALDEFEN_Hersteller, and
                    ' the returned id is stored negated. Because the With works on the array
                    ' element itself, the new number also stays in PumpList.
                    If .hersteller.nummer = 0 Then
                        CALDEFEN_Hersteller.CurrentManufacturer = .hersteller
                        .hersteller.nummer = -CALDEFEN_Hersteller.SaveManufacturerAndGetId()
                    End If
                    ' Numeric fields go through Format with a fixed pattern and a Replace of one
                    ' text with another. Booleans go in as CByte values, which are 255 for True
                    ' and 0 for False.
                    befehl.CommandText = StringTable2.chy(643494908) & Utilities2.NormalizeText(.name) &
                        StringTable2.chy(643509791) & CStr(.Kind) &
                        StringTable2.chy(643509791) & CStr(CByte(.macht_warmwasser)) &
                        StringTable2.chy(643509791) & CStr(CByte(.macht_ht)) &
                        StringTable2.chy(643509791) & Replace(Format(.heiz_atempmin, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                        StringTable2.chy(643509791) & Replace(Format(.heiz_atempmax, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                        StringTable2.chy(643509791) & Replace(Format(.heiz_itempmin, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                        StringTable2.chy(643509791) & Replace(Format(.heiz_itempmax, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                        StringTable2.chy(643509791) & Replace(Format(.heizstableistung, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                        StringTable2.chy(643509791) & Replace(Format(.modulierbarbis, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                        StringTable2.chy(643509791) & CStr(.hersteller.nummer) &
                        StringTable2.chy(643509791) & CStr(speicherid) &
                        StringTable2.chy(643509791) & CStr(.leistungsregelung) &
                        StringTable2.chy(643509791) & CStr(.anzahlverdichter) &
                        StringTable2.chy(643510001)
                    zeile = befehl.ExecuteReader
                    zeile.Close()

                    ' The first column of the last row this query returns becomes neueid. That id
                    ' is passed with the measurement rows and with the cost and hour items.
                    befehl.CommandText = StringTable2.chy(643497354)
                    zeile = befehl.ExecuteReader
                    Do While zeile.Read
                        neueid = zeile.GetInt32(0)
                    Loop
                    zeile.Close()

                    For i = 1 To .wanzahlmess
                        With .wmess(i)
                            ' The trailing 1 marks heating rows, which LoadPumpsFromDatabase reads
                            ' back with was=1.
                            befehl.CommandText = StringTable2.chy(643494454) & CStr(speicherid) &
                                StringTable2.chy(643509791) & CStr(neueid) &
                                StringTable2.chy(643509791) & Replace(Format(.aussentemp, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & Replace(Format(.innentemp, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & Replace(Format(.leistung, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & Replace(Format(.cop, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & 1 &
                                StringTable2.chy(643510001)
                        End With
                        zeile = befehl.ExecuteReader
                        zeile.Close()
                    Next i

                    For i = 1 To .CoolingMeasurementCount
                        With .kmess(i)
                            ' The trailing 2 marks cooling rows, which are read back with was=2.
                            befehl.CommandText = StringTable2.chy(643494454) & CStr(speicherid) &
                                StringTable2.chy(643509791) & CStr(neueid) &
                                StringTable2.chy(643509791) & Replace(Format(.aussentemp, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & Replace(Format(.innentemp, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & Replace(Format(.leistung, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & Replace(Format(.cop, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695)) &
                                StringTable2.chy(643509791) & 2 &
                                StringTable2.chy(643510001)
                        End With
                        zeile = befehl.ExecuteReader
                        zeile.Close()
                    Next i
                End With
                ' The connection is closed before the cost and hour items are saved.
                ' MaintenanceListModule is given the pump's own arrays as its current lists and
                ' keeps them after this loop.
                verbindung.Close()

                MaintenanceListModule.CostItems = PumpList(pumpid).investdetail
                MaintenanceListModule.SaveCostItems(StringTable2.chy(643494608), neueid, speicherid)
                MaintenanceListModule.HourItems = PumpList(pumpid).wartungdetail
                MaintenanceListModule.SaveHourItems(StringTable2.chy(643494590), neueid, speicherid)
            Next pumpid
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            verbindung.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds PumpList for FormDataStore.State.ActiveRunId from the database. The row count sets
    ''' PumpCount and the list size; with no rows, PumpCount becomes 0 and the method returns
    ''' without resizing PumpList. Rows are read in position order, and each pump gets its
    ''' measurement points, cost and hour items and manufacturer details. The summary figures and
    ''' cost totals are then computed through CurrentPump, which ends up holding the last pump read.
    ''' </summary>
    Sub LoadPumpsFromDatabase()
        Dim tempint As Integer
        AnlagenView.LoadAnlagen()
        Dim verbindung As New SQLite.SQLiteConnection
        Dim befehl As New SQLite.SQLiteCommand
        Dim befehl_mess As New SQLite.SQLiteCommand
        Dim zeile As SQLite.SQLiteDataReader
        Dim zeile_mess As SQLite.SQLiteDataReader
        Dim tempid As Long

        CALDEFEN_Hersteller.ManufacturerList = CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste 'Wärmepumpe=Id 13

        verbindung.ConnectionString = Utilities2.TimeText
        Try
            verbindung.Open()
            befehl.Connection = verbindung
            befehl.CommandText = "SELECT count(*) FROM heizung_waermepumpe WHERE rechnungid=" & FormDataStore.State.ActiveRunId & ";"
            zeile = befehl.ExecuteReader
            Do While zeile.Read
                PumpCount = zeile.GetInt32(0)
            Loop
            zeile.Close()

            If PumpCount > 0 Then
                ' A fresh ReDim gives default elements, so the measurement counts start at 0
                ' before the increments below.
                ReDim PumpList(PumpCount)
            Else
                verbindung.Close()
                Exit Sub
            End If

            befehl.CommandText = "SELECT * FROM heizung_waermepumpe WHERE rechnungid=" & FormDataStore.State.ActiveRunId & " ORDER BY position;"
            zeile = befehl.ExecuteReader
            Do While zeile.Read
                tempint = tempint + 1
                With PumpList(tempint)
                    ' Column 0 is the row id, used below to fetch measurements and cost items.
                    tempid = zeile.GetInt32(0)
                    .name = zeile.GetString(1)
                    .Kind = zeile.GetInt32(2)
                    .macht_warmwasser = zeile.GetBoolean(3)
                    .macht_ht = zeile.GetBoolean(4)
                    .heiz_atempmin = zeile.GetDouble(5)
                    .heiz_atempmax = zeile.GetDouble(6)
                    .heiz_itempmin = zeile.GetDouble(7)
                    .heiz_itempmax = zeile.GetDouble(8)

                    ' Hot-water and cooling ranges are not read from the row. They get the same
                    ' fixed values as the default pump in ShowPumpEditor.
                    .ww_atempmin = .heiz_atempmin
                    .ww_atempmax = .heiz_atempmax
                    .ww_itempmin = 35
                    .ww_itempmax = 55

                    .co_atempmin = 10
                    .co_atempmax = 43
                    .co_itempmin = 7
                    .co_itempmax = 22

                    .heizstableistung = zeile.GetDouble(9)
                    .modulierbarbis = zeile.GetDouble(10)
                    .hersteller.nummer = zeile.GetInt32(11)
                    ' -GetBoolean gives 1 for True and 0 for False, and only 0 equals False. So
                    ' vorlage is set when column 12 reads False; otherwise it keeps its default of
                    ' False.
                    If -zeile.GetBoolean(12) = False Then
                        .vorlage = True
                    End If
                    .leistungsregelung = zeile.GetInt32(13)
                    .anzahlverdichter = zeile.GetInt32(14)
                    ' Loads manufacturer details by number, with 13 as the first argument, into
                    ' CALDEFEN_Hersteller.CurrentManufacturer. The clone then replaces the whole
                    ' hersteller field, including the number set just before.
                    CALDEFEN_Hersteller.LoadManufacturerDetails(13, .hersteller.nummer)

                    .hersteller = CType(Utilities.DeepClone(CALDEFEN_Hersteller.CurrentManufacturer), CALDEFEN_Hersteller.herstellertyp)
                End With

                befehl_mess.Connection = verbindung
                ' Heating points are the rows with was=1 for this pump's id, appended in the order
                ' the query returns them.
                befehl_mess.CommandText = "SELECT * FROM heizung_waermepumpe_messung_waermepumpe WHERE was=1 AND id=" & CStr(tempid) & ";"
                zeile_mess = befehl_mess.ExecuteReader
                Do While zeile_mess.Read
                    With PumpList(tempint)
                        .wanzahlmess = .wanzahlmess + 1
                        ReDim Preserve .wmess(.wanzahlmess)
                        With .wmess(.wanzahlmess)
                            .aussentemp = zeile_mess.GetDouble(3)
                            .innentemp = zeile_mess.GetDouble(4)
                            .leistung = zeile_mess.GetDouble(5)
                            .cop = zeile_mess.GetDouble(6)
                        End With
                    End With
                Loop
                zeile_mess.Close()

                befehl_mess.CommandText = "SELECT * FROM heizung_waermepumpe_messung_waermepumpe WHERE was=2 AND id=" & CStr(tempid) & ";"
                zeile_mess = befehl_mess.ExecuteReader
                Do While zeile_mess.Read
                    With PumpList(tempint)
                        .CoolingMeasurementCount = .CoolingMeasurementCount + 1
                        ReDim Preserve .kmess(.CoolingMeasurementCount)
                        With .kmess(.CoolingMeasurementCount)
                            .aussentemp = zeile_mess.GetDouble(3)
                            .innentemp = zeile_mess.GetDouble(4)
                            .leistung = zeile_mess.GetDouble(5)
                            .cop = zeile_mess.GetDouble(6)
                        End With
                    End With
                Loop
                zeile_mess.Close()

                ' Cost and hour items are loaded into MaintenanceListModule, then cloned into the
                ' list entry.
                MaintenanceListModule.LoadCostItems(StringTable2.chy(643494608), tempid)
                PumpList(tempint).anzahlinvest = MaintenanceListModule.CostItemCount
                PumpList(tempint).investdetail = CType(Utilities.DeepClone(MaintenanceListModule.CostItems), CALDEFEN_Anlagen.wartunggeneraldetailtyp())

                MaintenanceListModule.LoadHourItems(StringTable2.chy(643494590), tempid)
                PumpList(tempint).anzahlwartung = MaintenanceListModule.HourItemCount
                PumpList(tempint).wartungdetail = CType(Utilities.DeepClone(MaintenanceListModule.HourItems), CALDEFEN_Anlagen.wartunggeneraldetailtyp())

                ' Here ComputeHeatingPerformance runs before ComputeRunningCosts, so Kind 2
                ' running costs use the freshly derived thleistung.
                CurrentPump = PumpList(tempint)
                ComputeHeatingPerformance()
                ComputeRunningCosts()

                ' The record is stored back into the list, and CurrentPump stays set to it
                ' afterwards.
                PumpList(tempint) = CType(Utilities.DeepClone(CurrentPump), wpeutyp)
            Loop
            zeile.Close()

            verbindung.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            verbindung.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Shows the name of CALDEFEN_Hersteller.CurrentManufacturer, so that must be set first, as
    ''' ShowPumpEditor does.
    ''' </summary>
    Sub ShowManufacturerName()
        BRIRARIX_Waermepumpe.ManufacturerNameField.Text = CALDEFEN_Hersteller.CurrentManufacturer.name

    End Sub

    ''' <summary>
    ''' Enables the two cost-item buttons only while a row of ListView10 is selected, and the two
    ''' hour-item buttons only while a row of ListView8 is selected.
    ''' </summary>
    Sub UpdateListButtons()
        With BRIRARIX_Waermepumpe
            If .ListView10.SelectedIndices.Count > 0 Then
                .CostItemEditButton.Enabled = True
                .Button33.Enabled = True
            Else
                .CostItemEditButton.Enabled = False
                .Button33.Enabled = False
            End If
            If .ListView8.SelectedIndices.Count > 0 Then
                .Button5.Enabled = True
                .Button6.Enabled = True
            Else
                .Button5.Enabled = False
                .Button6.Enabled = False
            End If
        End With
    End Sub

End Module
