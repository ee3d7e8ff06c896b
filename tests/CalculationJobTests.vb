' The calculation and its results (issue 9), as Hauptform's calculate button and a double click on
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

        ' The calculate button stops where it shows its status image: AppResources' resource
        ' name is a hidden string.
        Assert.Throws(Of Resources.MissingManifestResourceException)(Sub() PlantAnalysis.RunCalculation(False, False))
        Assert.False(MWP_Anlagen.HeatPumps(1).bereitsberechnet)
        PlantAnalysis._calculating = False
        ' Its loop simulates each variant in list mode and marks it; the list is then filled from
        ' the calculated variants.
        For i = 1 To 3
            PlantEnergyCalculator.SimulateAnnualBalance(i, Not form.ChkSimpleView.Checked, True, MWP_Anlagen.HeatPumps(i).fuehrungsart)
            MWP_Anlagen.HeatPumps(i).bereitsberechnet = True
        Next
        PlantAnalysis.RunCalculation(False, True)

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
    Public Sub DoubleClickOnAResultSimulatesItAndStopsAtTheDetailsDialog()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        Dim form = Main()
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, True, 1)
        MWP_Anlagen.HeatPumps(1).bereitsberechnet = True
        PlantAnalysis.RunCalculation(False, True)
        form.SelectionListView.Items(0).Selected = True

        ' DetailsForm's designer loads AppResources.GetBitmap74, whose resource name is hidden:
        ' My.Forms cannot make the form.
        Dim failure = Assert.Throws(Of InvalidOperationException)(
            Sub() TestSupport.Raise(form.SelectionListView, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)))
        Assert.IsType(Of Resources.MissingManifestResourceException)(failure.InnerException)
        ' Before that the plant was simulated in full and its economics worked out.
        Dim plant = MWP_Anlagen.HeatPumps(1)
        Assert.Equal(1, PlantAnalysis._savedCount)
        Assert.Equal(5, plant.einzelmodule(1).waermeerzeugungheizung(100, 1), 9)
        Dim electricity = 8760 * 5 / 3.5 * 0.2
        Assert.Equal(electricity, plant.kostensummestromfremd(0, 1), 1)
        Assert.Equal(electricity, plant.kostensummegesamt(1), 1)
        Assert.Equal(8760 * 0.5 - electricity, plant.roi(1), 1)
    End Sub

    <Fact>
    Public Sub ReportExportsStopAtHiddenFontNamesAndAtTheDetailsDialog()
        CalculationWorld.SetUp(CalculationWorld.Plant("WP 7", 7, 3.5))
        PlantAnalysis._savedCount = 1
        ' The PDF report: the module's fonts are created from hidden file names when it is first used.
        Dim pdf = Assert.Throws(Of TypeInitializationException)(Sub() InstallationReportWriter.ExportReport(0))
        Assert.Contains("InstallationReportWriter", pdf.TypeName)
        Assert.IsType(Of iTextSharp.text.DocumentException)(pdf.InnerException)
        ' The Excel export and the chart image read the report module's last export folder, so
        ' they stop at the same fonts before their save dialogs open.
        Assert.Throws(Of TypeInitializationException)(Sub() ExcelExport.ExportDiagrams())
        Assert.Throws(Of TypeInitializationException)(Sub() ChartExport.SaveChartImage(New DataVisualization.Charting.Chart()))
        ' Their buttons sit on DetailsForm, which My.Forms cannot make (hidden resource name).
        Dim failure = Assert.Throws(Of InvalidOperationException)(Sub() ChartExport.SaveChartImage(ApplicationHost.GetForms().DetailsForm.ChartFive))
        Assert.IsType(Of Resources.MissingManifestResourceException)(failure.InnerException)
    End Sub

End Class
