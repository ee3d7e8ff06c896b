' The synthetic electricity profile from the generator form FLastgangGenerator. The main
' window opens it through the list of saved sets (Scheduler.RefreshSettingsView), which is read with
' hidden SQL, so the tests set up the form as RefreshView would with a new set (LoadSchedule(0)) and
' give the year and state lists the entries it would add from the clock and from hidden SQL. Then
' they use the form's own controls.
Public Class LoadProfileGeneratorTests

    Private Shared Sub NewSession(year As Integer, region As GermanHolidays.Region)
        Scheduler._session = New Scheduler.SessionState
        Scheduler._updatingUi = True
        Scheduler.ApplyYear(year, False)
        Scheduler.LoadHolidays(region, False)
    End Sub

    Private Shared Function OpenGenerator() As FLastgangGenerator
        Scheduler._updatingUi = False
        ApplicationHost.GetForms().FLastgangGenerator = Nothing
        Dim generator = ApplicationHost.GetForms().FLastgangGenerator
        Scheduler.LoadSchedule(0)
        generator.ComboBox12.Items.AddRange({"2023", "2024"})
        generator.ComboBox2.Items.AddRange(Enumerable.Range(1, 16).Select(Function(i) CObj(CStr(i))).ToArray())
        Scheduler._updatingUi = True
        Return generator
    End Function

    ' Year and state as the user picks them on the generator.
    Private Shared Function YearAndState(generator As FLastgangGenerator) As FLastgangGenerator
        generator.ComboBox12.SelectedItem = "2024"
        generator.ComboBox2.SelectedIndex = GermanHolidays.Region.Bayern - 1
        Return generator
    End Function

    ' ModalAnswerer.WhileShown, also closing and counting the message boxes shown meanwhile.
    Private Shared Function MessagesWhileShown(dialog As Form, open As Action, [step] As Action) As Integer
        Dim messages As Integer
        ModalAnswerer.WhileShown(dialog, Sub()
                                             Using answerer As New ModalAnswerer()
                                                 open()
                                                 messages = answerer.Count
                                             End Using
                                         End Sub, [step])
        Return messages
    End Function

    <Fact>
    Public Sub YearStateAndVacationAreSetOnTheGeneratorForm()
        ' From the main window: the saved sets' hidden SQL fails with one message, and the first set
        ' it would have read is not there.
        Utilities2.TimeText = NewDatabase()
        Scheduler._savedSettings = Nothing
        Scheduler._savedSettingsCount = 0
        Using answerer As New ModalAnswerer With {.AllWindows = True}
            Assert.Throws(Of NullReferenceException)(Sub() Click(ApplicationHost.GetForms().Hauptform.button61))
            Assert.Equal(1, answerer.Count)
        End Using

        Dim generator = YearAndState(OpenGenerator())
        ' 2024 starts on a Monday (1) and ends on a Tuesday (2).
        Assert.Equal(1, Scheduler._session.WeekdayTable(1, 1))
        Assert.Equal(2, Scheduler._session.WeekdayTable(12, 31))
        ' Corpus Christi is public in Bavaria and ticked in the list; Repentance Day is listed there
        ' but not public and not ticked.
        Assert.True(Scheduler._session.Holidays(5, 30).IsPublic And Scheduler._session.Holidays(5, 30).IsSelected)
        Assert.True(Scheduler._session.Holidays(11, 20).IsHoliday)
        Assert.False(Scheduler._session.Holidays(11, 20).IsPublic Or Scheduler._session.Holidays(11, 20).IsSelected)
        Assert.False(Scheduler._session.Holidays(5, 29).IsHoliday)
        Dim listed = generator.ListView4.Items.Cast(Of ListViewItem)().Where(Function(i) i.SubItems(4).Text = "11").ToArray()
        Assert.Equal({"1", "20"}, listed.Select(Function(i) i.SubItems(3).Text))
        Assert.Equal({True, False}, listed.Select(Function(i) i.Checked))

        ' A vacation period 5 to 16 August, entered in the dialog of the "new period" button.
        Dim dialog = ApplicationHost.GetForms().FBetriebsferien
        ModalAnswerer.WhileShown(dialog, Sub() Click(generator.Button6), Sub()
                                                                          dialog.DatePicker1.Value = New Date(2024, 8, 5)
                                                                          dialog.DatePicker2.Value = New Date(2024, 8, 16)
                                                                          dialog.TextBox1.Text = "Betriebsferien"
                                                                          Click(dialog.Button1)
                                                                          Assert.False(dialog.Visible)
                                                                      End Sub)
        Assert.Equal(1, Scheduler._session.VacationPeriodCount)
        With Scheduler._session.Periods(1)
            Assert.Equal({5, 8, 16, 8}, {.StartDay, .StartMonth, .EndDay, .EndMonth})
        End With
        Assert.Equal("Betriebsferien", generator.ListView7.Items(0).SubItems(2).Text)
    End Sub

    ' The week plan is entered in FLastgangGeneratorWochen, from the generator's new-plan button. It
    ' lists the day types (hidden texts, String.Empty once the texts are loaded) and stops where choosing
    ' the holiday and vacation day parses the day's kWh label in UpdatePriceLabel/UpdateDepositLabel,
    ' while the label still holds its hidden initial text (StringTable2.chy(643544539)). After the amount is typed
    ' the balance fills those labels, and OK (StorePlanFromForm) stores the plan and lists it on the
    ' generator.
    <Fact>
    Public Sub WeekPlanIsStoredFromItsFormAndUncoveredMonthsGetDefaultPlans()
        Dim generator = YearAndState(OpenGenerator())
        ApplicationHost.GetForms().FLastgangGeneratorWochen = Nothing
        Dim plan = ApplicationHost.GetForms().FLastgangGeneratorWochen
        StringResources.InitErrorCodes()
        Assert.Throws(Of InvalidCastException)(Sub() Click(generator.Button12))
        Assert.Equal(6, plan.ComboBox3.SelectedIndex)
        plan.Label15.Text = "0"
        ' The vacation day's list as the editor would fill it next.
        plan.ComboBox1.Items.AddRange(plan.ComboBox3.Items.Cast(Of Object)().ToArray())
        Assert.Throws(Of InvalidCastException)(Sub() plan.ComboBox1.SelectedIndex = 6)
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
        plan.TextBox2.Text = "Ganzjahr"
        Click(plan.Button1)
        Assert.Equal(1, Scheduler._session.ProfileCount)
        With Scheduler._session.Regions(1)
            Assert.True(.MonthMask.Skip(1).All(Function(m) m))
            Assert.Equal({0.18, 0.18, 0.18, 0.18, 0.18, 0.05, 0.05}, .Factors.Skip(1).Take(7))
            Assert.Equal(1000, .Count)
            ' Holidays weigh like a Sunday at 100 %, vacation days like a Sunday at 50 %.
            Assert.Equal({7, 7}, {.Category, .Kind})
            Assert.Equal({1.0, 0.5}, {.Rate, .Percent})
        End With
        ' The generator lists the plan; all months are covered, so it lists no default plan.
        Assert.Equal({"1", "Ganzjahr"}, generator.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
        Assert.Equal(0, generator.ListView6.Items.Count)
        ' A plan for April alone: summer, autumn and winter get one default plan each, March and
        ' May one each.
        Scheduler._session.Regions(1).MonthMask = Enumerable.Range(0, 13).Select(Function(m) m = 4).ToArray()
        WeekPlanHelpers.GenerateSchedules()
        Assert.Equal(5, Scheduler._session.ReservedIndex)
        Dim months = Scheduler._session.Profiles.Skip(1).Select(Function(p) String.Join(",", Enumerable.Range(1, 12).Where(Function(m) p.MonthMask(m))))
        Assert.Equal({"6,7,8", "9,10,11", "1,2,12", "3", "5"}, months)
        Assert.Equal(1.0, Scheduler._session.Profiles(1).Factors.Sum(), 9)
    End Sub

    ' The generation runs (UpdateStatus → ComputeSchedule) on every change of the form once rule
    ' groups and week plans cover the year. Rule groups come from the settings database or the
    ' rule-group editor, which both stop at hidden strings, so the test gives the session one.
    <Fact>
    Public Sub GenerationSpreadsTheAnnualTargetOverTheHoursByDayType()
        Dim generator = YearAndState(OpenGenerator())
        With Scheduler._session
            .RuleGroupCount = 1
            .Groups = {Nothing, New Scheduler.RuleGroup With {.Flags = Enumerable.Repeat(True, 8).ToArray(), .FlagA = True, .FlagB = True,
                .MonthFlags = Enumerable.Repeat(True, 13).ToArray(), .Values = Enumerable.Repeat(1 / 24, 25).ToArray()}}
            .ProfileCount = 1
            .Regions = {Nothing, New Scheduler.Profile With {.MonthMask = Enumerable.Repeat(True, 13).ToArray(),
                .Factors = {0, 0.18, 0.18, 0.18, 0.18, 0.18, 0.05, 0.05}, .Category = 7, .Rate = 1, .Kind = 7, .Percent = 0.5}}
            .VacationPeriodCount = 1
            .Periods = {Nothing, New Scheduler.VacationPeriod With {.StartDay = 13, .StartMonth = 5, .EndDay = 17, .EndMonth = 5}}
        End With
        ' With the month weights from the climate (the default of a new set) it stops where
        ' CalculateAllocations finds the month sliders by hidden names: no hours.
        generator.CheckBox32.Checked = True
        Assert.Null(Scheduler._session.Records)

        ' With the month weights of the sliders, 2024 gets 8784 hours that add up to the target.
        generator.CheckBox32.Checked = False
        Dim records = Scheduler._session.Records
        Assert.Equal(8784, UBound(records))
        Assert.Equal(109200, records.Sum(Function(r) r.Value), 6)
        Dim hour = Function(day As Integer) Scheduler._session.Records.First(Function(r) r.Month = 5 And r.Day = day).Value
        ' In May: Monday the 6th weighs 0.18 against Sunday the 5th at 0.05; Corpus Christi (30th)
        ' like a Sunday, the vacation Monday the 13th like half a Sunday.
        Assert.Equal(3.6, hour(6) / hour(5), 9)
        Assert.Equal(1.0, hour(30) / hour(5), 9)
        Assert.Equal(0.5, hour(13) / hour(5), 9)
        Assert.Equal(hour(6), records.First(Function(r) r.Month = 5 And r.Day = 6 And r.Slot = 24).Value, 9)
        ' Unticking Corpus Christi in the holiday list makes it a working Thursday.
        generator.ListView4.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text = "30" And i.SubItems(4).Text = "5").Checked = False
        Assert.Equal(3.6, hour(30) / hour(5), 9)
    End Sub

    ' Saving (the save button beside the chart) asks overwrite / save as new / cancel; saving as new
    ' then stops at hidden SQL: GetActiveYear's statement and the settings row (two messages each),
    ' and the set stays unsaved.
    <Fact>
    Public Sub SaveAsNewStopsAtTheHiddenSqlAndKeepsTheChangesPending()
        Dim generator = YearAndState(OpenGenerator())
        Utilities2.TimeText = NewDatabase()
        Scheduler._pendingChanges = True
        Dim question = ApplicationHost.GetForms().FLastgangGeneratorAbfrageSpeichern
        Dim messages = MessagesWhileShown(question, Sub() Click(generator.Button62), Sub()
                                                                                 question.OptionTwo.Checked = True
                                                                                 question.ValueTextBox.Text = "Werk 2"
                                                                                 Click(question.ConfirmButton)
                                                                             End Sub)
        Assert.Equal({2, 4}, {Scheduler._currentAction, messages})
        Assert.Equal("Werk 2", Scheduler._currentActionText)
        Assert.True(Scheduler._pendingChanges)
    End Sub

    ' OK with a start after the end: one message, nothing stored, and the dialog stays open.
    <Fact>
    Public Sub VacationDialogRefusesAReversedPeriod()
        Dim generator = YearAndState(OpenGenerator())
        Dim dialog = ApplicationHost.GetForms().FBetriebsferien
        Dim messages = MessagesWhileShown(dialog, Sub() Click(generator.Button6), Sub()
                                                                             dialog.DatePicker1.Value = New Date(2024, 8, 20)
                                                                             dialog.DatePicker2.Value = New Date(2024, 8, 16)
                                                                             Click(dialog.Button1)
                                                                             Assert.True(dialog.Visible)
                                                                         End Sub)
        Assert.Equal(1, messages)
        Assert.Equal(0, Scheduler._session.VacationPeriodCount)
        Assert.Equal(0, generator.ListView7.Items.Count)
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
