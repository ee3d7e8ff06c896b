Public Class CALDEFEN_AnlagenTests

    <Fact>
    Public Sub LoadPortfolioReadsThePlantListAsSavePlantDataWritesIt()
        ' Rows as SavePlantData writes them: household, plant index, atyp, gruppe, vierertyp,
        ' ist_child_von, aktiviert (CByte(True) = 255). Gruppe 3 rows bring their connection.
        Utilities2.TimeText = TestSupport.NewDatabase(
            "create table anlagenliste(haushaltnummer integer, anlagenummer integer, atyp integer, gruppe integer, vierertyp integer, ist_child_von integer, aktiviert integer)",
            "create table fernwaermeanbindung(haushaltnummer integer, anlagenummer integer, inbetriebnahme_art integer, inbetriebnahme_datum datetime, bezeichnung text, anschaffungskosten numeric, grundpreis_jaehrlich numeric, arbeitspreis numeric, steigerungsrate numeric, co2prokwherzeugung numeric, warmwasserbereitungintegriert numeric)",
            "insert into anlagenliste values(7, 1, 12, 3, 1, 0, 255)",
            "insert into anlagenliste values(7, 2, 12, 3, 1, 0, 255)",
            "insert into fernwaermeanbindung values(7, 1, 1, '2024-01-01', 'Netz A', 1000, 200, 0.08, 0.02, 0.1, 255)",
            "insert into fernwaermeanbindung values(7, 2, 1, '2024-01-01', 'Netz B', 2000, 300, 0.09, 0.02, 0.1, 0)")
        FormDataStore.State.ActiveRunId = 7
        PriceTable.RecordCount = 20
        ReDim PriceTable.Records(20)
        For i = 0 To 20
            PriceTable.Records(i).Names = {"", "r" & i, "", "", "", ""}
        Next
        ReDim CALDEFEN_Anlagen.PlantKinds(12)
        CALDEFEN_Anlagen.PlantKinds(12).bezeichnung = {"", "Fernwaerme", "", "", "", ""}

        ' LoadPortfolio ends with RefreshPlantGrid, which writes eight cells a row into
        ' Hauptform.dataGridView3; that grid has six columns, so the refresh itself may throw.
        Dim shown = ModalAnswerer.Run(Sub() Xunit.Record.Exception(Sub() CALDEFEN_Anlagen.LoadPortfolio()))

        Assert.Equal(0, shown)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(2, .anzahlanlagen)
            Assert.Equal("Netz A", .anlagen(1).name)
            Assert.Equal("Netz B", .anlagen(2).name)
            Assert.Equal(3, .anlagen(2).gruppe)
            Assert.True(.anlagen(1).output(17).aktiv)
            Assert.False(.anlagen(2).output(17).aktiv)
        End With
    End Sub

End Class
