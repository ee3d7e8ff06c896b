Imports System.Resources

' The synthetic electricity profile of issue 13. Its main form cannot be created: the designer of
' FLastgangGenerator loads its button images through AppResources, whose ResourceManager name is a
' hidden string (StringTable2.chy(643017707)), so creating the form throws
' MissingManifestResourceException. The generation, Scheduler.ComputeSchedule, reads its inputs from
' that form (ReadInputs, SyncCheckedHolidays) and stops there before any hour is computed; the week-plan
' and vacation dialogs store their entry and then stop when they refresh the generator's lists. The
' tests set the session where the generator form would and run the module code that builds the inputs.
Public Class LoadProfileGeneratorTests

    Private Shared Sub NewSession(year As Integer, region As GermanHolidays.Region)
        Scheduler._session = New Scheduler.SessionState
        Scheduler._updatingUi = True
        ' What the year box (ComboBox12) and the state box (ComboBox2) start; the state box would also
        ' tick the region's public holidays in the list.
        Scheduler.ApplyYear(year, False)
        Scheduler.LoadHolidays(region, False)
    End Sub

    <Fact>
    Public Sub GenerationStopsAtTheGeneratorFormAfterYearStateAndVacationAreSet()
        NewSession(2024, GermanHolidays.Region.Bayern)
        ' 2024 starts on a Monday (1) and ends on a Tuesday (2).
        Assert.Equal(1, Scheduler._session.WeekdayTable(1, 1))
        Assert.Equal(2, Scheduler._session.WeekdayTable(12, 31))
        ' Corpus Christi is public in Bavaria; Repentance Day is listed there but not public.
        Assert.True(Scheduler._session.Holidays(5, 30).IsHoliday And Scheduler._session.Holidays(5, 30).IsPublic)
        Assert.True(Scheduler._session.Holidays(11, 20).IsHoliday)
        Assert.False(Scheduler._session.Holidays(11, 20).IsPublic)
        Assert.False(Scheduler._session.Holidays(5, 29).IsHoliday)

        ' A vacation period 5 to 16 August marks those days in the vacation grid.
        Scheduler._session.VacationPeriodCount = 1
        Scheduler._session.Periods = {Nothing, New Scheduler.VacationPeriod With {.StartDay = 5, .StartMonth = 8, .EndDay = 16, .EndMonth = 8, .Label = "Betriebsferien"}}
        Scheduler.InitializeSlots()
        Assert.False(Scheduler._session.VacationGrid(8, 4).IsVacation)
        Assert.True(Scheduler._session.VacationGrid(8, 5).IsVacation)
        Assert.True(Scheduler._session.VacationGrid(8, 16).IsVacation)
        Assert.False(Scheduler._session.VacationGrid(8, 17).IsVacation)

        Assert.Throws(Of MissingManifestResourceException)(Function() New FLastgangGenerator())
        Dim stopped = Assert.Throws(Of InvalidOperationException)(Function() Scheduler.ComputeSchedule())
        Assert.IsType(Of MissingManifestResourceException)(Inner(stopped))
        Assert.Null(Scheduler._session.Records)
    End Sub

    ' The week plan is entered in FLastgangGeneratorWochen. ShowPlanEditor stops at once: the option
    ' texts it lists (StringResources.ProfileOption1-7) are declared but filled nowhere, so
    ' ComboBox.Items.Add(Nothing) throws (WeekPlanHelpers.vb:183). Choosing the holiday and vacation
    ' day then stops in UpdatePriceLabel/UpdateDepositLabel, which read the day's kWh label while it
    ' still holds its hidden initial text (StringTable2.chy(643544539)). After the amount is typed
    ' the balance fills those labels, and OK (StorePlanFromForm) stores the plan and stops at the
    ' generator's list.
    <Fact>
    Public Sub WeekPlanIsStoredFromItsFormAndUncoveredMonthsGetDefaultPlans()
        NewSession(2024, GermanHolidays.Region.Bayern)
        ApplicationHost.GetForms().FLastgangGeneratorWochen = Nothing
        Dim plan = ApplicationHost.GetForms().FLastgangGeneratorWochen
        Assert.Throws(Of ArgumentNullException)(Sub() WeekPlanHelpers.ShowPlanEditor(New Scheduler.Profile, 0, False))
        plan.Label15.Text = "0"
        For Each list In {plan.ComboBox3, plan.ComboBox1}
            list.Items.Clear()
            list.Items.AddRange({"1", "2", "3", "4", "5", "6", "7"})
            Assert.Throws(Of InvalidCastException)(Sub() list.SelectedIndex = 6)
        Next
        ' Saturday and Sunday at 5 % and locked; typing the amount balances the rest over Monday to
        ' Friday. The four season buttons tick all twelve months.
        For Each day In {plan.TrackBar1, plan.TrackBar2, plan.TrackBar3, plan.TrackBar4, plan.TrackBar5}
            day.Value = 100
        Next
        plan.TrackBar6.Value = 50
        plan.TrackBar7.Value = 50
        plan.CheckBox6.Checked = True
        plan.CheckBox7.Checked = True
        plan.TextBox1.Text = "1000"
        For Each season In {plan.Button3, plan.Button4, plan.Button5, plan.Button6}
            Click(season)
        Next
        plan.TrackBar8.Value = 100
        plan.TrackBar9.Value = 50
        Dim clicked = Assert.Throws(Of InvalidOperationException)(Sub() Click(plan.Button1))
        Assert.IsType(Of MissingManifestResourceException)(Inner(clicked))
        Assert.Equal(1, Scheduler._session.ProfileCount)
        With Scheduler._session.Regions(1)
            Assert.True(.MonthMask.Skip(1).All(Function(m) m))
            Assert.Equal({0.18, 0.18, 0.18, 0.18, 0.18, 0.05, 0.05}, .Factors.Skip(1).Take(7))
            Assert.Equal(1000, .Count)
            ' Holidays weigh like a Sunday at 100 %, vacation days like a Sunday at 50 %.
            Assert.Equal({7, 7}, {.Category, .Kind})
            Assert.Equal({1.0, 0.5}, {.Rate, .Percent})
        End With
        ' All months covered: no default plan. A plan for April alone: summer, autumn and winter get
        ' one plan each, March and May one each.
        WeekPlanHelpers.GenerateSchedules()
        Assert.Equal(0, Scheduler._session.ReservedIndex)
        Scheduler._session.Regions(1).MonthMask = Enumerable.Range(0, 13).Select(Function(m) m = 4).ToArray()
        WeekPlanHelpers.GenerateSchedules()
        Assert.Equal(5, Scheduler._session.ReservedIndex)
        Dim months = Scheduler._session.Profiles.Skip(1).Select(Function(p) String.Join(",", Enumerable.Range(1, 12).Where(Function(m) p.MonthMask(m))))
        Assert.Equal({"6,7,8", "9,10,11", "1,2,12", "3", "5"}, months)
        Assert.Equal(1.0, Scheduler._session.Profiles(1).Factors.Sum(), 9)
    End Sub

    <Fact>
    Public Sub VacationDialogStoresThePeriodAndRefusesAReversedOne()
        NewSession(2024, GermanHolidays.Region.Bayern)
        Dim dialog = ApplicationHost.GetForms().FBetriebsferien
        dialog.Label2.Text = String.Empty
        dialog.DatePicker1.Value = New Date(2024, 8, 5)
        dialog.DatePicker2.Value = New Date(2024, 8, 16)
        dialog.TextBox1.Text = "Betriebsferien"
        ' OK stores a new period, then refreshes the list on the generator form and stops there.
        Dim stopped = Assert.Throws(Of InvalidOperationException)(Sub() Click(dialog.Button1))
        Assert.IsType(Of MissingManifestResourceException)(Inner(stopped))
        Assert.Equal(1, Scheduler._session.VacationPeriodCount)
        With Scheduler._session.Periods(1)
            Assert.Equal({5, 8, 16, 8}, {.StartDay, .StartMonth, .EndDay, .EndMonth})
            Assert.Equal("Betriebsferien", .Label)
        End With
        ' A start after the end: one message, nothing stored, and the list is not refreshed.
        dialog.DatePicker1.Value = New Date(2024, 8, 20)
        Using answerer As New ModalAnswerer()
            Click(dialog.Button1)
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.Equal(1, Scheduler._session.VacationPeriodCount)
        Assert.Equal(5, Scheduler._session.Periods(1).StartDay)
    End Sub

    ' GenerateCombinations adds rule groups for the (day type, month) cells no saved group covers, then
    ' names each added group with DescribeSettings. The name parts and the separator it trims
    ' (StringTable2.GetText(643498903), GeneratorPanel.vb:998) are hidden, so the empty name matches
    ' the empty separator and Left(name, -1) throws: the job stops at naming the first added group.
    <Fact>
    Public Sub RuleGroupGapsAreFoundThenNamingStopsAtTheHiddenSeparator()
        NewSession(2024, GermanHolidays.Region.Bayern)
        ' The rule-group form (FLastgangGeneratorDetails) finds its day, month and hour boxes by names
        ' built from hidden prefixes (StringTable2.GetText(643471049) & i, GeneratorPanel.vb:195):
        ' nothing is found, so loading it stops.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() GeneratorPanel.ShowSettings(New Scheduler.RuleGroup, 0, False))
        ' No saved group: one added group covers all nine day types of the year.
        Scheduler._session.RuleGroupCount = 0
        Assert.Throws(Of ArgumentException)(Sub() GeneratorPanel.GenerateCombinations())
        Assert.Equal(1, Scheduler._session.ReservedCounter)
        With Scheduler._session.RuleGroups(1)
            Assert.True(.Flags.Skip(1).All(Function(f) f) And .MonthFlags.Skip(1).All(Function(f) f) And .FlagA And .FlagB)
            Assert.Equal(7, UBound(.Flags))
        End With
        ' A saved group for Monday to Friday all year: weekends, holidays (8) and vacation days (9)
        ' are added as three whole-year groups, largest block first.
        Scheduler._session.RuleGroupCount = 1
        Scheduler._session.Groups = {Nothing, New Scheduler.RuleGroup With {
            .Flags = {False, True, True, True, True, True, False, False}, .MonthFlags = Enumerable.Repeat(True, 13).ToArray(),
            .Values = Enumerable.Repeat(1 / 24, 25).ToArray()}}
        Assert.Throws(Of ArgumentException)(Sub() GeneratorPanel.GenerateCombinations())
        Assert.Equal(3, Scheduler._session.ReservedCounter)
        Dim added = Scheduler._session.RuleGroups
        Assert.Equal({False, False, False, False, False, False, True, True}, added(1).Flags)
        Assert.Equal({8}, Enumerable.Range(0, 10).Where(Function(d) added(2).Flags(d)))
        Assert.Equal({9}, Enumerable.Range(0, 10).Where(Function(d) added(3).Flags(d)))
        Assert.All(added.Skip(1), Sub(g) Assert.True(g.MonthFlags.Skip(1).All(Function(f) f)))
    End Sub

End Class
