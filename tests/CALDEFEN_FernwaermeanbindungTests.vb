Public Class CALDEFEN_FernwaermeanbindungTests

    ' A connection is typed into the dialog DistrictHeatingDialog and stored by its OK as plant 1; opening plant 1
    ' again (the plant list's edit action) shows the stored values and OK overwrites it in place.
    <Fact>
    Public Sub ConnectionIsEnteredThroughTheDialogAndEditedAgain()
        PlantDialogWorld.SetUp()
        Dim dialog = ApplicationHost.GetForms().DistrictHeatingDialog
        ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Fernwaermeanbindung.ShowConnectionForm(True, True, 12, 0),
            Sub()
                Assert.Equal("7", dialog.EnergyPriceTextBox.Text)
                Assert.Equal(2, dialog.CommissioningComboBox.SelectedIndex)
                dialog.NameTextBox.Text = "Stadtwerke"
                dialog.BasePriceTextBox.Text = "120"
                dialog.EnergyPriceTextBox.Text = "8.5"
                dialog.PriceIncreaseTextBox.Text = "3"
                dialog.PurchaseCostTextBox.Text = "4000"
                dialog.CommissioningComboBox.SelectedIndex = 1
                dialog.CommissioningDatePicker.Value = New Date(2030, 5, 1)
                dialog.HotWaterCheckBox.Checked = False
                dialog.OkButton.PerformClick()
            End Sub)
        Assert.False(dialog.Visible)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal("Stadtwerke", .anlagen(1).name)
            Assert.Equal(3, .anlagen(1).gruppe)
            Assert.Equal(12, .anlagen(1).atyp)
            Assert.Equal(4000, .anlagen(1).investdetail(1).kosten(0))
            Assert.Equal(2, .anlagen(1).inbetriebnahme_art)
            Assert.Equal(New Date(2030, 5, 1), .anlagen(1).inbetriebnahme_datum.Date)
            Assert.True(.anlagen(1).output(11).aktiv)
            Assert.False(.anlagen(1).output(17).aktiv)
            Assert.Equal("Carrier 11 und Carrier 20", .anlagen(1).outputs_str(1))
            Assert.Equal(120, .anlagen(1).basisfernwaermeanbindung.grundpreis_jaehrlich(0))
            Assert.Equal(0.085, .anlagen(1).basisfernwaermeanbindung.arbeitspreis(0), 9)
            Assert.Equal(0.03, .anlagen(1).basisfernwaermeanbindung.steigerungsrate, 9)
        End With
        Assert.Equal("Stadtwerke", ApplicationHost.GetForms().Hauptform.dataGridView3.Rows(0).Cells(2).Value)

        ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Anlagen.RecalculatePlant(1),
            Sub()
                Assert.Equal("Stadtwerke", dialog.NameTextBox.Text)
                Assert.Equal("8.5", dialog.EnergyPriceTextBox.Text)
                Assert.Equal(1, dialog.CommissioningComboBox.SelectedIndex)
                Assert.False(dialog.HotWaterCheckBox.Checked)
                dialog.NameTextBox.Text = "Fernwärme Nord"
                dialog.HotWaterCheckBox.Checked = True
                dialog.OkButton.PerformClick()
            End Sub)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal("Fernwärme Nord", .anlagen(1).name)
            Assert.True(.anlagen(1).output(17).aktiv)
            Assert.Equal(0.085, .anlagen(1).basisfernwaermeanbindung.arbeitspreis(0), 9)
        End With
    End Sub

    ' The commissioning kind enables the date (future, manual) and the purchase cost (now,
    ' future); with "standard" checked, OK discards the typed values for the defaults.
    <Fact>
    Public Sub CommissioningKindSetsTheFieldsAndStandardDiscardsTheInput()
        PlantDialogWorld.SetUp()
        Dim dialog = ApplicationHost.GetForms().DistrictHeatingDialog
        CALDEFEN_Fernwaermeanbindung.ResetConnection()
        CALDEFEN_Fernwaermeanbindung.ShowConnectionForm(True, False, 12, 0)
        Dim expected = {New Boolean() {False, True}, New Boolean() {True, True}, New Boolean() {False, False}, New Boolean() {False, False}, New Boolean() {True, False}}
        For kind = 0 To 4
            dialog.CommissioningComboBox.SelectedIndex = kind
            Assert.Equal(expected(kind)(0), dialog.CommissioningDatePicker.Enabled)
            Assert.Equal(expected(kind)(1), dialog.PurchaseCostTextBox.Enabled)
        Next
        dialog.NameTextBox.Text = "Typed"
        dialog.EnergyPriceTextBox.Text = "9"
        dialog.UseDefaultsRadioButton.Checked = True
        CALDEFEN_Fernwaermeanbindung.SaveConnectionForm()
        Assert.Equal("", CALDEFEN_Fernwaermeanbindung.CurrentConnection.bezeichnung)
        Assert.Equal(0.07, CALDEFEN_Fernwaermeanbindung.CurrentConnection.arbeitspreis(0))
        Assert.Equal(3, CALDEFEN_Fernwaermeanbindung.CurrentConnection.inbetriebnahme_art)
        dialog.OwnValuesRadioButton.Checked = True
        CALDEFEN_Fernwaermeanbindung.SaveConnectionForm()
        Assert.Equal("Typed", CALDEFEN_Fernwaermeanbindung.CurrentConnection.bezeichnung)
        Assert.Equal(0.09, CALDEFEN_Fernwaermeanbindung.CurrentConnection.arbeitspreis(0), 9)
        Assert.Equal(5, CALDEFEN_Fernwaermeanbindung.CurrentConnection.inbetriebnahme_art)
    End Sub

    ' Before the calculation the stored base prices are spread over the years, rising by the
    ' rate from the selected start year on: year n pays base × (1 + rate)^(n - 1 + start - now).
    <Fact>
    Public Sub StoredPricesRiseByTheRateFromTheStartYear()
        PlantDialogWorld.SetUp()
        CALDEFEN_Fernwaermeanbindung.ResetConnection()
        CALDEFEN_Fernwaermeanbindung.CurrentConnection.grundpreis_jaehrlich(0) = 100
        CALDEFEN_Fernwaermeanbindung.AddConnection(0, False)
        FormDataStore.SelectedYear = Year(Now) + 1
        CALDEFEN_Fernwaermeanbindung.LoadConnection(1)
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).basisfernwaermeanbindung
            Assert.Equal(2, UBound(.arbeitspreis))
            Assert.Equal(100 * 1.02, .grundpreis_jaehrlich(1), 9)
            Assert.Equal(100 * 1.02 ^ 2, .grundpreis_jaehrlich(2), 9)
            Assert.Equal(0.07 * 1.02 ^ 2, .arbeitspreis(2), 9)
            Assert.Equal(0.1, .co2prokwherzeugung)
        End With
        FormDataStore.SelectedYear = Year(Now) - 1
        CALDEFEN_Fernwaermeanbindung.LoadConnection(1)
        Assert.Equal(100 / 1.02, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).basisfernwaermeanbindung.grundpreis_jaehrlich(1), 9)
        Assert.Equal(100, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).basisfernwaermeanbindung.grundpreis_jaehrlich(2), 9)
    End Sub

    ' The hot-water box shows the connection's own flag, not the boiler editor's.
    <Fact>
    Public Sub DialogShowsTheHotWaterFlagOfItsOwnConnection()
        PlantDialogWorld.SetUp()
        CALDEFEN_Kessel.CurrentBoiler.warmwasserbereitungintegriert = True
        CALDEFEN_Fernwaermeanbindung.CurrentConnection = New CALDEFEN_Fernwaermeanbindung.fernwaermeanbindungtyp With {
            .bezeichnung = "Netz", .grundpreis_jaehrlich = {100}, .arbeitspreis = {0.08}, .inbetriebnahme_art = 1,
            .inbetriebnahme_datum = New Date(2024, 1, 1), .warmwasserbereitungintegriert = False}

        CALDEFEN_Fernwaermeanbindung.ShowConnectionForm(False, False, 12, 1)

        Assert.False(ApplicationHost.GetForms().DistrictHeatingDialog.HotWaterCheckBox.Checked)
        CALDEFEN_Fernwaermeanbindung.SaveConnectionForm()
        Assert.False(CALDEFEN_Fernwaermeanbindung.CurrentConnection.warmwasserbereitungintegriert)
    End Sub

End Class
