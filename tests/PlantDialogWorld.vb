' The plant list as the hidden SQL of PriceTable and LoadPlantData would leave it: 20 energy
' carriers (record 18, district heat, at 0.07 rising 2 % a year) and 13 plant kinds, with an empty
' portfolio, the currency € and the text tables as start-up loads them.
Friend Module PlantDialogWorld

    Friend Sub SetUp()
        StringTable.LoadTextTables()
        Utilities2.StatusCode = 2
        FormDataStore.SelectedYear = Year(Now)
        FormTextLoader.StepCounter = 1
        PriceTable.RecordCount = 20
        ReDim PriceTable.Records(20)
        For i = 1 To 20
            PriceTable.Records(i).Names = {"", "Carrier " & i, "", "", "", ""}
            PriceTable.Records(i).Prices = {0.1}
        Next
        PriceTable.Records(18).Prices = {0.07}
        PriceTable.Records(18).InterestRate = 0.02
        CALDEFEN_Anlagen.PlantCount = 13
        ReDim CALDEFEN_Anlagen.PlantKinds(13)
        For i = 1 To 13
            CALDEFEN_Anlagen.PlantKinds(i).bezeichnung = {"", "Kind " & i, "", "", "", ""}
        Next
        CatalogLoader.Entries = {Nothing, New CatalogLoader.CatalogEntry With {.Name = "€"}}
        CatalogLoader.SelectedIndex = 1
        CALDEFEN_Anlagen.CurrentPortfolio = New CALDEFEN_Anlagen.gesamtanlagentyp
        ReDim CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0)
    End Sub

End Module
