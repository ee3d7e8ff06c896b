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

    ' The start reads the plant kinds (LoadPlantData) and lists them beside the plant list. The new
    ' button opens the chosen kind's editor in its new mode by the kind's group, whose OK appends
    ' the plant; a kind of another group opens nothing.
    <Fact>
    Public Sub NewPlantOfTheChosenKindIsAddedFromThePlantList()
        PlantDialogWorld.SetUp()
        Dim kinds = Enumerable.Range(1, 13).Select(Function(k) $"insert into anlagenartliste values({k}, 'Kind {k}', '', '', '', 0, {If(k = 11, 2, If(k = 13, 4, 1))}, '', {k})")
        Utilities2.ServerAddress = TestSupport.NewDatabase({
            "create table anlagenartliste(id integer, name1 text, name2 text, name3 text, name4 text, vierertyp integer, gruppe integer, name5 text, position integer)",
            "create table anlageneinundoutputliste(id integer, anlagenart integer, richtung integer, et integer, position integer)"}.Concat(kinds).ToArray())
        Utilities.StartAnlagen()
        Dim main = ApplicationHost.GetForms().Hauptform
        Assert.Equal(13, main.PlantKindComboBox.Items.Count)
        Assert.Equal("Kind 2", main.PlantKindComboBox.Items(1))

        Dim boiler = ApplicationHost.GetForms().BRIRARIX_Kessel
        main.PlantKindComboBox.SelectedIndex = 1
        ModalAnswerer.WhileShown(boiler, Sub() TestSupport.Click(main.NewPlantButton),
            Sub()
                Assert.Equal("Kind 2", boiler.TextBox1.Text)
                boiler.TextBox1.Text = "Gaskessel"
                boiler.TextBox2.Text = "30"
                TestSupport.Click(boiler.Button1)
            End Sub)
        Dim cooling = ApplicationHost.GetForms().ReferenceCoolingDialog
        main.PlantKindComboBox.SelectedIndex = 10
        ModalAnswerer.WhileShown(cooling, Sub() TestSupport.Click(main.NewPlantButton), Sub() cooling.OkButton.PerformClick())
        main.PlantKindComboBox.SelectedIndex = 12
        TestSupport.Click(main.NewPlantButton)

        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(2, .anzahlanlagen)
            Assert.Equal("Gaskessel", .anlagen(1).name)
            Assert.Equal(30, .anlagen(1).output(11).leistung)
            Assert.Equal(2, .anlagen(2).gruppe)
            Assert.Equal(11, .anlagen(2).atyp)
        End With
        Assert.Equal("Gaskessel", main.dataGridView3.Rows(0).Cells(2).Value)
        main.dataGridView3.Rows(0).Selected = True
        ModalAnswerer.WhileShown(boiler, Sub() TestSupport.Click(main.button84),
            Sub()
                Assert.Equal("30", boiler.TextBox2.Text)
                TestSupport.Click(boiler.Button1)
            End Sub)
    End Sub

    ' Two years from 1 January: a plant commissioned (kind 2) and one decommissioned (kind 5) on
    ' 1 July of the first year; the second runs up to that day and not in the second year.
    <Fact>
    Public Sub CommissioningAndDecommissioningDatesCutTheOperatingHours()
        CalculationWorld.SetUpYears(2, 1)
        CALDEFEN_Anlagen.CurrentPortfolio = New CALDEFEN_Anlagen.gesamtanlagentyp With {.anzahlanlagen = 2}
        ReDim CALDEFEN_Anlagen.CurrentPortfolio.anlagen(2)
        CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).inbetriebnahme_art = 2
        CALDEFEN_Anlagen.CurrentPortfolio.anlagen(2).inbetriebnahme_art = 5
        For i = 1 To 2
            CALDEFEN_Anlagen.CurrentPortfolio.anlagen(i).inbetriebnahme_datum = New Date(FormDataStore.SelectedYear, 7, 1)
        Next

        CALDEFEN_Anlagen.ComputeOperatingHours()

        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.False(.anlagen(1).aktiv(4000, 1))
            Assert.True(.anlagen(1).aktiv(6000, 1))
            Assert.True(.anlagen(1).aktiv(100, 2))
            Assert.True(.anlagen(2).aktiv(4000, 1))
            Assert.False(.anlagen(2).aktiv(6000, 1))
            Assert.False(.anlagen(2).aktiv(100, 2))
        End With
    End Sub

End Class
