Public Class PlantAnalysisTests

    ' Two plants of part type 1 from manufacturer 1, as the catalogue load leaves them.
    Private Shared Sub TwoPlants(firstPower As Double, secondPower As Double)
        MWP_Anlagen.PartTypeCount = 2
        ReDim MWP_Anlagen.PartTypes(2)
        For i = 1 To 2
            MWP_Anlagen.PartTypes(i).name = {"", "Art " & i, "", "", "", ""}
            MWP_Anlagen.PartTypes(i).beruecksichtigt = True
        Next
        ManufacturerList.ManufacturerCount = 1
        ReDim ManufacturerList.Manufacturers(1)
        ManufacturerList.Manufacturers(0).beruecksichtigt = True
        ManufacturerList.Manufacturers(1).beruecksichtigt = True
        MWP_Anlagen.HeatPumpCount = 2
        ReDim MWP_Anlagen.HeatPumps(2)
        For i = 1 To 2
            ReDim MWP_Anlagen.HeatPumps(i).einzelmodule(0)
            MWP_Anlagen.HeatPumps(i).einzelmodule(0).art = 1
            MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.nummer = 1
        Next
        MWP_Anlagen.HeatPumps(1).einzelmodule(0).thleistung = firstPower
        MWP_Anlagen.HeatPumps(2).einzelmodule(0).thleistung = secondPower
        ApplicationHost.GetForms().Hauptform().ListViewHersteller().Clear()
        AnlagenView.FillAnlagenListView()
    End Sub

    ' With no part types in the database the part-type list is filled empty, without failing.
    <Fact>
    Public Sub PartTypeListWithoutPartTypesStaysEmpty()
        MWP_Anlagen.PartTypeCount = 0
        AnlagenView.FillAnlagenListView()
        Assert.Equal(0, ApplicationHost.GetForms().Hauptform().listView2().Items.Count)
    End Sub

    <Fact>
    Public Sub UncheckedPartTypeIsLeftOut()
        TwoPlants(10, 10)
        ApplicationHost.GetForms().Hauptform().listView2().Items(1).Checked = False

        PlantAnalysis.ReadCheckedItems()

        Assert.True(MWP_Anlagen.PartTypes(1).beruecksichtigt)
        Assert.False(MWP_Anlagen.PartTypes(2).beruecksichtigt)
    End Sub

    <Fact>
    Public Sub VariantLimitDropsAPlantEvenWhenAllMatchTheTarget()
        TwoPlants(10, 10)
        FormDataStore.Parameters(0).MaxVariants = 1
        FormDataStore.Parameters(0).TargetPower = 10
        Utilities2.StatusCode = 1
        ReDim LookupTableLoader.LookupTable(5, 5)
        ' The stop button is pressed, so the run ends before the first simulation.
        ApplicationHost.GetForms().Hauptform().RadioButton1().Checked = True

        Try
            PlantAnalysis.RunCalculation(True, False)
        Finally
            ApplicationHost.GetForms().Hauptform().RadioButton1().Checked = False
        End Try

        Assert.False(MWP_Anlagen.HeatPumps(1).zurberechnung)
        Assert.True(MWP_Anlagen.HeatPumps(2).zurberechnung)
    End Sub

End Class
