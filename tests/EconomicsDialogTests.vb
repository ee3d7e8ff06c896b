' Prices entered through their dialogs change what SimulateAnnualBalance books for a
' plant, with the project of CalculationWorld, simulated in control mode 3, where the project's
' backup boiler takes the heat the pump leaves.
Public Class EconomicsDialogTests

    Private Shared Function Booked() As Double
        PriceTable.ComputeSchedules()
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 3)
        Return MWP_Anlagen.HeatPumps(1).ersparnis
    End Function

    <Fact>
    Public Sub FuelPriceWithYearlyIncreaseRaisesTheBoilerCostBooked()
        ' A 3 kW pump leaves 2 kW to the boiler; the project starts next year.
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 3", 3, 2.5))
        FormDataStore.SelectedYear = Year(Now) + 1
        PriceTable.Records(1).IsVisible = True
        Dim before = Booked()
        Assert.Equal(2 / 0.9 * 1, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).kosten(kk.harbeit, 1, 100), 4)

        ' Filling the prices list of the main window selects its first row; a click on it opens the
        ' edit dialog: price 2 per unit, rising 10 % a year, is entered and confirmed.
        Dim list = ApplicationHost.GetForms().Hauptform.ListView1
        Assert.NotEqual(IntPtr.Zero, list.Handle)
        Dim dialog = ApplicationHost.GetForms().FPreisBrennstoff
        Dim opened = 0
        PriceTable.PopulateListView()
        ModalAnswerer.WhileShown(dialog, Sub() TestSupport.Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)),
            Sub()
                opened += 1
                dialog.TextBox2.Text = "2" : dialog.TextBox1.Text = "10"
                dialog.OkButton.PerformClick()
            End Sub)
        Assert.False(dialog.Visible)
        Assert.Equal(1, opened)
        Assert.Equal(2, PriceTable.Records(1).Prices(0))
        Assert.Equal(0.1, PriceTable.Records(1).InterestRate, 9)

        ' The calculation fills the manufacturer list, a list of its own: the prices keep theirs.
        ManufacturerList.FillListView()
        Assert.Equal("1", ApplicationHost.GetForms().Hauptform.ListView1.Items(0).SubItems(10).Text)
        Assert.Equal(CStr(ManufacturerList.Manufacturers(0).nummer), ApplicationHost.GetForms().Hauptform.ListViewHersteller.Items(0).SubItems(2).Text)

        Dim after = Booked()
        ' The boiler burns 2 / 0.9 units an hour, now at 2 × 1.1 in the first project year.
        Assert.Equal(2 / 0.9 * 2.2, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).kosten(kk.harbeit, 1, 100), 4)
        Assert.Equal(-8760 * 2 / 0.9 * 1.2, after - before, 0)
    End Sub

    <Fact>
    Public Sub MaintenanceItemEnteredInItsDialogIsChargedAtEachInterval()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        Dim before = Booked()
        StringResources.InitErrorCodes()
        ' The heat-pump editor binds the plant's empty maintenance list; a new item is entered:
        ' 150 after every 1000 running hours, no downtime.
        MaintenanceListModule.BindHourList(New ListView(), 0, New CALDEFEN_Anlagen.wartunggeneraldetailtyp(0) {}, 1)
        Dim dialog = ApplicationHost.GetForms().FWartungGeneralDetail
        ModalAnswerer.WhileShown(dialog, Sub() Click(ApplicationHost.GetForms().Hauptform.Button8),
            Sub()
                dialog.txtDescription.Text = "Service" : dialog.cboKind.SelectedIndex = 0
                dialog.txtDuration.Text = "1000" : dialog.txtDowntime.Text = "0" : dialog.txtCost.Text = "150"
                dialog.PhoneButton.PerformClick()
            End Sub)
        Assert.Equal(1, MaintenanceListModule.HourItemCount)
        Dim item = MaintenanceListModule.HourItems(1)
        Assert.Equal(1, item.Kind)
        Assert.Equal(1000L, item.stunden)
        Assert.Equal(150, item.kosten(0))

        ' The editor saves the list with the plant and the calculation reads it back through
        ' hidden SQL (PlantAnalysis.LoadMaintenance): the plant's module as that load leaves it.
        With MWP_Anlagen.HeatPumps(1).einzelmodule(1)
            .anzahlwartung = MaintenanceListModule.HourItemCount
            .wartungdetail = CType(Utilities.DeepClone(MaintenanceListModule.HourItems), CALDEFEN_Anlagen.wartunggeneraldetailtyp())
        End With
        Dim after = Booked()
        ' The pump runs every hour: eight services in 8760 hours.
        Assert.Equal(8 * 150, MWP_Anlagen.HeatPumps(1).kostensummeinstand(1), 9)
        Assert.Equal(8 * 150, MWP_Anlagen.HeatPumps(1).einzelmodule(1).wartungdetail(1).kostenjahr(1), 9)
        Assert.Equal(-8 * 150, after - before, 3)
    End Sub

    <Fact>
    Public Sub MaintenanceDowntimeStopsTheModuleAndTheItemEndsAfterItsRunningHours()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        Dim service As New CALDEFEN_Anlagen.wartunggeneraldetailtyp With {
            .Kind = 1, .stunden = 1000, .kosten = {150}, .ausfalldauer = 24, .aktiviert = True}
        With MWP_Anlagen.HeatPumps(1).einzelmodule(1)
            .anzahlwartung = 1
            .wartungdetail = {Nothing, service}
        End With
        Booked()
        ' Each service stops the module for the next 24 hours, which count no running hours:
        ' services after running hours 1000, 2000, ... fall in hours 1000, 2024, ..., 8168.
        With MWP_Anlagen.HeatPumps(1)
            Assert.Equal(0, .einzelmodule(1).waermeerzeugunggesamt(1001, 1))
            Assert.Equal(0, .einzelmodule(1).waermeerzeugunggesamt(1024, 1))
            Assert.Equal(5, .einzelmodule(1).waermeerzeugunggesamt(1025, 1), 9)
            Assert.Equal(8760 - 8 * 24, .einzelmodule(1).betriebsstunden2(1))
            Assert.Equal(8 * 150, .kostensummeinstand(1), 9)
        End With
        ' The backup boiler carries the 5 kW while the pump is down.
        Assert.Equal(5 / 0.9, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).kosten(kk.harbeit, 1, 1001), 4)
        Assert.Equal(0, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).kosten(kk.harbeit, 1, 1025))
        ' An item that ends once the module has run 3000 hours is charged three times: the third
        ' service falls on running hour 3000 itself.
        service.beendet_bh_aktiv = True : service.beendet_bh_wert = 3000
        MWP_Anlagen.HeatPumps(1).einzelmodule(1).wartungdetail = {Nothing, service}
        Booked()
        Assert.Equal(3 * 150, MWP_Anlagen.HeatPumps(1).kostensummeinstand(1), 9)
    End Sub

    <Fact>
    Public Sub SurchargeBandEnteredInItsDialogIsBookedAsGrant()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        ' One fixed investment grant for outputs up to 100 kW, as Load reads it, at 300.
        Dim r As New CashflowLoader.LoanRecord With {
            .Labels = New String(5) {}, .Descriptions = New String(5) {}, .NotesA = New String(5) {}, .NotesB = New String(5) {},
            .StartYear = Year(Now), .Category = 2, .Kind = 1, .LastPeriod = 99, .IsSeasonal = True, .UpperBound = 100,
            .Term1 = 8760, .Term2 = 8760, .Term3 = 8760, .TrancheCount = 1, .Inflation = 1}
        For i = 0 To 5
            r.Descriptions(i) = String.Empty
        Next
        ReDim r.Tranches(1)
        r.Tranches(1).UpperRate = 99999
        r.Tranches(1).Factor = 300
        CashflowLoader.RecordCount = 1
        CashflowLoader.Records = {Nothing, r}
        Dim before = Granted()
        Assert.Equal(300, before.grant, 9)

        ' The band is opened from the surcharge list and its amount set to 250, indexed 0 %.
        Dim dialog = ApplicationHost.GetForms().FZuschlag
        ModalAnswerer.WhileShown(dialog, Sub() DatabaseUpdater.ShowDetailDialog(1),
            Sub()
                dialog.AmountTextBox.Text = "250" : dialog.PercentTextBox.Text = "0"
                dialog.OkButton.PerformClick()
            End Sub)
        Assert.Equal(250, CashflowLoader.Records(1).Tranches(1).Factor)

        Dim after = Granted()
        Assert.Equal(250, after.grant, 9)
        Assert.Equal(-50, after.saving - before.saving, 3)
    End Sub

    <Fact>
    Public Sub ElectricityTariffPricesEnteredInItsDialogAreChargedOnceAYear()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        ColumnLabels.InitializeLabels()
        Dim before = Booked()
        Assert.Equal(0, MWP_Anlagen.HeatPumps(1).kostensummestromfremd_grundpreis(1))

        ' The tariff dialog of the main window's menu: a base price of 120 a year and a demand
        ' price of 10 a year per kW of the year's peak are entered and confirmed.
        Dim dialog = ApplicationHost.GetForms().FStrompreisNeu
        ModalAnswerer.WhileShown(dialog, Sub() PriceConfigurator.ShowConfigDialog(),
            Sub()
                dialog.GetBasePriceUnitComboBox().SelectedIndex = 0 : dialog.GetBasePriceTextBox().Text = "120"
                dialog.GetConsumptionPriceUnitComboBox().SelectedIndex = 0 : dialog.GetConsumptionPriceTextBox().Text = "10"
                dialog.DateLabel.PerformClick()
            End Sub)
        Assert.False(dialog.Visible)
        With FormDataStore.Parameters(0)
            Assert.Equal(1, .ZoneSelectionA)
            Assert.Equal(120, .ZoneTemperaturesA(0))
            Assert.Equal(10, .ZoneTemperaturesB(0))
        End With

        ' InitializeArrays projects the prices over the years before the calculation.
        LoadProfile.ProjectYearlyValues()
        Dim after = Booked()
        With MWP_Anlagen.HeatPumps(1)
            Assert.Equal(120, .kostensummestromfremd_grundpreis(1), 3)
            Assert.Equal(5 / 3.5, .strom_jahrespitze_real(1), 5)
            Assert.Equal(10 * 5 / 3.5, .kostensummestromfremd_leistungspreis(1), 3)
        End With
        Assert.Equal(-120 - 10 * 5 / 3.5, after - before, 2)
    End Sub

    <Fact>
    Public Sub MonthlyTariffPricesAreChargedAtEachMonthEndOnThatMonthsPeak()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        ' January needs 7 kW (2 kW of electricity), the other months 5 kW (5 / 3.5 kW).
        For h = 1 To 744
            MWaerme.YearlyNormalizedValues(h, 1).wertheizungnt = 7
        Next
        ' Monthly base price 20 and monthly demand price 10, as the tariff dialog stores them.
        With FormDataStore.Parameters(0)
            .ZoneSelectionA = 2 : .ZoneTemperaturesA = {20.0}
            .ZoneSelectionB = 2 : .ZoneTemperaturesB = {10.0}
        End With
        LoadProfile.ProjectYearlyValues()
        Booked()
        With MWP_Anlagen.HeatPumps(1)
            Assert.Equal(12 * 20, .kostensummestromfremd_grundpreis(1), 3)
            Assert.Equal(10 * 2 + 11 * 10 * 5 / 3.5, .kostensummestromfremd_leistungspreis(1), 3)
            Assert.Equal(2, .strom_jahrespitze_real(1), 9)
            ' Each charge falls on its month's last hour.
            Assert.Equal(20 + 10 * 2 + 2 * 0.2, .einzelmodule(0).kostenmit(744, 1), 4)
            Assert.Equal(5 / 3.5 * 0.2, .einzelmodule(0).kostenmit(745, 1), 4)
            Assert.Equal(20 + 10 * 5 / 3.5 + 5 / 3.5 * 0.2, .einzelmodule(0).kostenmit(1416, 1), 4)
        End With
    End Sub

    ' The schedule is built from the records as the calculation tab does, and the plant simulated.
    ' BuildSchedule does not carry the grant flags into the cells (nothing fills them): the cell is
    ' marked as the grant record it is.
    Private Shared Function Granted() As (grant As Double, saving As Double)
        CashflowLoader.BuildSchedule()
        CashflowLoader.Schedule(1, 1).IsInvestmentGrant = True
        Dim saving = Booked()
        Return (MWP_Anlagen.HeatPumps(1).zuschlag(1, 0).Items(1).Amounts(1), saving)
    End Function

End Class
