' The heat-pump actions of the main window: new pump (Button76), copy (Button75), edit
' (Button70), remove (Button77). The editor looks up its measured-point boxes on
' BRIRARIX_Waermepumpe_Details with Controls.Find(hidden prefix & id): with the prefix empty
' nothing is found and the lookup's (0) throws, so opening and saving a pump stop there.
Public Class CALDEFEN_WaermepumpeTests

    Private Shared Function Item(kind As Integer, cost As Double, hours As Long, active As Boolean) As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        Return New CALDEFEN_Anlagen.wartunggeneraldetailtyp With {.Kind = kind, .kosten = {cost}, .stunden = hours, .aktiviert = active}
    End Function

    ' The catalogue as LoadPumpsFromDatabase's SQL would leave it: two pumps of one maker.
    Private Shared Sub SetUp()
        PlantDialogWorld.SetUp()
        Dim maker As New CALDEFEN_Hersteller.herstellertyp With {.nummer = 1, .name = "Maker", .beruecksichtigt = True}
        CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste = {New CALDEFEN_Hersteller.herstellertyp With {.beruecksichtigt = True}, maker}
        ManufacturerList.LoadManufacturerList(0)
        CALDEFEN_Waermepumpe.PumpCount = 2
        ReDim CALDEFEN_Waermepumpe.PumpList(2)
        For i = 1 To 2
            CALDEFEN_Waermepumpe.PumpList(i) = New CALDEFEN_Waermepumpe.wpeutyp With {
                .name = "Pump " & i, .hersteller = maker, .Kind = 1, .leistungsregelung = 1, .anzahlverdichter = 1,
                .heiz_itempmin = 25, .heiz_itempmax = 55, .heiz_atempmin = -20, .heiz_atempmax = 35,
                .wanzahlmess = 1, .wmess = {Nothing, Point(2, 35, 5 * i, 4)}, .kmess = {Nothing},
                .thleistung = 5 * i, .CoefficientOfPerformance = 4,
                .anzahlinvest = 1, .investdetail = {Item(1, 0, 0, True), Item(1, 9000, 0, True)},
                .anzahlwartung = 0, .wartungdetail = {Item(3, 0, 8760, True)}}
        Next
    End Sub

    ' New pump: the editor is filled with the default pump, then the measured-point boxes are
    ' looked up and not found; the editor's OK stops at the same lookup before PumpList changes.
    <Fact>
    Public Sub NewPumpStopsAtTheHiddenMeasurementBoxNames()
        SetUp()
        Assert.Throws(Of IndexOutOfRangeException)(Sub() CALDEFEN_Waermepumpe.ShowPumpEditor(True, True, 0, False))
        Dim editor = ApplicationHost.GetForms().BRIRARIX_Waermepumpe
        Assert.Equal("0", editor.Label26.Text)
        Assert.Equal("Vito 100 -WAO", editor.NameTextBox.Text)
        Assert.Equal("7.21", editor.HeatingPowerTextBox.Text)
        Assert.Equal(1, editor.ComboBox2.SelectedIndex)
        Assert.True(editor.TextBox26.Enabled)
        Assert.Equal("20.00", editor.TextBox26.Text)
        Assert.Equal(3, editor.ListView10.Items.Count)
        Assert.Equal(4, CALDEFEN_Waermepumpe.CurrentPump.wanzahlmess)
        Dim details = ApplicationHost.GetForms().BRIRARIX_Waermepumpe_Details
        Assert.Empty(details.Controls.Find("1001", True))
        Assert.Single(details.Controls.Find("TextBox1001", True))

        editor.NameTextBox.Text = "Meine Pumpe"
        Assert.Throws(Of IndexOutOfRangeException)(Sub() CALDEFEN_Waermepumpe.SavePumpFromForm())
        Assert.Equal("Meine Pumpe", CALDEFEN_Waermepumpe.CurrentPump.name)
        Assert.Equal(18500, CALDEFEN_Waermepumpe.CurrentPump.investdetail(0).kosten(0))
        Assert.Equal(2, CALDEFEN_Waermepumpe.PumpCount)
    End Sub

    ' Copy appends a deep copy at the end, edit opens it in the editor (and stops at the
    ' measured-point boxes), remove closes the gap.
    <Fact>
    Public Sub PumpIsCopiedEditedAndRemoved()
        SetUp()
        CALDEFEN_Waermepumpe.AppendPumpCopy(2, False)
        Assert.Equal(3, CALDEFEN_Waermepumpe.PumpCount)
        Assert.Equal("Pump 2", CALDEFEN_Waermepumpe.PumpList(3).name)
        CALDEFEN_Waermepumpe.PumpList(3).wmess(1).leistung = 12
        Assert.Equal(10, CALDEFEN_Waermepumpe.PumpList(2).wmess(1).leistung)

        Assert.Throws(Of IndexOutOfRangeException)(Sub() CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, 3, False))
        Dim editor = ApplicationHost.GetForms().BRIRARIX_Waermepumpe
        Assert.Equal("3", editor.Label26.Text)
        Assert.Equal("Pump 2", editor.NameTextBox.Text)
        Assert.Equal("Maker", editor.ManufacturerNameField.Text)
        Assert.Equal(0, editor.ComboBox2.SelectedIndex)
        Assert.False(editor.TextBox26.Enabled)

        CALDEFEN_Waermepumpe.RemovePump(1)
        Assert.Equal(2, CALDEFEN_Waermepumpe.PumpCount)
        Assert.Equal(2, UBound(CALDEFEN_Waermepumpe.PumpList))
        Assert.Equal("Pump 2", CALDEFEN_Waermepumpe.PumpList(1).name)
        Assert.Equal(12, CALDEFEN_Waermepumpe.PumpList(2).wmess(1).leistung)
    End Sub

    ' The list's power and COP columns come from the 2 °C / 35 °C point, else from 7 °C / 35 °C;
    ' cooling power and EER from 35 °C / 18 °C. An edited pump whose points were removed keeps
    ' none of the values it was saved with.
    <Fact>
    Public Sub HeatingPowerIsTakenFromTheStandardPoints()
        CALDEFEN_Waermepumpe.CurrentPump = New CALDEFEN_Waermepumpe.wpeutyp With {
            .wanzahlmess = 3, .wmess = {Nothing, Point(7, 35, 9, 4.5), Point(2, 45, 8, 3), Point(2, 35, 7, 3.8)},
            .CoolingMeasurementCount = 2, .kmess = {Nothing, Point(35, 7, 4, 2), Point(35, 18, 6, 3)}}
        CALDEFEN_Waermepumpe.ComputeHeatingPerformance()
        With CALDEFEN_Waermepumpe.CurrentPump
            Assert.Equal(7, .thleistung)
            Assert.Equal(3.8, .CoefficientOfPerformance)
            Assert.Equal(6, .coleistung)
            Assert.Equal(3, .CoolingEfficiency)
        End With
        CALDEFEN_Waermepumpe.CurrentPump = New CALDEFEN_Waermepumpe.wpeutyp With {
            .thleistung = 7, .CoefficientOfPerformance = 3.8, .coleistung = 6, .CoolingEfficiency = 3,
            .wanzahlmess = 2, .wmess = {Nothing, Point(2, 45, 8, 3), Point(7, 35, 9, 4.5)}, .kmess = {Nothing}}
        CALDEFEN_Waermepumpe.ComputeHeatingPerformance()
        Assert.Equal(9, CALDEFEN_Waermepumpe.CurrentPump.thleistung)
        Assert.Equal(4.5, CALDEFEN_Waermepumpe.CurrentPump.CoefficientOfPerformance)
        Assert.Equal(0, CALDEFEN_Waermepumpe.CurrentPump.coleistung)
        Assert.Equal(0, CALDEFEN_Waermepumpe.CurrentPump.CoolingEfficiency)
    End Sub

    ' Slot 0 of the cost lists sums the active items: investments as they are, running costs per
    ' kind (1: per 5000 h, 2: per kW and 3500 h, 3: per 8760 h, 4: per 3500 h).
    <Fact>
    Public Sub RunningCostsFollowTheKindOfEachActiveItem()
        CALDEFEN_Waermepumpe.CurrentPump = New CALDEFEN_Waermepumpe.wpeutyp With {
            .thleistung = 8,
            .anzahlinvest = 2, .investdetail = {Item(1, 0, 0, True), Item(1, 9000, 0, True), Item(1, 1000, 0, False)},
            .anzahlwartung = 5, .wartungdetail = {Item(3, 0, 0, True), Item(1, 100, 5000, True), Item(2, 10, 3500, True),
                                                   Item(3, 50, 4380, True), Item(4, 70, 7000, True), Item(3, 999, 8760, False)}}
        CALDEFEN_Waermepumpe.ComputeRunningCosts()
        Assert.Equal(9000, CALDEFEN_Waermepumpe.CurrentPump.investdetail(0).kosten(0))
        Assert.Equal(100 + 80 + 100 + 35, CALDEFEN_Waermepumpe.CurrentPump.wartungdetail(0).kosten(0), 9)
    End Sub

    ' A saved pump whose colder point gives more output at a lower COP at the same flow
    ' temperature (the default pump: -7 °C 7.42 kW COP 3.6 against 2 °C 7.21 kW COP 5) is marked
    ' as needing a backup heater, on its module and on the plant; a warmer such point does not.
    <Fact>
    Public Sub PumpNeedsABackupHeaterWhenAColderPointGivesMoreAtALowerCop()
        ReDim MWP_Anlagen.HeatPumps(2)
        MWP_Anlagen.HeatPumpCount = 2
        Dim points = {{Point(-7, 35, 7.42, 3.6), Point(2, 35, 7.21, 5)}, {Point(2, 35, 7.42, 3.6), Point(7, 35, 7.21, 5)}}
        For p = 1 To 2
            MWP_Anlagen.HeatPumps(p).anzahleinzelmodule = 1
            ReDim MWP_Anlagen.HeatPumps(p).einzelmodule(1)
            MWP_Anlagen.HeatPumps(p).einzelmodule(1).wanzahlmess = 3
            MWP_Anlagen.HeatPumps(p).einzelmodule(1).wmess = {Nothing, Point(-15, 35, 6.95, 3.33), points(p - 1, 0), points(p - 1, 1)}
            MWP_Anlagen.FlagBackupHeaterNeeds(p)
        Next
        Assert.True(MWP_Anlagen.HeatPumps(1).einzelmodule(1).muss_heizstab_haben)
        Assert.True(MWP_Anlagen.HeatPumps(1).einzelmodule(0).muss_heizstab_haben)
        Assert.False(MWP_Anlagen.HeatPumps(2).einzelmodule(1).muss_heizstab_haben)
        Assert.False(MWP_Anlagen.HeatPumps(2).einzelmodule(0).muss_heizstab_haben)
    End Sub

    ' The editor's details button opens the measured points; their OK hands the 2 °C / 35 °C point
    ' (else, with that point left empty, the 7 °C / 35 °C point) and the cooling point to the
    ' editor's power and COP boxes.
    <Fact>
    Public Sub MeasuredPointsGiveTheEditorItsPowerAndCop()
        Dim editor = ApplicationHost.GetForms().BRIRARIX_Waermepumpe
        Dim details = ApplicationHost.GetForms().BRIRARIX_Waermepumpe_Details
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(details, Sub() details.ShowDialog(),
                Sub()
                    details.TextBox1006.Text = "7.5"
                    details.TextBox2006.Text = "4.1"
                    details.TextBox1007.Text = "8"
                    details.TextBox2007.Text = "4.6"
                    details.TextBox3005.Text = "5"
                    details.TextBox4005.Text = "3"
                    details.OK_Button.PerformClick()
                    Assert.False(details.Visible)
                End Sub)
            Assert.Equal("7.5", editor.HeatingPowerTextBox.Text)
            Assert.Equal("4.1", editor.TextBox3.Text)
            Assert.Equal("5", editor.CoolingPowerTextBox.Text)
            Assert.Equal("3", editor.TextBox8.Text)

            ModalAnswerer.WhileShown(details, Sub() details.ShowDialog(),
                Sub()
                    details.TextBox1006.Text = ""
                    details.TextBox2006.Text = ""
                    details.OK_Button.PerformClick()
                End Sub)
            Assert.Equal(0, answerer.Count)
            Assert.Equal("8", editor.HeatingPowerTextBox.Text)
            Assert.Equal("4.6", editor.TextBox3.Text)

            ' Text that is no number is refused with a message and the dialog stays open.
            ModalAnswerer.WhileShown(details, Sub() details.ShowDialog(),
                Sub()
                    details.TextBox1006.Text = "7,5x"
                    details.OK_Button.PerformClick()
                    Assert.True(details.Visible)
                End Sub)
            Assert.Equal(1, answerer.Count)
            Assert.Equal("8", editor.HeatingPowerTextBox.Text)
        End Using
    End Sub

End Class
