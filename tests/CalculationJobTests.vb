' The calculation and its results, as Hauptform's calculate button and a double click on
' a result run them, with the project of CalculationWorld.
Public Class CalculationJobTests

    Private Shared Function Main() As Hauptform
        Dim form = ApplicationHost.GetForms().Hauptform
        AnlagenView.FillAnlagenListView()
        ManufacturerList.FillListView()
        ' The window is open: Mono's ListView sorts only once its handle exists.
        Assert.NotEqual(IntPtr.Zero, form.SelectionListView.Handle)
        Return form
    End Function

    <Fact>
    Public Sub CalculationListsTheVariantsWithSavingsAndPayback()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5), CalculationWorld.Plant("WP 3", 3, 2.5), CalculationWorld.Plant("WP 1", 1, 0.3))
        Dim form = Main()

        ' The calculate button simulates each variant in list mode, marks it and fills the list.
        TestSupport.Click(form.CalculationControl)

        ' WP 7 covers the 5 kW at COP 3.5, WP 3 gives 3 kW at COP 2.5: each hour the old plant's
        ' 0.50 less the low-tariff electricity, after the additional investment of 500.
        Dim saving7 = 8760 * (0.5 - 5 / 3.5 * 0.2) - 500
        Dim saving3 = 8760 * (0.5 - 3 / 2.5 * 0.2) - 500
        Assert.Equal(saving7, MWP_Anlagen.HeatPumps(1).ersparnis, 1)
        Assert.Equal(saving3, MWP_Anlagen.HeatPumps(2).ersparnis, 1)
        Assert.Equal(500 / (saving7 + 500), MWP_Anlagen.HeatPumps(1).amortisation, 4)
        Assert.Equal(500 / (saving3 + 500), MWP_Anlagen.HeatPumps(2).amortisation, 4)
        Assert.True(MWP_Anlagen.HeatPumps(1).bereitsberechnet)
        ' WP 1's electricity costs more than the old plant: it never pays back.
        Assert.True(MWP_Anlagen.HeatPumps(3).ersparnis < -500)
        Assert.Equal(0, MWP_Anlagen.HeatPumps(3).amortisation)
        Assert.Equal(0L, MWP_Anlagen.HeatPumps(3).amortisationsstunde)
        ' The list holds the variants, the larger saving first; column 17 is the saving's key,
        ' column 19 the payback's, where no payback sorts above every payback.
        Dim rows = form.SelectionListView.Items
        Assert.Equal(3, rows.Count)
        Assert.Equal("2", rows(0).Text)
        Assert.Equal("WP 3", rows(0).SubItems(2).Text)
        Assert.Equal("1", rows(1).Text)
        Assert.Equal(Format((MWP_Anlagen.HeatPumps(1).ersparnis + 500000000.0) * 1000, ""), rows(1).SubItems(17).Text)
        Assert.Equal(Format(MWP_Anlagen.HeatPumps(1).amortisation * 1000, ""), rows(1).SubItems(19).Text)
        Assert.Equal("WP 1", rows(2).SubItems(2).Text)
        Assert.Equal("99999999999", rows(2).SubItems(19).Text)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAResultSimulatesItAndStopsAtTheBlankHoursFormat()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        Dim form = Main()
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, True, 1)
        MWP_Anlagen.HeatPumps(1).bereitsberechnet = True
        PlantAnalysis.RunCalculation(False, True)
        form.SelectionListView.Items(0).Selected = True

        ' The operating-hours rows of the details' yearly table are formatted with the pattern
        ' Chr(32), a blank, and the pass that drops rows of zero converts that blank with CDbl: the
        ' details are filled no further and the dialog does not open.
        Dim failure = Assert.Throws(Of InvalidCastException)(
            Sub() ModalAnswerer.Run(Sub() TestSupport.Raise(form.SelectionListView, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))))
        Assert.Contains("FillPlantListView", failure.StackTrace)
        ' Before that the plant was simulated in full, its economics worked out and its costs shown.
        Dim plant = MWP_Anlagen.HeatPumps(1)
        Assert.Equal(1, PlantAnalysis.SelectedPlantIndex)
        Assert.Equal(5, plant.einzelmodule(1).waermeerzeugungheizung(100, 1), 9)
        Dim electricity = 8760 * 5 / 3.5 * 0.2
        Assert.Equal(electricity, plant.kostensummestromfremd(0, 1), 1)
        Assert.Equal(electricity, plant.kostensummegesamt(1), 1)
        Assert.Equal(8760 * 0.5 - electricity, plant.roi(1), 1)
        Dim details = ApplicationHost.GetForms().DetailsForm
        Assert.Equal("500", details.LabelThirtyThree.Text)
        ' The cost pie (chart stand-in): no investment, all of the electricity for heating.
        Dim pie = details.ChartOne.Series(0).Points
        Assert.Equal(6, pie.Count)
        Assert.Equal(0, pie(0).YValues(0))
        Assert.Equal(electricity / plant.kostengesamt, pie(1).YValues(0), 6)
    End Sub

    <Fact>
    Public Sub DetailButtonsStopAtTheReportModulesHiddenFontNames()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        PlantAnalysis.SelectedPlantIndex = 1
        Dim details = ApplicationHost.GetForms().DetailsForm
        Dim sections = ApplicationHost.GetForms().FBerichtAuswahl
        ' The report button: once its sections are confirmed, the PDF module's fonts are created
        ' from hidden file names when it is first used.
        Dim pdf = Assert.Throws(Of TypeInitializationException)(
            Sub() ModalAnswerer.WhileShown(sections, Sub() TestSupport.Click(details.ThirdButton), Sub() sections.OkButton.PerformClick()))
        Assert.Equal(DialogResult.OK, sections.DialogResult)
        Assert.Contains("InstallationReportWriter", pdf.TypeName)
        Assert.IsType(Of iTextSharp.text.DocumentException)(pdf.InnerException)
        ' The Excel and the chart-image buttons read the report module's last export folder, so
        ' they stop at the same fonts before their save dialogs open.
        Assert.Throws(Of TypeInitializationException)(Sub() ModalAnswerer.Run(Sub() TestSupport.Click(details.SecondButton)))
        Assert.Throws(Of TypeInitializationException)(Sub() ModalAnswerer.Run(Sub() TestSupport.Click(details.Button05)))
    End Sub

    <Fact>
    Public Sub FinancingDiscountsTheYearsCashFlowInTheNetPresentValue()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        StringTable.LoadTextTables()
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)
        PlantAnalysis.SelectedPlantIndex = 1
        ' As the details of an edited plant run it: its economics, then the financing of the
        ' entered loan: no own funds, 6 % interest over 12 months.
        BoilerPlantReport.CalculatePlantEconomics(1)
        Dim details = ApplicationHost.GetForms().DetailsForm
        details.SeventhTextBox.Text = "0"
        details.TextBox03.Text = "6"
        details.TextBox05.Text = "12"
        BoilerPlantReport.CalculationDone = False
        BoilerPlantReport.CalculateFinancing(1)

        ' The year's cash flow is discounted by the rate, not grown by it.
        Dim plant = MWP_Anlagen.HeatPumps(1)
        Assert.NotEqual(0, plant.fcashflow(1))
        Assert.Equal(plant.fcashflow(1) / 1.06, plant.fkapitalwert(1), 6)
    End Sub

    <Fact>
    Public Sub PlantTotalsCountEachModulesHeatOnce()
        ' Two modules of 3 kW share the demand of 5 kW.
        Dim plant = CalculationWorld.Plant("WP 3", 3, 2.5)
        plant.anzahleinzelmodule = 2
        ReDim Preserve plant.einzelmodule(2)
        plant.einzelmodule(2) = plant.einzelmodule(1)
        CalculationWorld.SetUp(plant)
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)
        PlantAnalysis.SelectedPlantIndex = 1
        BoilerPlantReport.CalculatePlantEconomics(1)

        ' The plant's year and whole-period heat are the 5 kW of every hour, counted once.
        With MWP_Anlagen.HeatPumps(1)
            Assert.True(.einzelmodule(2).waermeerzeugungheizung(0, 1) > 0)
            Dim both = 5.0 * 8760
            Assert.Equal(both, .einzelmodule(1).waermeerzeugungheizung(0, 1) + .einzelmodule(2).waermeerzeugungheizung(0, 1), 6)
            Assert.Equal(both, .einzelmodule(0).waermeerzeugungheizung(0, 1), 6)
            Assert.Equal(both, .einzelmodule(0).waermeerzeugungheizung(0, 0), 6)
            Assert.Equal(both, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(11).erzeugung(0, 0), 6)
        End With
    End Sub

End Class
