' The demand dialog FWaermeSynth filled as MSenken.ShowProfileDialog fills it, with the records the
' hidden SQL would load (building type, sector curve, weather station, hot-water day shape, postal
' region, climate hours) set in their module arrays. Its OK button runs SaveProfileFromForm, which
' stores the profile and calls CalculateBuildingDemand. That job stops at two hidden strings: the query
' of LoadDailyProfiles fails and shows an error box (answered here), and DateAdd gets an empty interval
' (StringTable2.chy(643530536)) in the first hour of the heating pass and throws ArgumentException.
' What is computed before that stop is the hourly hot-water series.
Public Class DemandSynthesisTests

    Private Shared Function OpenDialog() As FWaermeSynth
        DemandCalculator.BuildingTypeCount = 1
        DemandCalculator.ActiveBuildingCount = 1
        ReDim DemandCalculator.BuildingTypes(1)
        DemandCalculator.BuildingTypes(1) = New DemandCalculator.BuildingType With {
            .Codes = {"", "EFH", "EFH", "EFH", "EFH", "EFH"}, .Description = "EFH", .IsDefault = True,
            .HeatingThreshold = 15, .CoolingThreshold = 22, .SecondaryFactor = 120, .PeakFactor = 5,
            .SummerFactor = 70, .WinterFactor = 55, .TransitionFactor = 35,
            .HeatingShare = 60, .HotWaterShare = 30, .CoolingShare = 10}
        ReDim DatabaseLoader.Profiles(1)
        DatabaseLoader.Profiles(1) = New DatabaseLoader.ProfileRecord With {
            ._labels = {"", "Wohnen", "Wohnen", "Wohnen", "Wohnen", "Wohnen"},
            ._points = New DatabaseLoader.PeriodValues(5) {}, ._values = {0, 1, 1, 1, 1, 1, 1, 1}}
        ReDim DatabaseLoader.MonthlyRecords(1)
        DatabaseLoader.MonthlyRecords(1) = New DatabaseLoader.MonthlyRecord With {.Name = "München", .Category = 1, .Average = 9}
        DatabaseLoader.AverageMonthly = 9
        ProfileLoader.RecordCount = 1
        ReDim ProfileLoader.ProfileRecords(1)
        ProfileLoader.ProfileRecords(1).Values = Enumerable.Repeat(1 / 24, 25).ToArray()
        DemandCalculator.PostalCodeCount = 1
        DemandCalculator.PostalCodes = {Nothing, New DemandCalculator.PostalCodeEntry With {.PostalPrefix = "80", .RegionCode = 1}}
        ' One zone for another region, so no zone loads and HourlyLoads stays as set here.
        DemandCalculator.ClimateZoneCount = 1
        DemandCalculator.ClimateZones = {Nothing, New DemandCalculator.ClimateZone With {.RegionCodeValue = 2}}
        For h = 1 To 8760
            DemandCalculator.HourlyLoads(h).Load = 10 - 15 * Math.Cos(2 * Math.PI * h / 8760)
        Next
        ' The connection strings as StartupModule builds them, from hidden strings around the folder.
        Utilities2.ServerAddress = StringTable2.chy(643610420) & Application.StartupPath & StringTable2.chy(643022467)
        Utilities2.LabelText = StringTable2.chy(643610420) & Application.StartupPath & StringTable2.chy(643019042)
        MLastgangimport._loadIndex = 0
        MSenken.CurrentProfile = New MSenken.waermelastgangtyp

        Dim form = ApplicationHost.GetForms().FWaermeSynth
        form.GetFlagCheckBox.Checked = False
        form.InputBox.Text = "Haus"
        form.GetValueCombo.Enabled = False
        form.GetValueCombo.Items.Clear()
        form.GetValueCombo.Items.Add("Wohnen")
        form.GetValueCombo.SelectedIndex = 0
        form.GetValueCombo.Enabled = True
        MSenken.FillBuildingTypes(1, True)
        form.ConsumptionBox.Text = "80331"
        ' What LookupPostalCode's hidden query would give for 80331.
        form.GetStatusOneLabel.Text = "München"
        form.ProfileCombo.Items.Clear()
        form.ProfileCombo.Items.Add("München")
        form.ProfileCombo.SelectedIndex = 0
        MSenken.CurrentProfile.wetterstation = 1
        For Each combo In {form.ProductComboBox, form.GetCodeComboBox}
            combo.Items.Clear()
            combo.Items.AddRange({"1", "2", "3", "4", "5"})
            combo.SelectedIndex = 2
        Next
        form.DensityBox.Text = "150"
        form.HeatingCheck.Checked = True
        form.CoolingCheck.Checked = True
        form.GetExtraCheckBox.Checked = True
        form.GetSecondCheckBox.Checked = True
        form.SunRadio.Checked = True
        form.SummerRadio.Checked = True
        form.GetModeRadioButton.Checked = True
        form.SunBox.Text = "1500"
        form.ShadeCheck.Checked = True
        form.InsulatedCheck.Checked = True
        form.GetFlagCheckBox.Checked = True
        MSenken.ReadFormIntoProfile()
        Return form
    End Function

    ' Runs the OK button up to the DateAdd stop, answering the one error box of LoadDailyProfiles on
    ' the way, and returns the stored profile.
    Private Shared Function RunOk(form As FWaermeSynth) As MSenken.waermelastgangtyp
        Using answerer As New ModalAnswerer()
            Assert.Throws(Of ArgumentException)(Sub() Click(form.GetApplyButton))
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.Equal(1, MLastgangimport._loadIndex)
        Return MLastgangimport._loadProfiles(1)
    End Function

    Private Shared Function HotWaterHours(p As MSenken.waermelastgangtyp) As Double()
        Dim hours As New List(Of Double)
        For m = 1 To 12
            For d = 1 To Date.DaysInMonth(2023, m)
                For h = 0 To 23
                    hours.Add(p.wertww(m, d, h, 0))
                Next
            Next
        Next
        Return hours.ToArray()
    End Function

    <Fact>
    Public Sub DemandEnteredInTheDialogBecomesAnHourlyHotWaterSeries()
        Dim form = OpenDialog()
        ' 150 m² give 3 occupants; heating 150 * 120 + (150 / 41 - 3) * 100, times (0.96 + 1) / 2;
        ' hot water 1.163 * (55 - 10) * 40 / 1000 * 3 * 365 (tap profile 3, no circulation below type 3).
        Dim p = RunOk(form)
        Assert.Equal("Haus", p.bezeichnung)
        Assert.Equal(3, CInt(p.HotWaterOccupants))
        Assert.Equal(CLng((150 * 120 + (150 / 41 - 3) * 100) * 0.98), p.heizungbedarf)
        Assert.Equal(2292, p.WaterDemand)
        Assert.Equal(1500, p.kaeltebedarf)
        Assert.Equal(70, p.heiz_detail_ht_temp)
        Dim hours = HotWaterHours(p)
        Assert.Equal(8760, hours.Length)
        Assert.All(hours, Sub(v) Assert.True(v > 0))
        Assert.Equal(2292, hours.Sum(), 6)
        ' The heating pass stopped in its first hour: no heating series yet.
        Assert.Equal(0.0, p.wertheizungsumme.Cast(Of Double)().Sum())
    End Sub

    <Fact>
    Public Sub DetailDialogsChangeTheStoredDemand()
        Dim form = OpenDialog()
        ' Hot water at 60 °C instead of the automatic 55 °C: detail box off, the dialog's slider, OK.
        form.InsulatedCheck.Checked = False
        Dim water = ApplicationHost.GetForms().FWarmwasser_Details
        water.TrackBar1.Value = 60
        Click(water.OkButton)
        Assert.Equal("2547", form.WinterLabel.Text)
        ' Heating details: 20 % base load, a 5 kW peak cap, 20/30/50 % low/mid/high temperature.
        form.ShadeCheck.Checked = False
        Dim heating = ApplicationHost.GetForms().FHeizwaerme_Details
        heating.TrackBar4.Value = 20
        heating.RadioButton5.Checked = True
        heating.TextBox5.Text = "5"
        heating.TrackBar1.Value = 20
        heating.TrackBar2.Value = 30
        heating.TrackBar3.Value = 50
        Click(heating.OkButton)

        Dim p = RunOk(form)
        Assert.Equal(60, p.ww_detail_ww_temp)
        Assert.Equal(2547, p.WaterDemand)
        Assert.Equal(2547, HotWaterHours(p).Sum(), 6)
        Assert.Equal({20, 20, 30, 50}, {p.heiz_detail_grundlast_proz, p.heiz_detail_anteil_nt, p.heiz_detail_anteil_mt, p.heiz_detail_anteil_ht})
        Assert.Equal(5.0, p.heiz_detail_spitzlast_abso)
        ' Base load, peak cap and shares act after the DateAdd stop, so the heating series stays empty.
        Assert.Equal(0.0, p.wertheizunght.Cast(Of Double)().Sum())
    End Sub

    ' The peak cap must lie above the base-load power the dialog shows (Label15); otherwise a
    ' message is shown and none of the dialog's values is taken.
    <Fact>
    Public Sub HeatingDetailsRefuseAPeakCapBelowTheBaseLoad()
        Dim form = OpenDialog()
        form.ShadeCheck.Checked = False
        Dim heating = ApplicationHost.GetForms().FHeizwaerme_Details
        heating.TrackBar4.Value = 50
        ' 17705 kWh / 8760 h * 50 % = 1.01 kW, shown floored to 1.0.
        Assert.Equal(1.0, CDbl(heating.Label15.Text))
        heating.RadioButton5.Checked = True
        heating.TrackBar3.Value = 40
        For Each cap In {"1", "0", "x"}
            heating.TextBox5.Text = cap
            Using answerer As New ModalAnswerer()
                Click(heating.OkButton)
                Assert.Equal(1, answerer.Count)
            End Using
            Assert.Equal(0, MSenken.CurrentProfile.heiz_detail_grundlast_proz)
            Assert.Equal(0.0, MSenken.CurrentProfile.heiz_detail_spitzlast_abso)
        Next
        heating.TextBox5.Text = "2"
        Click(heating.OkButton)
        Assert.Equal(50, MSenken.CurrentProfile.heiz_detail_grundlast_proz)
        Assert.Equal(40, MSenken.CurrentProfile.heiz_detail_anteil_ht)
        Assert.Equal(2.0, MSenken.CurrentProfile.heiz_detail_spitzlast_abso)
    End Sub

    ' Without a living area there is no annual demand, so the base-load power (Label15) stays
    ' blank; a peak cap then gets the dialog's message like any other refused cap, and none of the
    ' dialog's values is taken.
    <Fact>
    Public Sub HeatingDetailsRefuseAPeakCapWithoutAnnualDemand()
        Dim form = OpenDialog()
        form.DensityBox.Text = ""
        Assert.Equal("", form.SeasonLabel.Text)
        form.ShadeCheck.Checked = False
        Dim heating = ApplicationHost.GetForms().FHeizwaerme_Details
        heating.TrackBar4.Value = 40
        Assert.Equal("", heating.Label15.Text)
        heating.RadioButton5.Checked = True
        heating.TextBox5.Text = "5"
        Using answerer As New ModalAnswerer()
            Click(heating.OkButton)
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.Equal(0, MSenken.CurrentProfile.heiz_detail_grundlast_proz)
        Assert.Equal(0.0, MSenken.CurrentProfile.heiz_detail_spitzlast_abso)
    End Sub

    ' Manual values replace the computed ones: the heating and hot-water boxes are mirrored into the
    ' result labels the OK button stores, and the hot-water series follows the typed amount.
    <Fact>
    Public Sub ManualDemandsReplaceTheComputedOnes()
        Dim form = OpenDialog()
        form.ShadeRadio.Checked = True
        form.WattBox.Text = "12000"
        form.WinterRadio.Checked = True
        form.AreaBox.Text = "3000"
        form.SunBox.Text = "0"
        Dim p = RunOk(form)
        Assert.False(p.heizungbedarf_auto Or p.wwbedarf_auto)
        Assert.Equal({12000L, 3000L, 0L}, {p.heizungbedarf, p.WaterDemand, p.kaeltebedarf})
        Assert.Equal(3000, HotWaterHours(p).Sum(), 6)
    End Sub

End Class
