''' <summary>
''' Loads heat-pump plants into the shared HeatPumps array and works out heat output, COP, cooling
''' output and EER for a given outside and flow temperature. LoadHeatPumps reads plants from SQLite
''' and turns each row's fixed temperature grid into measurement points. It can then append pumps
''' from CALDEFEN_Waermepumpe, calls FlagBackupHeaterNeeds for each plant, and finishes with
''' CopySingleModuleData so module 0 mirrors module 1. The four Calculate functions take the outside
''' temperature of a time step from FormDataStore.Parameters(0).ResultSeriesA, interpolate the
''' module's points by inverse distance, adjust switched modules and cache the result in the
''' module's tempmess arrays. CalculateRegressionCop does not use the loaded plants and needs
''' InitializeCoefficients to have run first.
''' </summary>
Module MWP_Anlagen

    ''' <summary>
    ''' One measured operating point: aussentemp and innentemp are its coordinates and leistung is
    ''' the output there. For heating points in wmess, cop is the COP; for cooling points in kmess,
    ''' the same cop field is what CalculateEerValue interpolates.
    ''' </summary>
    <Serializable>
    Structure wp_mess_typ
        Dim aussentemp As Double
        Dim innentemp As Double
        Dim leistung As Double
        Dim cop As Double
    End Structure


    <Serializable>
    Structure wparttyp
        Dim nummer As Integer
        Dim name() As String
        Dim unberechnet As Integer
        Dim beruecksichtigt As Boolean
    End Structure

    ''' <summary>
    ''' Data of one module of a plant. The ..._atempmin/max and ..._itempmin/max pairs bound the
    ''' outside and flow temperatures at which CalculateHeatOutput and CalculateCoolingOutput return
    ''' anything but 0.
    ''' </summary>
    <Serializable>
    Structure wpeinzelmodultyp
        Dim name As String
        Dim hersteller As CALDEFEN_Hersteller.herstellertyp
        Dim originalhersteller As Integer
        Dim modulposition As Integer
        Dim coleistung As Double
        Dim thleistung As Double
        Dim eer As Double
        Dim cop As Double
        ''' <summary>
        ''' Counts of used entries in wmess and kmess. LoadHeatPumps grows those arrays with ReDim
        ''' Preserve up to these counts, so index 0 of each stays empty and the loops run from 1.
        ''' </summary>
        Dim wanzahlmess As Integer
        Dim kanzahlmess As Integer
        Dim wmess() As wp_mess_typ
        Dim kmess() As wp_mess_typ
        '1-dim leistung aussentemp, 2-dim heizungsvorlauftemp
        Dim wmessgridleist(,) As Double
        '1-dim. cop aussentemp, 2-dim heizungsvorlauftemp
        Dim wmessgridcop(,) As Double
        Dim heizstableistung As Double
        ''' <summary>
        ''' FlagBackupHeaterNeeds sets this and never clears it, so once any pair of points triggers
        ''' it, it stays True.
        ''' </summary>
        Dim muss_heizstab_haben As Boolean
        Dim art As Integer
        'True/False Boolean sind hierbei überflüssig und könnten aus der Datenbank durch "heizstableistung>0" gefolgert werden
        Dim macht_warmwasser As Boolean
        Dim macht_ht As Boolean
        Dim heiz_atempmin As Double
        Dim heiz_atempmax As Double
        Dim heiz_itempmin As Double
        Dim heiz_itempmax As Double
        Dim ww_atempmin As Double
        Dim ww_atempmax As Double
        Dim ww_itempmin As Double
        Dim ww_itempmax As Double
        Dim co_atempmin As Double
        Dim co_atempmax As Double
        Dim co_itempmin As Double
        Dim co_itempmax As Double
        Dim modulierbarbis As Double
        Dim anzahlinvest As Integer
        Dim anzahlwartung As Integer
        Dim anzahlgeneral As Integer
        Dim investdetail() As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        Dim wartungdetail() As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        Dim generaldetail() As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        Dim versetzte_inbetriebnahme_stunden As Long
        Dim festemodstufen As Boolean
        Dim einschaltvorgaenge() As Long
        Dim eingeschaltet(,) As Boolean
        Dim betriebsstundenschnitt As Double
        Dim betriebsstunden() As Double
        Dim betriebsstundenschnitt2 As Double
        Dim betriebsstunden2() As Integer
        Dim teilbetrieb(,) As Double
        Dim aktiv(,) As Boolean
        Dim kostenmit(,) As Double
        Dim wartungzaehlerdetails() As Double
        Dim generalzaehlerdetails() As Double
        Dim wartungstundenfrei As Long
        Dim waermeerzeugunggesamt(,) As Double
        Dim waermeerzeugungheizung(,) As Double
        Dim waermeerzeugungww(,) As Double
        Dim kaelteerzeugung(,) As Double
        Dim stromfremdeinsatz(,) As Double
        'Brennstofferzeuger
        Dim bh100() As Double
        Dim bh100bis75() As Double
        Dim bh75bis50() As Double
        Dim bh50bis25() As Double
        Dim bh25bis0() As Double
        Dim bh0() As Double
        Dim kaeltegutschrift As Double
        ''' <summary>
        ''' Result caches indexed by (outside temperature × 10 + 500, flow temperature × 10). An
        ''' entry of 0 or less counts as not yet computed, so they must be allocated large enough
        ''' before any Calculate function runs.
        ''' </summary>
        Dim tempmess_th(,) As Double
        Dim tempmess_co(,) As Double
        Dim tempmess_cop(,) As Double
        Dim tempmess_eer(,) As Double
        Dim ht_aktiv As Boolean
        Dim mt_aktiv As Boolean
        Dim nt_aktiv As Boolean
        Dim ww_aktiv As Boolean
        Dim co_aktiv As Boolean
        Dim reststunde As Double
        Dim reststundeheizstab As Double
        ''' <summary>
        ''' The Calculate functions test for the value 2 and then scale interpolated results by
        ''' ModulationDivisor or ModulationFactors.
        ''' </summary>
        Dim leistungsregelung As Integer   '1-linear, 2= schalten, 0= konstant?
        Dim anzahlverdichter As Integer
    End Structure

    ''' <summary>
    ''' One plant. LoadHeatPumps fills nummer (or nummerinwpeu for appended pumps), the cost fields
    ''' and the module array; most yearly and financial arrays are not assigned by any routine in
    ''' this module.
    ''' </summary>
    <Serializable>
    Structure wptyp
        Dim nummer As Integer
        Dim nummerinmeindb As Long
        ''' <summary>
        ''' Position in CALDEFEN_Waermepumpe.PumpList for pumps appended from that list; plants read
        ''' from the database keep 0 here.
        ''' </summary>
        Dim nummerinwpeu As Integer
        Dim einzelmodule() As wpeinzelmodultyp
        ''' <summary>
        ''' Number of used modules; the loops here run from 1 to this count, so module 0 is never
        ''' treated as a real module.
        ''' </summary>
        Dim anzahleinzelmodule As Integer
        Dim kaeltesaldo(,) As Double
        Dim waermesaldogesamt(,) As Double
        Dim waermesaldoheizung(,) As Double
        Dim waermesaldoht(,) As Double
        Dim waermesaldomt(,) As Double
        Dim waermesaldont(,) As Double
        Dim waermesaldoww(,) As Double
        Dim waermesaldokaelte(,) As Double
        Dim puffersaldoht(,) As Double
        Dim puffersaldomt(,) As Double
        Dim puffersaldont(,) As Double
        Dim puffersaldoww(,) As Double
        Dim pufferaktivitaetheizung(,,) As Double
        Dim pufferaktivitaetww(,,) As Double
        Dim puffertempverlauf_heiz(,) As Double
        Dim puffertempverlauf_ww(,) As Double
        Dim waermevergeudung(,) As Double
        Dim waermeselbstverbrauchgesamt(,) As Double
        Dim waermeselbstverbrauchheizung(,) As Double
        Dim waermeselbstverbrauchww(,) As Double
        Dim anzahlwaermespeicher As Integer
        Dim waermespeicher() As HeatStorageService.StorageUnit
        Dim fuehrungsart As Integer
        Dim bereitsberechnet As Boolean
        Dim liste_betriebsstundenschnitt As Double
        Dim liste_betriebsstundenschnitt2 As Double
        Dim gewaehlt As Boolean
        Dim zurberechnung As Boolean
        ''' <summary>
        ''' Set to -1 for every plant read from the database; appended pumps keep 0.
        ''' </summary>
        Dim projektnummer As Integer
        Dim ersparnis As Double
        Dim amortisation As Double
        Dim liste_einschaltvorgaenge As Integer
        ''' <summary>
        ''' LoadHeatPumps sizes this to a single entry, index 0, and stores the database investment
        ''' there, or an estimate from PlantAnalysis.CalculateInvestCost when that value is 0.
        ''' </summary>
        Dim kosteninvest() As Double
        Dim zuschlag(,) As PlantAnalysis.ModuleGroup
        Dim zuschlagsummejahr() As Double
        Dim zuschlaggesamt As Double
        Dim waermeeinspeisung(,) As Double 'int 0 ... leistung von system an potentiellen waermeabnehmer in kw
        Dim summewaermeeinspeisung() As Double
        Dim einnahmenwaermeeinspeisung() As Double
        Dim kostensummestromfremdgesamt As Double
        Dim kostensummekaeltegesamt As Double
        Dim kostensummewaermeneuerkesselgesamt As Double
        Dim kostensummeinstandgesamt As Double
        Dim kostensummegeneralgesamt As Double
        Dim kostengesamt As Double
        Dim cashflow() As Double
        Dim roi() As Double
        Dim kapitalwert() As Double
        Dim amortisationsstunde As Long
        Dim stueck As Byte
        'Dynamisch 20 Jahre
        Dim conkosten() As Double
        Dim coneinnahmen() As Double
        Dim conkapitalwert() As Double
        Dim conannuitaet As Double
        Dim conkreditsumme As Double
        'Finanzierung
        Dim finsummewaermeverkauf As Double
        Dim finsummestromverkauf As Double
        Dim fineinnahmen() As Double
        Dim finkosten() As Double
        Dim fincashflowkum() As Double
        Dim fineinnahmengesamt As Double
        Dim finkostengesamt As Double
        Dim waermeverkaufkwh() As Double
        Dim finvestsumme As Long
        Dim fkreditsumme As Long
        Dim fannuitaet As Single
        'Kredit
        Dim feinnahmen() As Long
        Dim fkosten() As Double
        Dim fcashflow() As Double
        Dim fcashflowkumuliert() As Double
        Dim fkapitalwert() As Double
        Dim frestschuld(,) As Double
        Dim ftilgung() As Double
        Dim conabgaben() As Double
        Dim conkundenkosten() As Double
        Dim conkundenersparnisschnitt As Long
        Dim conamort As Single
        Dim interner_zinsfuss() As Double
        Dim stromerzeuger_aktiv As Boolean
        Dim stromerzeuger_brennstoff As Integer
        Dim stromerzeuger_leistung As Double
        Dim stromerzeuger_wirk As Double
        Dim stromerzeuger_modulierbarbis As Double
        Dim stromerzeuger_map(,) As Double
        Dim stromerzeuger_brennstoffkosten() As Double
        Dim stromerzeuger_brennstoffeinsatz() As Double
        Dim zeitversatz_vorhanden As Boolean
        Dim deckungsanteilwaermesystem() As Single
        Dim deckungsanteilwaerme() As Single
        Dim deckungsanteilheizung() As Single
        Dim deckungsanteilww() As Single
        Dim deckungsanteilkaelte() As Single
        Dim kostensummebrennstoff(,) As Double
        Dim kostensummewaermekessel() As Double
        Dim kostensummeinstand() As Double
        Dim kostensummegeneral() As Double
        Dim kostensummestromfremd(,) As Double
        Dim kostensummegesamt() As Double
        'Kosten
        Dim kosteninvest_overall As Double
        Dim kostensummestromfremd_grundpreis() As Double
        Dim kostensummestromfremd_leistungspreis() As Double
        Dim kostensummestromfremd_hochtarif() As Double
        Dim kostensummestromfremd_niedertarif() As Double
        Dim kostensummestromfremd_arbeitspreis() As Double
        Dim zuschlagsummejahrnurpositiv() As Double
        Dim zuschlaggesamtnurpositiv As Double
        Dim zuschlagsummejahrnurnegativ() As Double
        Dim zuschlaggesamtnurnegativ As Double
        ''' <summary>
        ''' Raw costs from the database row. They are copied into kosteninvest(0) and into the
        ''' maintenance entry of module 0, and replaced by estimates there when they are 0.
        ''' </summary>
        Dim dbkosteninvest As Double
        Dim dbkostenwartung As Double
        Dim summewaermekessel() As Double
        Dim summeheizungungedeckt() As Double
        Dim summewwungedeckt() As Double
        Dim summekaelteungedeckt() As Double
        Dim summekaelteselbstverbrauch() As Double
        Dim summekaeltefremdbezug() As Double
        Dim summekaeltefremdbezugeinsatz() As Double
        Dim brennstoffeinsatzkessel(,) As Double
        Dim eigenwaermeanteil() As Double
        Dim summebereitschaftsverlusteheizung(,) As Double
        Dim summebereitschaftsverlusteww(,) As Double
        Dim summewaermegespeichertheizung(,) As Double
        Dim summewaermegespeichertww(,) As Double
        Dim strom_jahrespitze_real() As Double
        Dim gesamtjahresnutzungsgrad() As Double
        Dim gesamtjahresnutzungsgradgesamt As Double
        Dim bivalenzpunkt() As Double
        Dim abschaltpunkt() As Double
        Dim vorlage As Boolean
    End Structure

    ''' <summary>
    ''' Plants sit at indices 1 to HeatPumpCount; index 0 is allocated but LoadHeatPumps never fills
    ''' it.
    ''' </summary>
    Public HeatPumps() As wptyp

    Public HeatPumpCount As Integer

    Public PartTypes() As wparttyp

    Public PartTypeCount As Integer

    ''' <summary>
    ''' Terms of a quadratic in two inputs: Constant + LinearFirst·first + LinearSecond·second +
    ''' Interaction·first·second + SquareFirst·first² + SquareSecond·second².
    ''' </summary>
    Private Structure CoefficientSet
        Dim Constant As Double
        Dim LinearFirst As Double
        Dim LinearSecond As Double
        Dim Interaction As Double
        Dim SquareFirst As Double
        Dim SquareSecond As Double
    End Structure
    ''' <summary>
    ''' Indexed as (method, rowBand, columnBand), each running from 1; InitializeCoefficients never
    ''' fills the 0 entries.
    ''' </summary>
    Private Coefficients(,,) As CoefficientSet

    ''' <summary>
    ''' Divisors for the COP of switched modules. CalculateCop interpolates between indices 1 to 5
    ''' at outside temperatures of -20, -10, 0, 10 and 20 °C, and CalculateEerValue uses index 5;
    ''' index 0 is not read.
    ''' </summary>
    Public ModulationFactors() As Single = {0, 1.1, 1.2, 1.25, 1.3, 1.35}

    Public ModulationFactorsAlternate() As Single = {0, 1, 1.05, 1.1, 1.15, 1.25}
    ''' <summary>
    ''' Heat and cooling output of switched modules are divided by this value, so an interpolated 6
    ''' becomes 10.
    ''' </summary>
    Public ModulationDivisor As Single = 0.6

    ''' <summary>
    ''' Fills HeatPumps from the database and then optionally appends the user-defined pumps from
    ''' CALDEFEN_Waermepumpe. Plants and modules are 1-based, and module 0 of each plant holds
    ''' plant-level values.
    ''' </summary>
    Public Sub LoadHeatPumps(ByVal expandPlants As Boolean, ByVal includePumpList As Boolean)


        ' Number of database rows started so far. The Catch block uses it to trim HeatPumps back
        ' to the rows that finished.
        Dim index As Integer
        Dim outsideTemps() As Double
        Dim flowTemps() As Double
        Dim connection As New SQLite.SQLiteConnection, command As New SQLite.SQLiteCommand
        Dim reader As SQLite.SQLiteDataReader = Nothing
        ' Axes of the heating grid. Index 0 is a placeholder so the loops can run from 1 and match
        ' the 1-based measurement arrays.
        outsideTemps = New Double() {0, -20, -15, -10, -7, -5, 2, 7, 10, 20, 30, 35}
        flowTemps = New Double() {0, 35, 45, 55, 60, 65}
        connection.ConnectionString = Utilities2.ServerAddress
        ' Any exception in here shows its message and keeps the plants read so far; the pump list
        ' is appended afterwards in either case.
        Try

            connection.Open()
            command.Connection = connection
            ' The query text is built from string-table entries around the level name chosen by
            ' DatabaseHelper.StageIndex. Only column 0 is read, and if several rows come back the
            ' last one sets HeatPumpCount.
            command.CommandText = StringTable2.chy(643497061) & DatabaseHelper.LevelNamesB(DatabaseHelper.StageIndex) & StringTable2.chy(643016781)
            reader = command.ExecuteReader
            Do While reader.Read
                HeatPumpCount = reader.GetInt32(0)
            Loop
            reader.Close()
            ' With no plants the database rows are skipped, and only user-defined pumps are
            ' appended below.
            If HeatPumpCount > 0 Then
                ' Sizing to Count keeps the 1-based layout: plants go into 1..Count.
                ReDim HeatPumps(HeatPumpCount)
            Else
                ReDim HeatPumps(0)
                ' Exit Try jumps past the Catch to the connection close below, so list pumps can
                ' still be appended when the database has no plants.
                Exit Try
            End If
            command.Connection = connection
            ' The second query uses the same level name and returns one row per plant, with a
            ' fixed column layout.
            command.CommandText = StringTable2.chy(643497033) & DatabaseHelper.LevelNamesB(DatabaseHelper.StageIndex) & StringTable2.chy(643016781)
            reader.Close()
            reader = command.ExecuteReader
            Do While reader.Read
                ' Each row becomes a single-module plant at the next index.
                index = index + 1
                With HeatPumps(index)


                    .nummer = reader.GetInt32(0)
                    HeatPumps(index).anzahleinzelmodule = 1
                    ' Allocates modules 0 and 1. Module 1 gets the row's data; module 0 later gets
                    ' the plant-level copies and the maintenance entry.
                    ReDim .einzelmodule(1)
                    With .einzelmodule(1)

                        .name = reader.GetString(1)
                        ' Column 2 is used directly as an index into
                        ' ManufacturerList.Manufacturers.
                        .hersteller = ManufacturerList.Manufacturers(reader.GetInt32(2))
                        .art = reader.GetInt32(3)
                        .macht_warmwasser = reader.GetBoolean(4)
                        .macht_ht = reader.GetBoolean(5)
                        ' A value of -99 in columns 6 to 9 marks a missing limit. It is replaced
                        ' by -20 and 35 for outside temperature and by 0 and 60 for flow
                        ' temperature.
                        If reader.GetDouble(6) = -99 Then
                            .heiz_atempmin = -20
                        Else
                            .heiz_atempmin = reader.GetDouble(6)
                        End If
                        If reader.GetDouble(7) = -99 Then
                            .heiz_atempmax = 35
                        Else
                            .heiz_atempmax = reader.GetDouble(7)
                        End If
                        If reader.GetDouble(8) = -99 Then
                            .heiz_itempmin = 0
                        Else
                            .heiz_itempmin = reader.GetDouble(8)
                        End If
                        If reader.GetDouble(9) = -99 Then
                            .heiz_itempmax = 60
                        Else
                            .heiz_itempmax = reader.GetDouble(9)
                        End If
                        ' Hot water uses the heating outside limits but fixed flow limits of 35 to
                        ' 55. The cooling limits are the same fixed values for every plant.
                        .ww_atempmin = .heiz_atempmin
                        .ww_atempmax = .heiz_atempmax
                        .ww_itempmin = 35
                        .ww_itempmax = 55
                        .co_atempmin = 10
                        .co_atempmax = 43
                        .co_itempmin = 7
                        .co_itempmax = 22
                        .heizstableistung = reader.GetDouble(10)
                        .leistungsregelung = reader.GetInt32(11)
                        .modulierbarbis = reader.GetDouble(12)
                        ' Column 155 lies beyond the grid columns, which end at 144.
                        .anzahlverdichter = reader.GetInt32(155)
                        HeatPumps(index).dbkosteninvest = reader.GetDouble(13)
                        HeatPumps(index).dbkostenwartung = reader.GetDouble(14)
                        ReDim HeatPumps(index).kosteninvest(0)
                        HeatPumps(index).kosteninvest(0) = HeatPumps(index).dbkosteninvest
                        HeatPumps(index).projektnummer = -1
                    End With
                    With .einzelmodule(1)
                        ' Columns 25/26 are the heating pair for flow 35 at outside 2 (15 + 2×5).
                        ' Columns 143/144 are the last cooling pair, flow 18 at outside 35. So the
                        ' nominal values repeat those two grid cells.
                        .thleistung = reader.GetDouble(25)
                        .cop = reader.GetDouble(26)
                        .coleistung = reader.GetDouble(143)
                        .eer = reader.GetDouble(144)
                    End With
                    ' The heating grid starts at column 15 and takes two columns per cell, output
                    ' then COP. Its 5 flow × 11 outside cells fill columns 15 to 124, and the 2 ×
                    ' 5 cooling cells then fill 125 to 144.
                    Dim column As Integer = 15

                    ' Both axes are reset here because the cooling loop below overwrote them while
                    ' handling the previous row.
                    outsideTemps = New Double() {0, -20, -15, -10, -7, -5, 2, 7, 10, 20, 30, 35}
                    flowTemps = New Double() {0, 35, 45, 55, 60, 65}
                    With .einzelmodule(1)
                        ' Cells run flow-major: every outside temperature at flow 35, then at 45,
                        ' and so on. The column order of the query must follow this order.
                        For flowIndex As Integer = 1 To UBound(flowTemps)
                            For outsideIndex As Integer = 1 To UBound(outsideTemps)


                                ' A cell becomes a measurement only if its output is above 0.
                                ' Otherwise both of its columns are skipped so that later cells
                                ' stay aligned.
                                If reader.GetDouble(column) > 0 Then
                                    .wanzahlmess = .wanzahlmess + 1
                                    ReDim Preserve .wmess(.wanzahlmess)
                                    With .wmess(.wanzahlmess)
                                        .aussentemp = outsideTemps(outsideIndex)
                                        .innentemp = flowTemps(flowIndex)
                                        .leistung = reader.GetDouble(column)
                                        column = column + 1
                                        .cop = reader.GetDouble(column)
                                        column = column + 1
                                    End With
                                Else
                                    column = column + 2
                                End If
                            Next
                        Next

                        ' Cooling axes are outside 20 to 35 and flow 7 and 18. They are read the
                        ' same way into kmess, continuing from column 125.
                        outsideTemps = New Double() {0, 20, 25, 27, 30, 35}
                        flowTemps = New Double() {0, 7, 18}
                        For flowIndex As Integer = 1 To UBound(flowTemps)
                            For outsideIndex As Integer = 1 To UBound(outsideTemps)

                                If reader.GetDouble(column) > 0 Then
                                    .kanzahlmess = .kanzahlmess + 1
                                    ReDim Preserve .kmess(.kanzahlmess)
                                    With .kmess(.kanzahlmess)
                                        .aussentemp = outsideTemps(outsideIndex)
                                        .innentemp = flowTemps(flowIndex)
                                        .leistung = reader.GetDouble(column)
                                        column = column + 1
                                        .cop = reader.GetDouble(column)
                                        column = column + 1
                                    End With
                                Else
                                    column = column + 2
                                End If
                            Next
                        Next

                    End With
                    ' Must run after wmess is filled, because the check compares the heating
                    ' points with one another.
                    FlagBackupHeaterNeeds(index)
                    ' A zero investment from the database falls back to an estimate based on the
                    ' module's nominal heat output.
                    If HeatPumps(index).kosteninvest(0) = 0 Then
                        HeatPumps(index).kosteninvest(0) = PlantAnalysis.CalculateInvestCost(HeatPumps(index).einzelmodule(1).thleistung)
                    End If
                    ' Module 0 gets exactly one maintenance entry with Kind 3 and 8760 hours, the
                    ' hours of a non-leap year. Its cost is the database value or, when that is 0,
                    ' an estimate from the nominal heat output.
                    HeatPumps(index).einzelmodule(0).anzahlwartung = 1
                    ReDim HeatPumps(index).einzelmodule(0).wartungdetail(1)
                    ' kosten is sized to Utilities2.StatusCode, but only index 0 is set here.
                    ReDim HeatPumps(index).einzelmodule(0).wartungdetail(1).kosten(Utilities2.StatusCode)
                    With HeatPumps(index).einzelmodule(0).wartungdetail(1)
                        If HeatPumps(index).dbkostenwartung = 0 Then
                            .kosten(0) = PlantAnalysis.CalculateMaintenanceCost(HeatPumps(index).einzelmodule(1).thleistung)
                            .Kind = 3
                            .stunden = 8760
                        Else
                            .kosten(0) = HeatPumps(index).dbkostenwartung
                            .Kind = 3
                            .stunden = 8760
                        End If
                    End With

                End With
            Loop
            reader.Close()
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            MessageBox.Show(ex.Message)
            ' On an error the count becomes index - 1. That drops the row being read when the
            ' error occurred and any counted rows not yet reached; with index 0 the count becomes
            ' 0.
            HeatPumpCount = Math.Max(index - 1, 0)
            ReDim Preserve HeatPumps(HeatPumpCount)
            connection.Close()
        End Try


        ' Reached both after normal completion and after the Catch block.
        connection.Close()
        command.Dispose()

        ' User-defined pumps are appended after the database plants, and the array grows by one
        ' entry per pump.
        If includePumpList Then
            Dim pumpIndex As Integer
            For pumpIndex = 1 To CALDEFEN_Waermepumpe.PumpCount
                HeatPumpCount = HeatPumpCount + 1
                ReDim Preserve HeatPumps(HeatPumpCount)
                With HeatPumps(HeatPumpCount)
                    ' nummer stays 0; nummerinwpeu links the entry back to its position in the
                    ' list.
                    .nummerinwpeu = pumpIndex
                    HeatPumps(HeatPumpCount).anzahleinzelmodule = 1
                    ReDim .einzelmodule(1)
                    ' Unlike database plants, these take investment and maintenance details onto
                    ' module 1, and no cost defaults are computed for them.
                    With .einzelmodule(1)

                        .name = CALDEFEN_Waermepumpe.PumpList(pumpIndex).name
                        .hersteller = CALDEFEN_Waermepumpe.PumpList(pumpIndex).hersteller
                        .art = CALDEFEN_Waermepumpe.PumpList(pumpIndex).Kind
                        .macht_warmwasser = CALDEFEN_Waermepumpe.PumpList(pumpIndex).macht_warmwasser
                        .macht_ht = CALDEFEN_Waermepumpe.PumpList(pumpIndex).macht_ht
                        .heiz_atempmin = CALDEFEN_Waermepumpe.PumpList(pumpIndex).heiz_atempmin
                        .heiz_atempmax = CALDEFEN_Waermepumpe.PumpList(pumpIndex).heiz_atempmax
                        .heiz_itempmin = CALDEFEN_Waermepumpe.PumpList(pumpIndex).heiz_itempmin
                        .heiz_itempmax = CALDEFEN_Waermepumpe.PumpList(pumpIndex).heiz_itempmax
                        .ww_atempmin = .heiz_atempmin
                        .ww_atempmax = .heiz_atempmax
                        .ww_itempmin = 35
                        .ww_itempmax = 55
                        .co_atempmin = 10
                        .co_atempmax = 43
                        .co_itempmin = 7
                        .co_itempmax = 22
                        .heizstableistung = CALDEFEN_Waermepumpe.PumpList(pumpIndex).heizstableistung
                        .modulierbarbis = CALDEFEN_Waermepumpe.PumpList(pumpIndex).modulierbarbis
                        .thleistung = CALDEFEN_Waermepumpe.PumpList(pumpIndex).thleistung
                        .cop = CALDEFEN_Waermepumpe.PumpList(pumpIndex).CoefficientOfPerformance
                        .coleistung = CALDEFEN_Waermepumpe.PumpList(pumpIndex).coleistung
                        .eer = CALDEFEN_Waermepumpe.PumpList(pumpIndex).CoolingEfficiency
                        .wanzahlmess = CALDEFEN_Waermepumpe.PumpList(pumpIndex).wanzahlmess
                        .kanzahlmess = CALDEFEN_Waermepumpe.PumpList(pumpIndex).CoolingMeasurementCount
                        .wmess = CALDEFEN_Waermepumpe.PumpList(pumpIndex).wmess
                        .kmess = CALDEFEN_Waermepumpe.PumpList(pumpIndex).kmess
                        .investdetail = CALDEFEN_Waermepumpe.PumpList(pumpIndex).investdetail
                        .wartungdetail = CALDEFEN_Waermepumpe.PumpList(pumpIndex).wartungdetail
                        .anzahlinvest = CALDEFEN_Waermepumpe.PumpList(pumpIndex).anzahlinvest
                        .anzahlwartung = CALDEFEN_Waermepumpe.PumpList(pumpIndex).anzahlwartung
                        .leistungsregelung = CALDEFEN_Waermepumpe.PumpList(pumpIndex).leistungsregelung
                        .anzahlverdichter = CALDEFEN_Waermepumpe.PumpList(pumpIndex).anzahlverdichter
                    End With
                    .vorlage = CALDEFEN_Waermepumpe.PumpList(pumpIndex).vorlage
                    FlagBackupHeaterNeeds(HeatPumpCount)
                End With
            Next
        End If

        ' Runs after both sources have been loaded, so every single-module plant gets module 0
        ' filled, whether it came from the database or from the list.
        CopySingleModuleData()

        If expandPlants Then
            PlantAnalysis.ExpandPlantArray()
        End If

    End Sub


    ''' <summary>
    ''' Flags a module, and module 0 of its plant, when two heating points at the same flow
    ''' temperature show the colder point (below 2 °C) giving more output at a lower COP than the
    ''' warmer one. For example, at flow 35 the points (-7, 8, 2.5) and (2, 6, 3.2) set the flag.
    ''' </summary>
    Public Sub FlagBackupHeaterNeeds(ByVal plantIndex As Integer)
        With HeatPumps(plantIndex)
            Dim moduleCount As Integer = .anzahleinzelmodule
            Dim moduleIndex As Integer
            For moduleIndex = 1 To moduleCount
                With .einzelmodule(moduleIndex)
                    ' Once a module is flagged, the remaining points skip the pair search.
                    For measurement As Integer = 1 To .wanzahlmess
                        If Not .muss_heizstab_haben Then
                            For other As Integer = 1 To .wanzahlmess
                                If measurement <> other Then
                                    If .wmess(measurement).innentemp = .wmess(other).innentemp Then
                                        If .wmess(measurement).aussentemp < 2 Then
                                            If .wmess(measurement).aussentemp < .wmess(other).aussentemp Then
                                                If .wmess(measurement).leistung > .wmess(other).leistung Then
                                                    If .wmess(measurement).cop < .wmess(other).cop Then
                                                        .muss_heizstab_haben = True
                                                        HeatPumps(plantIndex).einzelmodule(0).muss_heizstab_haben = True
                                                        ' Jumps to the Next of the loop over points, which
                                                        ' ends the pair search for this point.
                                                        GoTo annicomm
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
annicomm:
                    Next
                End With
            Next
        End With
    End Sub
    ''' <summary>
    ''' For plants with exactly one module, copies module 1's summary values into module 0.
    ''' Measurement arrays, caches, hot-water and cooling limits are not copied, and plants with
    ''' more modules are left unchanged.
    ''' </summary>
    Public Sub CopySingleModuleData()
        For plantIndex As Integer = 1 To HeatPumpCount
            If HeatPumps(plantIndex).anzahleinzelmodule = 1 Then
                With HeatPumps(plantIndex).einzelmodule(0)
                    .name = HeatPumps(plantIndex).einzelmodule(1).name
                    .hersteller = HeatPumps(plantIndex).einzelmodule(1).hersteller
                    .macht_warmwasser = HeatPumps(plantIndex).einzelmodule(1).macht_warmwasser
                    .macht_ht = HeatPumps(plantIndex).einzelmodule(1).macht_ht
                    .heiz_atempmin = HeatPumps(plantIndex).einzelmodule(1).heiz_atempmin
                    .heiz_atempmax = HeatPumps(plantIndex).einzelmodule(1).heiz_atempmax
                    .heiz_itempmin = HeatPumps(plantIndex).einzelmodule(1).heiz_itempmin
                    .heiz_itempmax = HeatPumps(plantIndex).einzelmodule(1).heiz_itempmax
                    .heizstableistung = HeatPumps(plantIndex).einzelmodule(1).heizstableistung
                    .modulierbarbis = HeatPumps(plantIndex).einzelmodule(1).modulierbarbis

                    .art = HeatPumps(plantIndex).einzelmodule(1).art
                    .thleistung = HeatPumps(plantIndex).einzelmodule(1).thleistung
                    .cop = HeatPumps(plantIndex).einzelmodule(1).cop
                    .coleistung = HeatPumps(plantIndex).einzelmodule(1).coleistung
                    .eer = HeatPumps(plantIndex).einzelmodule(1).eer
                    .leistungsregelung = HeatPumps(plantIndex).einzelmodule(1).leistungsregelung
                    .anzahlverdichter = HeatPumps(plantIndex).einzelmodule(1).anzahlverdichter


                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns a module's heat output at the time step's outside temperature and the given flow
    ''' temperature. The result is 0 outside the heating or hot-water limits; otherwise it is a
    ''' cached or newly interpolated value.
    ''' </summary>
    Public Function CalculateHeatOutput(ByVal plantIndex As Long, ByVal moduleIndex As Integer, ByVal timeStep As Integer, ByVal period As Integer, ByVal flowTemperature As Double, ByVal hotWater As Boolean) As Double
        Dim distances() As Double
        ReDim distances(HeatPumps(plantIndex).einzelmodule(moduleIndex).wanzahlmess)
        ' All four Calculate functions take the outside temperature from this series, so timeStep
        ' must lie within its bounds.
        Dim outsideTemperature As Double = FormDataStore.Parameters(0).ResultSeriesA(timeStep)

        ' hotWater selects which limit set applies. A temperature exactly on a limit is accepted.
        If Not hotWater Then
            If outsideTemperature > HeatPumps(plantIndex).einzelmodule(moduleIndex).heiz_atempmax Then
                Return 0
            ElseIf outsideTemperature < HeatPumps(plantIndex).einzelmodule(moduleIndex).heiz_atempmin Then
                Return 0
            ElseIf flowTemperature > HeatPumps(plantIndex).einzelmodule(moduleIndex).heiz_itempmax Then
                Return 0
            ElseIf flowTemperature < HeatPumps(plantIndex).einzelmodule(moduleIndex).heiz_itempmin Then
                Return 0
            End If
        Else
            If outsideTemperature > HeatPumps(plantIndex).einzelmodule(moduleIndex).ww_atempmax Then
                Return 0
            ElseIf outsideTemperature < HeatPumps(plantIndex).einzelmodule(moduleIndex).ww_atempmin Then
                Return 0
            ElseIf flowTemperature > HeatPumps(plantIndex).einzelmodule(moduleIndex).ww_itempmax Then
                Return 0
            ElseIf flowTemperature < HeatPumps(plantIndex).einzelmodule(moduleIndex).ww_itempmin Then
                Return 0
            End If
        End If

        ' The cache key is outside × 10 + 500 and flow × 10, converted to integer indices, so -7
        ' and 45 map to cell (430, 450). The +500 keeps outside temperatures down to -50
        ' non-negative. A cached 0 is never reused.
        If HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_th(outsideTemperature * 10 + 500, flowTemperature * 10) > 0 Then
            Return HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_th(outsideTemperature * 10 + 500, flowTemperature * 10)
        Else


            ' Computes the distance of each point in the (outside, flow) plane; distances(0)
            ' collects their sum D.
            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).wanzahlmess
                distances(point) = (((outsideTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).aussentemp) ^ 2 + (flowTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).innentemp) ^ 2) ^ 0.5)
                distances(0) += distances(point)
            Next
            Dim weightedSum As Double
            Dim weightSum As Double
            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).wanzahlmess

                ' An exact hit returns that point's value: weightedSum v, weightSum 1 and D = 1
                ' make the final expression equal v.
                If distances(point) = 0 Then weightedSum = HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).leistung : weightSum = 1 : distances(0) = 1 : Exit For
                weightedSum += HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).leistung / distances(point)
                ' Summing D/d instead of 1/d scales weightSum by D. The multiplication below
                ' cancels that, leaving Σ(v/d)/Σ(1/d).
                weightSum += distances(0) / distances(point)
            Next
            ' Example: points at distances 1 and 3 with outputs 10 and 14 give D = 4, weightedSum
            ' 14.667 and weightSum 5.333, so 14.667 × 4 / 5.333 = 11. With no points both sums
            ' stay 0, and 0/0 yields NaN.
            weightedSum = weightedSum * (distances(0) / weightSum)
            If HeatPumps(plantIndex).einzelmodule(moduleIndex).leistungsregelung = 2 Then
                weightedSum = weightedSum / ModulationDivisor
            End If
            ' The value is stored before returning, so the next call with the same temperatures
            ' returns early at the cache check.
            HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_th(outsideTemperature * 10 + 500, flowTemperature * 10) = weightedSum
            Return weightedSum

        End If
    End Function
    ''' <summary>
    ''' Interpolates the module's heating COP the same way as CalculateHeatOutput but checks no
    ''' temperature limits. It therefore also returns values where the heat output would be 0.
    ''' </summary>
    Public Function CalculateCop(ByVal plantIndex As Long, ByVal moduleIndex As Integer, ByVal timeStep As Integer, ByVal period As Integer, ByVal flowTemperature As Double) As Double

        Dim distances() As Double
        ReDim distances(HeatPumps(plantIndex).einzelmodule(moduleIndex).wanzahlmess)
        Dim outsideTemperature As Double = FormDataStore.Parameters(0).ResultSeriesA(timeStep)



        ' Uses tempmess_cop with the same key scheme as the heat output cache.
        If HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_cop(outsideTemperature * 10 + 500, flowTemperature * 10) > 0 Then
            Return HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_cop(outsideTemperature * 10 + 500, flowTemperature * 10)
        Else


            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).wanzahlmess

                distances(point) = (((outsideTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).aussentemp) ^ 2 + (flowTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).innentemp) ^ 2) ^ 0.5)


                distances(0) += distances(point)
            Next
            Dim weightedSum As Double
            Dim weightSum As Double
            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).wanzahlmess

                If distances(point) = 0 Then weightedSum = HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).cop : weightSum = 1 : distances(0) = 1 : Exit For
                weightedSum += HeatPumps(plantIndex).einzelmodule(moduleIndex).wmess(point).cop / distances(point)
                weightSum += distances(0) / distances(point)

            Next
            weightedSum = weightedSum * (distances(0) / weightSum)

            ' Switched modules divide the COP by a factor interpolated linearly between the
            ' ModulationFactors breakpoints. At 5 °C the factor is 1.25 + 0.05 × 5/10 = 1.275, so
            ' an interpolated 4.0 becomes 3.137.
            If HeatPumps(plantIndex).einzelmodule(moduleIndex).leistungsregelung = 2 Then

                Dim temperature As Double = outsideTemperature

                ' At or above 20 °C the end factor 1.35 applies unchanged, and at or below -20 °C
                ' the factor 1.1.
                If temperature >= 20 Then
                    weightedSum = weightedSum / ModulationFactors(5)
                ElseIf temperature > 10 Then
                    weightedSum = weightedSum / (ModulationFactors(4) + (ModulationFactors(5) - ModulationFactors(4)) * (outsideTemperature - 10) / 10)
                ElseIf temperature > 0 Then
                    weightedSum = weightedSum / (ModulationFactors(3) + (ModulationFactors(4) - ModulationFactors(3)) * (outsideTemperature) / 10)
                ElseIf temperature > -10 Then
                    weightedSum = weightedSum / (ModulationFactors(2) + (ModulationFactors(3) - ModulationFactors(2)) * (10 + outsideTemperature) / 10)
                ElseIf temperature > -20 Then
                    weightedSum = weightedSum / (ModulationFactors(1) + (ModulationFactors(2) - ModulationFactors(1)) * (20 + outsideTemperature) / 10)
                ElseIf temperature <= -20 Then
                    weightedSum = weightedSum / ModulationFactors(1)
                End If

            End If

            HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_cop(outsideTemperature * 10 + 500, flowTemperature * 10) = weightedSum
            Return weightedSum

        End If

    End Function


    ''' <summary>
    ''' Cooling counterpart of CalculateHeatOutput. It interpolates the output in kmess and returns
    ''' 0 outside the co_ ranges.
    ''' </summary>
    Public Function CalculateCoolingOutput(ByVal plantIndex As Long, ByVal moduleIndex As Integer, ByVal timeStep As Integer, ByVal period As Integer, ByVal flowTemperature As Double) As Double

        Dim distances() As Double
        ReDim distances(HeatPumps(plantIndex).einzelmodule(moduleIndex).kanzahlmess)
        Dim outsideTemperature As Double = FormDataStore.Parameters(0).ResultSeriesA(timeStep)


        If outsideTemperature > HeatPumps(plantIndex).einzelmodule(moduleIndex).co_atempmax Then
            Return 0
        ElseIf outsideTemperature < HeatPumps(plantIndex).einzelmodule(moduleIndex).co_atempmin Then
            Return 0
        ElseIf flowTemperature > HeatPumps(plantIndex).einzelmodule(moduleIndex).co_itempmax Then
            Return 0
        ElseIf flowTemperature < HeatPumps(plantIndex).einzelmodule(moduleIndex).co_itempmin Then
            Return 0
        End If


        ' Uses tempmess_co with the same key scheme as the heating caches.
        If HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_co(outsideTemperature * 10 + 500, flowTemperature * 10) > 0 Then
            Return HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_co(outsideTemperature * 10 + 500, flowTemperature * 10)
        Else

            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).kanzahlmess
                distances(point) = (((outsideTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).aussentemp) ^ 2 + (flowTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).innentemp) ^ 2) ^ 0.5)
                distances(0) += distances(point)
            Next


            Dim weightedSum As Double
            Dim weightSum As Double
            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).kanzahlmess
                If distances(point) = 0 Then weightedSum = HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).leistung : weightSum = 1 : distances(0) = 1 : Exit For
                weightedSum += HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).leistung / distances(point)
                weightSum += distances(0) / distances(point)
            Next
            weightedSum = weightedSum * (distances(0) / weightSum)

            If HeatPumps(plantIndex).einzelmodule(moduleIndex).leistungsregelung = 2 Then
                weightedSum = weightedSum / ModulationDivisor
            End If
            ' The value is cached before the check below. A negative result never passes the cache
            ' test, which needs a value above 0, so each such call recomputes it and shows the
            ' message again.
            HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_co(outsideTemperature * 10 + 500, flowTemperature * 10) = weightedSum
            If weightedSum < 0 Then
                ' The message text comes from StringTable2 and is shown modally each time the
                ' result is negative.
                MsgBox(StringTable2.chy(643016735))
            End If
            Return weightedSum
        End If
    End Function
    ''' <summary>
    ''' Interpolates the cop field of the cooling points, with no range checks. Switched modules
    ''' divide the result by ModulationFactors(5), 1.35, whatever the temperature.
    ''' </summary>
    Public Function CalculateEerValue(ByVal plantIndex As Long, ByVal moduleIndex As Integer, ByVal timeStep As Integer, ByVal period As Integer, ByVal flowTemperature As Double) As Double

        Dim distances() As Double
        ReDim distances(HeatPumps(plantIndex).einzelmodule(moduleIndex).kanzahlmess)
        Dim outsideTemperature As Double = FormDataStore.Parameters(0).ResultSeriesA(timeStep)

        ' Uses tempmess_eer with the same key scheme as the other caches.
        If HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_eer(outsideTemperature * 10 + 500, flowTemperature * 10) > 0 Then
            Return HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_eer(outsideTemperature * 10 + 500, flowTemperature * 10)
        Else

            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).kanzahlmess
                distances(point) = (((outsideTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).aussentemp) ^ 2 + (flowTemperature - HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).innentemp) ^ 2) ^ 0.5)
                distances(0) += distances(point)
            Next

            Dim weightedSum As Double
            Dim weightSum As Double
            For point As Integer = 1 To HeatPumps(plantIndex).einzelmodule(moduleIndex).kanzahlmess
                If distances(point) = 0 Then weightedSum = HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).cop : weightSum = 1 : distances(0) = 1 : Exit For
                weightedSum += HeatPumps(plantIndex).einzelmodule(moduleIndex).kmess(point).cop / distances(point)
                weightSum += distances(0) / distances(point)
            Next
            weightedSum = weightedSum * (distances(0) / weightSum)

            If HeatPumps(plantIndex).einzelmodule(moduleIndex).leistungsregelung = 2 Then
                weightedSum = weightedSum / ModulationFactors(5)
            End If
            HeatPumps(plantIndex).einzelmodule(moduleIndex).tempmess_eer(outsideTemperature * 10 + 500, flowTemperature * 10) = weightedSum
            Return weightedSum
        End If
    End Function

    ''' <summary>
    ''' Fills the regression table for methods 1 and 2, each with 3 × 3 bands. It has to run before
    ''' CalculateRegressionCop, which otherwise indexes an array that was never allocated. The ReDim
    ''' discards any earlier contents.
    ''' </summary>
    Public Sub InitializeCoefficients()
        ReDim Coefficients(2, 3, 3)

        Coefficients(1, 1, 1).Constant = 1.04213
        Coefficients(1, 1, 1).LinearFirst = -0.00234
        Coefficients(1, 1, 1).LinearSecond = 0.03152
        Coefficients(1, 1, 1).Interaction = -0.00019
        Coefficients(1, 1, 1).SquareFirst = 0
        Coefficients(1, 1, 1).SquareSecond = 0

        Coefficients(1, 2, 1).Constant = 1.03825
        Coefficients(1, 2, 1).LinearFirst = -0.00223
        Coefficients(1, 2, 1).LinearSecond = 0.02272
        Coefficients(1, 2, 1).Interaction = 0
        Coefficients(1, 2, 1).SquareFirst = 0
        Coefficients(1, 2, 1).SquareSecond = 0

        Coefficients(1, 3, 1).Constant = 1.10902
        Coefficients(1, 3, 1).LinearFirst = -0.00478
        Coefficients(1, 3, 1).LinearSecond = 0.02136
        Coefficients(1, 3, 1).Interaction = 0.00019
        Coefficients(1, 3, 1).SquareFirst = 0
        Coefficients(1, 3, 1).SquareSecond = 0

        Coefficients(1, 1, 2).Constant = 1.02701
        Coefficients(1, 1, 2).LinearFirst = -0.00366
        Coefficients(1, 1, 2).LinearSecond = 0.03202
        Coefficients(1, 1, 2).Interaction = 0.00003
        Coefficients(1, 1, 2).SquareFirst = 0
        Coefficients(1, 1, 2).SquareSecond = 0

        Coefficients(1, 2, 2).Constant = 0.93526
        Coefficients(1, 2, 2).LinearFirst = -0.0005
        Coefficients(1, 2, 2).LinearSecond = 0.03926
        Coefficients(1, 2, 2).Interaction = -0.00021
        Coefficients(1, 2, 2).SquareFirst = 0
        Coefficients(1, 2, 2).SquareSecond = 0

        Coefficients(1, 3, 2).Constant = 1.08294
        Coefficients(1, 3, 2).LinearFirst = -0.00438
        Coefficients(1, 3, 2).LinearSecond = 0.03386
        Coefficients(1, 3, 2).Interaction = 0
        Coefficients(1, 3, 2).SquareFirst = 0
        Coefficients(1, 3, 2).SquareSecond = 0

        Coefficients(1, 1, 3).Constant = 0.81917
        Coefficients(1, 1, 3).LinearFirst = -0.00301
        Coefficients(1, 1, 3).LinearSecond = 0.0651
        Coefficients(1, 1, 3).Interaction = -0.00003
        Coefficients(1, 1, 3).SquareFirst = 0
        Coefficients(1, 1, 3).SquareSecond = -0.00112

        Coefficients(1, 2, 3).Constant = 0.79796
        Coefficients(1, 2, 3).LinearFirst = 0.00005
        Coefficients(1, 2, 3).LinearSecond = 0.05928
        Coefficients(1, 2, 3).Interaction = -0.00026
        Coefficients(1, 2, 3).SquareFirst = 0
        Coefficients(1, 2, 3).SquareSecond = -0.00066

        Coefficients(1, 3, 3).Constant = 1.10262
        Coefficients(1, 3, 3).LinearFirst = -0.00316
        Coefficients(1, 3, 3).LinearSecond = 0.0295
        Coefficients(1, 3, 3).Interaction = -0.00009
        Coefficients(1, 3, 3).SquareFirst = 0
        Coefficients(1, 3, 3).SquareSecond = 0.00008

        ' Method 2 entries have constants between 4.79 and 6.35 and are returned as plain results.
        ' Method 1 constants near 1 are multiplied by nominalValue instead.
        Coefficients(2, 1, 1).Constant = 5.398
        Coefficients(2, 1, 1).LinearFirst = -0.05601
        Coefficients(2, 1, 1).LinearSecond = 0.14818
        Coefficients(2, 1, 1).Interaction = -0.00185
        Coefficients(2, 1, 1).SquareFirst = 0
        Coefficients(2, 1, 1).SquareSecond = 0.0008

        Coefficients(2, 2, 1).Constant = 4.79304
        Coefficients(2, 2, 1).LinearFirst = -0.04132
        Coefficients(2, 2, 1).LinearSecond = 0.05651
        Coefficients(2, 2, 1).Interaction = 0
        Coefficients(2, 2, 1).SquareFirst = 0
        Coefficients(2, 2, 1).SquareSecond = 0

        Coefficients(2, 3, 1).Constant = 6.28133
        Coefficients(2, 3, 1).LinearFirst = -0.10087
        Coefficients(2, 3, 1).LinearSecond = 0.11251
        Coefficients(2, 3, 1).Interaction = -0.00097
        Coefficients(2, 3, 1).SquareFirst = 0.00056
        Coefficients(2, 3, 1).SquareSecond = 0.00069

        Coefficients(2, 1, 2).Constant = 6.22734
        Coefficients(2, 1, 2).LinearFirst = -0.07497
        Coefficients(2, 1, 2).LinearSecond = 0.07841
        Coefficients(2, 1, 2).Interaction = 0
        Coefficients(2, 1, 2).SquareFirst = 0
        Coefficients(2, 1, 2).SquareSecond = 0

        Coefficients(2, 2, 2).Constant = 6.34439
        Coefficients(2, 2, 2).LinearFirst = -0.1043
        Coefficients(2, 2, 2).LinearSecond = 0.0751
        Coefficients(2, 2, 2).Interaction = -0.00016
        Coefficients(2, 2, 2).SquareFirst = 0.00059
        Coefficients(2, 2, 2).SquareSecond = 0

        Coefficients(2, 3, 2).Constant = 6.23384
        Coefficients(2, 3, 2).LinearFirst = -0.09963
        Coefficients(2, 3, 2).LinearSecond = 0.11295
        Coefficients(2, 3, 2).Interaction = -0.00061
        Coefficients(2, 3, 2).SquareFirst = 0.00052
        Coefficients(2, 3, 2).SquareSecond = 0

        Coefficients(2, 1, 3).Constant = 5.59461
        Coefficients(2, 1, 3).LinearFirst = -0.0671
        Coefficients(2, 1, 3).LinearSecond = 0.17291
        Coefficients(2, 1, 3).Interaction = -0.00097
        Coefficients(2, 1, 3).SquareFirst = 0
        Coefficients(2, 1, 3).SquareSecond = -0.00206

        Coefficients(2, 2, 3).Constant = 5.07629
        Coefficients(2, 2, 3).LinearFirst = -0.04833
        Coefficients(2, 2, 3).LinearSecond = 0.09969
        Coefficients(2, 2, 3).Interaction = -0.00096
        Coefficients(2, 2, 3).SquareFirst = 0.00009
        Coefficients(2, 2, 3).SquareSecond = 0

        Coefficients(2, 3, 3).Constant = 5.0019
        Coefficients(2, 3, 3).LinearFirst = -0.04138
        Coefficients(2, 3, 3).LinearSecond = 0.10137
        Coefficients(2, 3, 3).Interaction = -0.00112
        Coefficients(2, 3, 3).SquareFirst = 0
        Coefficients(2, 3, 3).SquareSecond = 0.00027
    End Sub


    ''' <summary>
    ''' Evaluates the quadratic for the band chosen by nominalValue and secondValue. Method 1
    ''' multiplies the polynomial by nominalValue, method 2 returns it as it is, and any other
    ''' method returns 0.
    ''' </summary>
    Public Function CalculateRegressionCop(ByVal method As Integer, ByVal nominalValue As Integer, ByVal secondValue As Double, ByVal firstValue As Double) As Double
        Dim rowBand As Integer
        ' nominalValue bands: below 18 gives 1, 18 to 35 gives 2, above 35 gives 3. Since the
        ' parameter is an Integer, a fractional argument is converted before banding.
        Select Case nominalValue
            Case Is > 35
                rowBand = 3
            Case Is >= 18
                rowBand = 2
            Case Is < 18
                rowBand = 1
        End Select
        Dim columnBand As Integer
        ' secondValue bands: below 7 gives 1, 7 to 10 gives 2, above 10 gives 3.
        Select Case secondValue
            Case Is > 10
                columnBand = 3
            Case Is >= 7
                columnBand = 2
            Case Is < 7
                columnBand = 1
        End Select


        Select Case method
            Case 1
                ' Example: nominalValue 10, secondValue 5 and firstValue 35 use band (1, 1):
                ' 1.04213 - 0.0819 + 0.1576 - 0.03325 = 1.08458, and times 10 that gives 10.85.
                Return (Coefficients(1, rowBand, columnBand).Constant + Coefficients(1, rowBand, columnBand).LinearFirst * firstValue + Coefficients(1, rowBand, columnBand).LinearSecond * secondValue + Coefficients(1, rowBand, columnBand).Interaction * firstValue * secondValue + Coefficients(1, rowBand, columnBand).SquareFirst * firstValue ^ 2 + Coefficients(1, rowBand, columnBand).SquareSecond * secondValue ^ 2) * nominalValue
            Case 2
                ' Example: nominalValue 20, secondValue 5 and firstValue 35 use band (2, 1):
                ' 4.79304 - 1.4462 + 0.28255 ≈ 3.63.
                Return Coefficients(2, rowBand, columnBand).Constant + Coefficients(2, rowBand, columnBand).LinearFirst * firstValue + Coefficients(2, rowBand, columnBand).LinearSecond * secondValue + Coefficients(2, rowBand, columnBand).Interaction * firstValue * secondValue + Coefficients(2, rowBand, columnBand).SquareFirst * firstValue ^ 2 + Coefficients(2, rowBand, columnBand).SquareSecond * secondValue ^ 2
            Case Else
                Return 0
        End Select

    End Function
End Module
