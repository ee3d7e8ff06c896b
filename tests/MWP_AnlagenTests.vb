' The interpolation of heat-pump measurements, with the plant set up as LoadHeatPumps and
' InitializeStorageArrays leave it (measurement points, limits, cache arrays) and the outside
' temperature of hour 1 in Parameters(0).ResultSeriesA.
Public Class MWP_AnlagenTests

    Private Shared Sub SetUpModule(regelung As Integer, outside As Double, heat As MWP_Anlagen.wp_mess_typ(), cold As MWP_Anlagen.wp_mess_typ())
        ReDim FormDataStore.Parameters(0).ResultSeriesA(8760)
        FormDataStore.Parameters(0).ResultSeriesA(1) = outside
        ReDim MWP_Anlagen.HeatPumps(1)
        MWP_Anlagen.HeatPumpCount = 1
        ReDim MWP_Anlagen.HeatPumps(1).einzelmodule(1)
        MWP_Anlagen.HeatPumps(1).anzahleinzelmodule = 1
        Dim m As New MWP_Anlagen.wpeinzelmodultyp With {
            .leistungsregelung = regelung,
            .wanzahlmess = UBound(heat), .wmess = heat, .kanzahlmess = UBound(cold), .kmess = cold,
            .heiz_atempmin = -20, .heiz_atempmax = 20, .heiz_itempmin = 25, .heiz_itempmax = 55,
            .ww_atempmin = -20, .ww_atempmax = 35, .ww_itempmin = 45, .ww_itempmax = 60,
            .co_atempmin = 20, .co_atempmax = 40, .co_itempmin = 6, .co_itempmax = 20}
        ReDim m.tempmess_th(1000, 700)
        ReDim m.tempmess_cop(1000, 700)
        ReDim m.tempmess_co(1000, 200)
        ReDim m.tempmess_eer(1000, 200)
        MWP_Anlagen.HeatPumps(1).einzelmodule(1) = m
    End Sub

    <Fact>
    Public Sub HeatOutputIsDistanceWeightedInsideTheLimitsOnly()
        ' 0 °C outside at 35 °C flow: a point 1 K away with 8 kW and one 3 K away with 4 kW give 7 kW.
        SetUpModule(1, 0, {Nothing, Point(-1, 35, 8, 3), Point(3, 35, 4, 5)}, {Nothing})
        Assert.Equal(7, MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 35, False), 9)
        Assert.Equal(7, MWP_Anlagen.HeatPumps(1).einzelmodule(1).tempmess_th(500, 350), 9)
        ' The heating limits (flow 25..55) and the hot-water limits (flow 45..60) are told apart.
        Assert.Equal(0, MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 60, False))
        Assert.Equal(0, MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 24, False))
        Assert.Equal(0, MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 40, True))
        Assert.True(MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 60, True) > 0)
        ' Outside the outdoor range of heating, but inside the one of hot water.
        FormDataStore.Parameters(0).ResultSeriesA(2) = 25
        Assert.Equal(0, MWP_Anlagen.CalculateHeatOutput(1, 1, 2, 1, 50, False))
        Assert.True(MWP_Anlagen.CalculateHeatOutput(1, 1, 2, 1, 50, True) > 0)
        FormDataStore.Parameters(0).ResultSeriesA(3) = -21
        Assert.Equal(0, MWP_Anlagen.CalculateHeatOutput(1, 1, 3, 1, 35, False))
        ' Switching units (leistungsregelung 2) divide the output by 0.6.
        SetUpModule(2, 0, {Nothing, Point(-1, 35, 8, 3), Point(3, 35, 4, 5)}, {Nothing})
        Assert.Equal(7 / 0.6, MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 35, False), 5)
    End Sub

    <Fact>
    Public Sub CopOfSwitchingUnitsIsCorrectedByOutsideTemperature()
        ' COP 3 and 5 at distances 1 and 3 give (3 + 5/3) / (1 + 1/3) = 3.5.
        Dim pts = {Nothing, Point(-1, 35, 8, 3), Point(3, 35, 4, 5)}
        SetUpModule(1, 0, pts, {Nothing})
        Assert.Equal(3.5, MWP_Anlagen.CalculateCop(1, 1, 1, 1, 35), 9)
        ' Away from the grid the limits do not apply to the COP.
        Assert.True(MWP_Anlagen.CalculateCop(1, 1, 1, 1, 70) > 0)
        ' Points symmetric around each query keep the mean COP at 3.5; the divisor follows the
        ' outside temperature: 1.275 at 5 °C, 1.1 below -20 °C, 1.35 above 20 °C.
        For Each c In {New Double() {5, 1.275}, New Double() {-25, 1.1}, New Double() {25, 1.35}, New Double() {-15, 1.15}, New Double() {15, 1.325}}
            SetUpModule(2, c(0), {Nothing, Point(c(0) - 1, 35, 8, 3), Point(c(0) + 1, 35, 8, 4)}, {Nothing})
            Assert.Equal(3.5 / c(1), MWP_Anlagen.CalculateCop(1, 1, 1, 1, 35), 4)
        Next
    End Sub

    <Fact>
    Public Sub CoolingUsesItsOwnPointsAndLimits()
        Dim cold = {Nothing, Point(30, 18, 10, 2), Point(34, 18, 6, 4)}
        SetUpModule(1, 31, {Nothing, Point(-7, 35, 99, 9)}, cold)
        ' Distances 1 and 3: (10 + 6/3) / (4/3) = 9 kW, EER (2 + 4/3) / (4/3) = 2.5.
        Assert.Equal(9, MWP_Anlagen.CalculateCoolingOutput(1, 1, 1, 1, 18), 9)
        Assert.Equal(2.5, MWP_Anlagen.CalculateEerValue(1, 1, 1, 1, 18), 9)
        Assert.Equal(0, MWP_Anlagen.CalculateCoolingOutput(1, 1, 1, 1, 21))
        FormDataStore.Parameters(0).ResultSeriesA(2) = 19
        Assert.Equal(0, MWP_Anlagen.CalculateCoolingOutput(1, 1, 2, 1, 18))
        ' Switching units: output / 0.6, EER / 1.35 at every temperature.
        SetUpModule(2, 31, {Nothing, Point(-7, 35, 99, 9)}, cold)
        Assert.Equal(9 / 0.6, MWP_Anlagen.CalculateCoolingOutput(1, 1, 1, 1, 18), 5)
        Assert.Equal(2.5 / 1.35, MWP_Anlagen.CalculateEerValue(1, 1, 1, 1, 18), 5)
    End Sub

    <Fact>
    Public Sub RegressionPicksTheBandsOfOutputAndTemperature()
        MWP_Anlagen.InitializeCoefficients()
        ' The worked examples of the code: set (1,1,1) scaled by the nominal output, set (2,1,1).
        Assert.Equal(10.8458, MWP_Anlagen.CalculateRegressionCop(1, 10, 5, 35), 9)
        Assert.Equal(3.8748, MWP_Anlagen.CalculateRegressionCop(2, 10, 5, 35), 9)
        ' Band edges: 18 and 35 are band 2, 36 band 3; 7 and 10 are band 2, 10.5 band 3.
        Assert.Equal(6.34439 + 0.0751 * 7, MWP_Anlagen.CalculateRegressionCop(2, 18, 7, 0), 9)
        Assert.Equal(6.34439 + 0.0751 * 10, MWP_Anlagen.CalculateRegressionCop(2, 35, 10, 0), 9)
        Assert.Equal(5.0019 + 0.10137 * 10.5 + 0.00027 * 10.5 ^ 2, MWP_Anlagen.CalculateRegressionCop(2, 36, 10.5, 0), 9)
        Assert.Equal(5.398 + 0.14818 * 6.9 + 0.0008 * 6.9 ^ 2, MWP_Anlagen.CalculateRegressionCop(2, 17, 6.9, 0), 9)
        Assert.Equal(0, MWP_Anlagen.CalculateRegressionCop(3, 10, 5, 35))
    End Sub

    <Fact>
    Public Sub BackupHeaterIsFlaggedWhenColdPointHasMoreOutputButLowerCop()
        ' -7 °C with 8 kW and COP 2.5 against 2 °C with 7 kW and COP 3.2 at the same flow.
        SetUpModule(1, 0, {Nothing, Point(-7, 35, 8, 2.5), Point(2, 35, 7, 3.2)}, {Nothing})
        MWP_Anlagen.FlagBackupHeaterNeeds(1)
        Assert.True(MWP_Anlagen.HeatPumps(1).einzelmodule(1).muss_heizstab_haben)
        Assert.True(MWP_Anlagen.HeatPumps(1).einzelmodule(0).muss_heizstab_haben)
        ' Less output in the cold, or another flow temperature, is no sign of a heating rod.
        SetUpModule(1, 0, {Nothing, Point(-7, 35, 6, 2.5), Point(2, 35, 7, 3.2), Point(-7, 45, 9, 2), Point(7, 35, 8, 4)}, {Nothing})
        MWP_Anlagen.FlagBackupHeaterNeeds(1)
        Assert.False(MWP_Anlagen.HeatPumps(1).einzelmodule(1).muss_heizstab_haben)
        Assert.False(MWP_Anlagen.HeatPumps(1).einzelmodule(0).muss_heizstab_haben)
    End Sub

    <Fact>
    Public Sub ExactMeasurementPointGivesItsOwnValues()
        ' -1 °C outside at 35 °C flow is the first heating point; 30 °C at 10 °C the first cooling point.
        SetUpModule(1, -1, {Nothing, Point(-1, 35, 8, 3), Point(3, 35, 4, 5)}, {Nothing, Point(30, 10, 6, 4), Point(35, 10, 5, 3)})
        Assert.Equal(8, MWP_Anlagen.CalculateHeatOutput(1, 1, 1, 1, 35, False), 9)
        Assert.Equal(3, MWP_Anlagen.CalculateCop(1, 1, 1, 1, 35), 9)
        FormDataStore.Parameters(0).ResultSeriesA(2) = 30
        Assert.Equal(6, MWP_Anlagen.CalculateCoolingOutput(1, 1, 2, 1, 10), 9)
        Assert.Equal(4, MWP_Anlagen.CalculateEerValue(1, 1, 2, 1, 10), 9)
    End Sub

End Class
