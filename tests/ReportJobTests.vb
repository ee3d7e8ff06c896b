' The details' tables of a heat pump of two modules, as a double click on a result fills them, with
' the project of CalculationWorld.
Public Class ReportJobTests

    ' A heat pump of two modules of 3 kW that share the demand of 5 kW.
    Private Shared Sub SetUpTwoModules()
        Dim plant = CalculationWorld.Plant("WP 3", 3, 2.5)
        plant.anzahleinzelmodule = 2
        ReDim Preserve plant.einzelmodule(2)
        plant.einzelmodule(2) = plant.einzelmodule(1)
        CalculationWorld.SetUp(plant)
    End Sub

    <Fact>
    Public Sub YearlyTableOfTwoModulesGivesEveryRowItsCells()
        SetUpTwoModules()
        Dim form = ApplicationHost.GetForms().Hauptform
        AnlagenView.FillAnlagenListView()
        ManufacturerList.FillListView()
        Assert.NotEqual(IntPtr.Zero, form.SelectionListView.Handle)
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, True, 1)
        MWP_Anlagen.HeatPumps(1).bereitsberechnet = True
        PlantAnalysis.RunCalculation(False, True)
        form.SelectionListView.Items(0).Selected = True

        ' The double click stops where the zero-row pass reads the blank hours format (see
        ' CalculationJobTests); by then every labelled row has its year and total cell.
        Assert.Throws(Of InvalidCastException)(
            Sub() ModalAnswerer.Run(Sub() TestSupport.Raise(form.SelectionListView, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))))
        Dim table = ApplicationHost.GetForms().DetailsForm.ListViewThree
        For Each row As ListViewItem In table.Items
            If row.Text <> String.Empty Then Assert.Equal(table.Columns.Count, row.SubItems.Count)
        Next
        ' The last row holds the heat distribution's difference, old plant less new.
        Dim last = table.Items(table.Items.Count - 1)
        Dim difference = CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(0, 0) - CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(0, 0)
        Assert.Equal(Format(difference, "General Number"), last.SubItems(table.Columns.Count - 1).Text)
    End Sub

    <Fact>
    Public Sub ModuleTableOfTwoModulesIsBuilt()
        SetUpTwoModules()
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)
        PlantAnalysis.SelectedPlantIndex = 1
        BoilerPlantReport.CalculatePlantEconomics(1)

        ' ShowPlantDetails fills the module table after the yearly table, which stops at its hidden
        ' format. The table drops its rows of zero and the rows no value is written to, and keeps
        ' each module's heat.
        BoilerPlantReport.PopulateModuleDetailsView(1)
        Dim table = ApplicationHost.GetForms().DetailsForm.ItemsListView
        Dim heat = MWP_Anlagen.HeatPumps(1).einzelmodule(1).waermeerzeugunggesamt(0, 0)
        Assert.True(heat > 0)
        Assert.Contains(table.Items.Cast(Of ListViewItem)(), Function(row) row.SubItems.Count = table.Columns.Count AndAlso row.SubItems(table.Columns.Count - 1).Text = Format(heat, ""))
        For Each row As ListViewItem In table.Items
            If row.Text <> String.Empty Then Assert.Equal(table.Columns.Count, row.SubItems.Count)
        Next
    End Sub

    <Fact>
    Public Sub DeletingOneSlotsPictureKeepsTheFileAnotherSlotNames()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllBytes(folder & "photo.png", {1, 2, 3})
        Dim saved = ImageFileManager.DataFolder
        ImageFileManager.DataFolder = folder
        FormDataStore.Parameters(0).LabelA = "photo.png"
        FormDataStore.Parameters(0).LabelB = "photo.png"
        Try
            ' Slot one is deleted (its question is not answered No); slot two names the same file.
            ModalAnswerer.Run(Sub() TestSupport.Click(ApplicationHost.GetForms().FBerichtAuswahl.ActionButton5))
            Assert.Equal(String.Empty, FormDataStore.Parameters(0).LabelA)
            Assert.True(IO.File.Exists(folder & FormDataStore.Parameters(0).LabelB))
        Finally
            ImageFileManager.DataFolder = saved
            FormDataStore.Parameters(0).LabelB = String.Empty
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

End Class
