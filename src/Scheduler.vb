' Builds an hourly allocation of an annual target for one calendar year, and keeps the settings
' behind it in SQLite. All methods share the module-level _session. LoadSchedule fills it from the
' database or from defaults, RefreshView pushes it into the FLastgangGenerator form, ReadInputs
' pulls form values back, and SaveSchedule writes it out again. UpdateStatus checks that rules,
' profiles, location and target are present, and only then calls ComputeSchedule. ComputeSchedule
' spreads the target over months, days and hours and hands the result to the chart. _updatingUi
' acts as a guard: the list and status routines return at once while it is False.
Imports System.Data.SQLite

Module Scheduler

#Region "Variablen"
    ''' <summary>
    ''' Comparer attached to ListView5. RefreshSettingsView creates it anew on every redraw, and
    ''' SortList reads and changes its column and order, so SortList can only run after
    ''' RefreshSettingsView has run at least once.
    ''' </summary>
    Public _sortComparer As ListViewItemSorter
    ''' <summary>
    ''' Set True by RefreshView when a later tab is already showing, and cleared by RefreshView and
    ''' by a successful SaveSchedule. RefreshView reads it to decide whether to save, or to ask,
    ''' before loading other settings.
    ''' </summary>
    Public _pendingChanges As Boolean
    ''' <summary>
    ''' Re-entrancy guard. FillHolidayList, UpdateStatus, LoadHolidays and LoadCzechHolidays return
    ''' immediately while it is False. FillHolidayList and UpdateStatus also clear it during their
    ''' own work and set it again when done. Callers that need these routines set it True first, as
    ''' LoadSchedule does around its LoadHolidays calls.
    ''' </summary>
    Public _updatingUi As Boolean
    ''' <summary>
    ''' Choice read by SaveSchedule after ShowSaveDialog returns: 1 keeps the current settings id, 2
    ''' saves under a new id with _currentActionText as title, 3 cancels the save.
    ''' </summary>
    Public _currentAction As Integer
    ''' <summary>
    ''' Title text taken by SaveSchedule only when _currentAction is 2.
    ''' </summary>
    Public _currentActionText As String
    ''' <summary>
    ''' Single shared state for the loaded settings and for every computed array. LoadSchedule
    ''' replaces it with a new SessionState, so any arrays held from the previous state are no
    ''' longer the session's.
    ''' </summary>
    Public _session As SessionState
    ''' <summary>
    ''' 1-based list filled by LoadSettingsList. Each entry only gets identifier, texts,
    ''' modification time, target, variant and mode, and _savedSettingsCount gives the number of
    ''' valid entries.
    ''' </summary>
    Public _savedSettings() As SessionState
    Public _savedSettingsCount As Integer
#End Region

    ''' <summary>
    ''' Returns False only when the month weights cannot be derived in default layout. Otherwise it
    ''' fills _session.Allocation, _session.Records and the chart and returns True. The order of
    ''' steps matters: ReadInputs must refresh coefficients, holidays and vacation cells before any
    ''' day is classified. Month targets must exist before the daily shares, and the day totals in
    ''' slot 0 must exist before the hourly rule groups multiply them.
    ''' </summary>
    Public Function ComputeSchedule() As Boolean
        Dim vacationFactor As Double
        Dim holidayFactor As Double
        Dim recordIndex As Integer
        Dim dailySum As Double
        Dim hourlySum As Double
        Dim dayOffset As Integer
        Dim pointCount As Integer
        ' Index 0 is the December before the year and 13 to 15 are January to March after it, so
        ' the curve fit below has neighbours beyond both ends of the year. Index 14 follows the
        ' current year's leap rule.
        Dim daysInMonth(15) As Integer
        Dim month As Integer
        Dim weightSum As Double
        Dim hour As Integer
        Dim day As Integer
        Dim dailyCurve() As Double
        Dim dayCounts() As Integer
        ' xValues and yValues are 1-based point lists grown with ReDim Preserve; element 0 is
        ' never filled.
        Dim xValues(0) As Decimal
        Dim xPoints() As Decimal
        Dim yValues(0) As Double
        ' Fraction of the annual target falling on one day of each month, indexed 0 to 15 like
        ' daysInMonth.
        Dim dailyShare(15) As Double

        ' Loads every form input into _session first; everything below reads only _session.
        ReadInputs()

        Dim yPoints() As Double
        Dim point As Integer
        Dim ranges(15) As RangeRow
        Dim hourlyFactor As Double
        Dim total As Double
        Dim daysInYear As Integer
        Dim segment As Integer
        Dim coefficients() As Double
        Dim term As Integer
        Dim dailyFactor As Double
        Dim groupIndex As Integer
        Dim dayType As Integer
        Dim curveDay As Integer

        ' With the default layout, the month weights are recomputed from the location's monthly
        ' values before anything else. If that fails, the status area switches to the error
        ' picture, chart and buttons are hidden, and the guard is restored before returning False.
        If _session.UseDefaultLayout Then
            If Not CalculateAllocations() Then
                My.Forms.FLastgangGenerator.Label24.Text = StringResources.CalcFailedText(FormTextLoader.StepCounter)
                My.Forms.FLastgangGenerator.Label113.Text = StringTable2.GetText(643562025)
                My.Forms.FLastgangGenerator.PictureBox3.Visible = False
                My.Forms.FLastgangGenerator.PictureBox1.Visible = True
                My.Forms.FLastgangGenerator.Chart1.Visible = False
                My.Forms.FLastgangGenerator.GroupBox2.Visible = False
                My.Forms.FLastgangGenerator.GroupBox8.Visible = False
                My.Forms.FLastgangGenerator.Button62.Visible = False
                My.Forms.FLastgangGenerator.Button14.Visible = False
                _updatingUi = True
                Return False
            End If
        End If

        ' Slot 0 of each day holds the daily total and slots 1 to 24 the hours. ReDim zeroes every
        ' cell, so days past a month's end stay 0 throughout.
        ReDim _session.Allocation(12, 31, 24)

        ' Records is 1-based with one entry per hour, 366 × 24 = 8784 or 365 × 24 = 8760.
        ' dailyCurve is indexed by day of year.
        If IsLeapYear(_session.Year) Then
            ReDim _session.Records(8784)
            ReDim dailyCurve(366)
        Else
            ReDim _session.Records(8760)
            ReDim dailyCurve(365)
        End If

        ReDim _session.MonthTargets(15)

        ' Weights are fractions of the year, e.g. 0.084 × 109200 = 9172.8 for one month.
        For month = 1 To 12
            _session.MonthTargets(month) = _session.Weights(month) * _session.AnnualTarget
        Next
        ' Wraps the year: 0 copies December and 13 to 15 copy January to March, matching the extra
        ' entries of daysInMonth and ranges.
        _session.MonthTargets(0) = _session.MonthTargets(12)
        _session.MonthTargets(13) = _session.MonthTargets(1)
        _session.MonthTargets(14) = _session.MonthTargets(2)
        _session.MonthTargets(15) = _session.MonthTargets(3)

        ' Month lengths by index. 0, 13 and 15 are the wrapped December, January and March; 14 is
        ' the wrapped February.
        For month = 0 To 15
            Select Case month
                Case 0, 1, 3, 5, 7, 8, 10, 12, 13, 15
                    daysInMonth(month) = 31
                Case 4, 6, 9, 11
                    daysInMonth(month) = 30
                Case 2, 14
                    If IsLeapYear(_session.Year) Then
                        daysInMonth(month) = 29
                    Else
                        daysInMonth(month) = 28
                    End If
            End Select
        Next

        ' Each row gives a month's first and last day of the year, and in Factor its midpoint,
        ' used as the x coordinate of the fit. January runs 1 to 31 around 16, February 32 to 59
        ' around 45.5. Row 0 places the previous December at -30 to 0, and rows 13 to 15 continue
        ' past day 365.
        ranges(0).Start = -30
        ranges(0).Factor = -15D
        ranges(0).[End] = 0
        ranges(1).Start = 1
        ranges(1).Factor = 16D
        ranges(1).[End] = 31
        ranges(2).Start = 32
        ranges(2).Factor = 45.5D
        ranges(2).[End] = 59
        ranges(3).Start = 60
        ranges(3).Factor = 75D
        ranges(3).[End] = 90
        ranges(4).Start = 91
        ranges(4).Factor = 105.5D
        ranges(4).[End] = 120
        ranges(5).Start = 121
        ranges(5).Factor = 136D
        ranges(5).[End] = 151
        ranges(6).Start = 152
        ranges(6).Factor = 166.5D
        ranges(6).[End] = 181
        ranges(7).Start = 182
        ranges(7).Factor = 197D
        ranges(7).[End] = 212
        ranges(8).Start = 213
        ranges(8).Factor = 228D
        ranges(8).[End] = 243
        ranges(9).Start = 244
        ranges(9).Factor = 258.5D
        ranges(9).[End] = 273
        ranges(10).Start = 274
        ranges(10).Factor = 290D
        ranges(10).[End] = 304
        ranges(11).Start = 305
        ranges(11).Factor = 320.5D
        ranges(11).[End] = 334
        ranges(12).Start = 335
        ranges(12).Factor = 350D
        ranges(12).[End] = 365
        ranges(13).Start = 366
        ranges(13).Factor = 381D
        ranges(13).[End] = 396
        ranges(14).Start = 397
        ranges(14).Factor = 410.5D
        ranges(14).[End] = 424
        ranges(15).Start = 425
        ranges(15).Factor = 440D
        ranges(15).[End] = 455

        ' In a leap year February ends on day 60 and every later row moves by one day, e.g. March
        ' becomes 61 to 91 around 76.
        If IsLeapYear(_session.Year) Then
            ranges(2).[End] += 1
            For month = 3 To 15
                ranges(month).Start += 1
                ranges(month).Factor += 1
                ranges(month).[End] += 1
            Next
        End If

        ' Example: 9172.8 / 109200 / 31 ≈ 0.00271 of the year per January day. A month with weight
        ' 0 gives 0, which changes the point layout below.
        For month = 0 To 15
            dailyShare(month) = _session.MonthTargets(month) / _session.AnnualTarget / daysInMonth(month)
        Next

        ' Proportional mode replaces the flat per-month day value with a smooth day-of-year curve,
        ' fitted through the monthly daily shares placed at each month's midpoint.
        If _session.UseProportional Then

            ' A month with a positive share adds one point at its midpoint. A month with zero
            ' share adds three zero points, at its start, midpoint and end. With all 16 entries
            ' positive there are 16 points.
            pointCount = 0
            For month = 0 To 15
                If dailyShare(month) > 0 Then
                    pointCount += 1
                    ReDim Preserve xValues(pointCount)
                    ReDim Preserve yValues(pointCount)
                    xValues(pointCount) = ranges(month).Factor
                    yValues(pointCount) = dailyShare(month)
                Else
                    pointCount += 3
                    ReDim Preserve xValues(pointCount)
                    ReDim Preserve yValues(pointCount)
                    xValues(pointCount - 2) = ranges(month).Start
                    yValues(pointCount - 2) = dailyShare(month)
                    xValues(pointCount - 1) = ranges(month).Factor
                    yValues(pointCount - 1) = dailyShare(month)
                    xValues(pointCount) = ranges(month).[End]
                    yValues(pointCount) = dailyShare(month)
                End If
            Next

            ' Walks the points in steps of two, fitting a parabola through points segment, segment
            ' + 1 and segment + 2. Consecutive parabolas share an end point, so the year is
            ' covered piecewise. For 16 points the segments start at 1, 3, … 13, and the last one
            ' runs through the wrapped entries past the year's end.
            segment = 1
            If IsLeapYear(_session.Year) Then
                daysInYear = 366
            Else
                daysInYear = 365
            End If

            ' pointCount - 2 keeps room for the two further points each segment needs.
            Do While segment <= pointCount - 2
                ReDim xPoints(3)
                ReDim yPoints(3)
                For point = 1 To 3
                    xPoints(point) = xValues(segment + point - 1)
                    yPoints(point) = yValues(segment + point - 1)
                Next

                ' Receives three x/y pairs. The evaluation below treats coefficients(1) as the
                ' highest power, with exponent UBound(coefficients) minus term, so three
                ' coefficients give a quadratic.
                coefficients = GaussSolver.SolveLinearSystem(3, xPoints, yPoints)

                ' Only days inside the year, and between this segment's first and third x, are
                ' written. CInt rounds the Decimal bounds, so two neighbouring segments can both
                ' write their shared boundary day, and the later segment's value stands.
                For curveDay = CInt(Math.Max(1D, xPoints(1))) To CInt(Math.Min(CDec(daysInYear), xPoints(3)))
                    dailyCurve(curveDay) = 0
                    For term = 1 To UBound(coefficients)
                        dailyCurve(curveDay) = dailyCurve(curveDay) + coefficients(term) * curveDay ^ (UBound(coefficients) - term)
                    Next
                    'Tagesstromverbrauch nicht negativ
                    dailyCurve(curveDay) = Math.Max(dailyCurve(curveDay), 0)
                Next

                segment += 2
            Loop
        End If

        ' Day totals go into slot 0 for each real month. dayOffset carries the previous month's
        ' last day of the year, so day + dayOffset is the day of year used to read dailyCurve; it
        ' is 0 for January.
        For month = 1 To 12
            ' A month with zero share only gets zero totals, but it still advances dayOffset
            ' below.
            If dailyShare(month) = 0 Then
                For day = 1 To daysInMonth(month)
                    _session.Allocation(month, day, 0) = 0
                Next
            Else
                ' Counts days by class: 1 to 7 from WeekdayTable (Monday = 1), 8 for selected
                ' holidays, 9 for vacation days. Vacation takes priority over a holiday on the
                ' same day.
                ReDim dayCounts(9)
                For day = 1 To daysInMonth(month)
                    If _session.VacationGrid(month, day).IsVacation Then
                        dayCounts(9) += 1
                    ElseIf _session.Holidays(month, day).IsHoliday And _session.Holidays(month, day).IsSelected Then
                        dayCounts(8) += 1
                    Else
                        ' WeekdayTable must hold 1 to 7 for each real day of the year, which
                        ' ApplyYear provides.
                        dayCounts(_session.WeekdayTable(month, day)) += 1
                    End If
                Next

                ' Holiday and vacation days borrow the coefficient of a chosen day type
                ' (PrimaryIndex or SecondaryIndex), scaled by the month's rate. The two factors
                ' are not reset between months. A value from an earlier month is only multiplied
                ' by a zero count, because days of that class exist only when this month sets the
                ' factor first.
                If dayCounts(8) > 0 Then
                    holidayFactor = _session.Coefficients(_session.PrimaryIndex(month), month) * _session.PrimaryRate(month)
                End If
                If dayCounts(9) > 0 Then
                    vacationFactor = _session.Coefficients(_session.SecondaryIndex(month), month) * _session.SecondaryRate(month)
                End If

                ' weightSum is the month's average day weight. Example: 22 days with coefficient 1
                ' and 9 with 0.5 give (22 + 4.5) / 31 ≈ 0.855.
                weightSum = 0
                For day = 1 To 7
                    weightSum += _session.Coefficients(day, month) * dayCounts(day)
                Next
                weightSum += holidayFactor * dayCounts(8)
                weightSum += vacationFactor * dayCounts(9)
                weightSum /= daysInMonth(month)

                ' Flat mode uses weight × month target / weightSum / days, so the month's days add
                ' up exactly to its target. With the example above a full day gets 9172.8 / 26.5 ≈
                ' 346.1 and a half-weight day ≈ 173.1. Proportional mode multiplies by the curve
                ' value and the annual target instead, and is rescaled after all months.
                For day = 1 To daysInMonth(month)
                    If _session.VacationGrid(month, day).IsVacation Then
                        If Not _session.UseProportional Then
                            _session.Allocation(month, day, 0) = vacationFactor * _session.MonthTargets(month) / weightSum / daysInMonth(month)
                        Else
                            _session.Allocation(month, day, 0) = vacationFactor * dailyCurve(day + dayOffset) * _session.AnnualTarget / weightSum
                        End If
                    ElseIf _session.Holidays(month, day).IsHoliday And _session.Holidays(month, day).IsSelected Then
                        If Not _session.UseProportional Then
                            _session.Allocation(month, day, 0) = holidayFactor * _session.MonthTargets(month) / weightSum / daysInMonth(month)
                        Else
                            _session.Allocation(month, day, 0) = holidayFactor * dailyCurve(day + dayOffset) * _session.AnnualTarget / weightSum
                        End If
                    Else
                        If Not _session.UseProportional Then
                            _session.Allocation(month, day, 0) = _session.Coefficients(_session.WeekdayTable(month, day), month) * _session.MonthTargets(month) / weightSum / daysInMonth(month)
                        Else
                            _session.Allocation(month, day, 0) = _session.Coefficients(_session.WeekdayTable(month, day), month) * dailyCurve(day + dayOffset) * _session.AnnualTarget / weightSum
                        End If
                    End If
                    ' dailySum collects all day totals for the proportional rescale below.
                    dailySum += _session.Allocation(month, day, 0)
                Next
            End If
            ' Set after every month, including zero-share ones, so the next month reads the curve
            ' from the right day of year.
            dayOffset = ranges(month).[End]
        Next

        ' Divides by dailySum / AnnualTarget, so the day totals add up to the annual target again.
        ' A sum of 110000 against 109200 scales every day by 109200 / 110000. Days beyond a
        ' month's end hold 0 and stay 0.
        If _session.UseProportional Then
            dailyFactor = dailySum / _session.AnnualTarget
            For month = 1 To 12
                For day = 1 To 31
                    _session.Allocation(month, day, 0) = _session.Allocation(month, day, 0) / dailyFactor
                Next
            Next
        End If

        ' Splits each day total into 24 hours. For every rule group active in the month, the
        ' weekday flags apply to ordinary days of that type, FlagA to selected holidays and FlagB
        ' to vacation days. Each hour gets the group's hour factor times the day total. When
        ' several groups match a day, the one later in Groups overwrites the others; hours no
        ' group matches remain 0.
        For month = 1 To 12
            For day = 1 To daysInMonth(month)
                For groupIndex = 1 To _session.RuleGroupCount
                    For dayType = 1 To 7
                        If _session.Groups(groupIndex).Flags(dayType) Then
                            If _session.Groups(groupIndex).MonthFlags(month) Then
                                For hour = 1 To 24
                                    ' An ordinary day has a matching weekday, is not marked
                                    ' selected in Holidays and is not a vacation day.
                                    If _session.WeekdayTable(month, day) = dayType And Not _session.Holidays(month, day).IsSelected And Not _session.VacationGrid(month, day).IsVacation Then
                                        _session.Allocation(month, day, hour) = _session.Groups(groupIndex).Values(hour) * _session.Allocation(month, day, 0)
                                    End If
                                Next
                            End If
                        End If
                    Next
                    ' Holiday groups need the day to be a known, selected holiday outside any
                    ' vacation period.
                    If _session.Groups(groupIndex).FlagA Then
                        If _session.Groups(groupIndex).MonthFlags(month) Then
                            For hour = 1 To 24
                                If _session.Holidays(month, day).IsHoliday And _session.Holidays(month, day).IsSelected And Not _session.VacationGrid(month, day).IsVacation Then
                                    _session.Allocation(month, day, hour) = _session.Groups(groupIndex).Values(hour) * _session.Allocation(month, day, 0)
                                End If
                            Next
                        End If
                    End If
                    ' Vacation groups apply to every vacation day, whatever its weekday or holiday
                    ' state.
                    If _session.Groups(groupIndex).FlagB Then
                        If _session.Groups(groupIndex).MonthFlags(month) Then
                            For hour = 1 To 24
                                If _session.VacationGrid(month, day).IsVacation Then
                                    _session.Allocation(month, day, hour) = _session.Groups(groupIndex).Values(hour) * _session.Allocation(month, day, 0)
                                End If
                            Next
                        End If
                    End If
                Next
            Next
        Next

        ' Both branches end with the hours summing to AnnualTarget. SimulateTemperatures perturbs
        ' and rescales them; otherwise they are divided by hourlySum / AnnualTarget, so group
        ' factors that do not add up to 1 are compensated over the whole year.
        If _session.UseManualShares Then
            SimulateTemperatures(_session.FirstShare)
        Else
            For month = 1 To 12
                For day = 1 To 31
                    For hour = 1 To 24
                        ' Sums every cell, including days past a month's end, which hold 0.
                        hourlySum += _session.Allocation(month, day, hour)
                    Next
                Next
            Next
            hourlyFactor = hourlySum / _session.AnnualTarget
            For month = 1 To 12
                For day = 1 To 31
                    For hour = 1 To 24
                        _session.Allocation(month, day, hour) = _session.Allocation(month, day, hour) / hourlyFactor
                    Next
                Next
            Next
        End If

        ' Flattens the hours into Records in calendar order. recordIndex starts at 0, so the first
        ' hour is Records(1) and the last is 8760 or 8784; total is the sum of all hours.
        total = 0
        For month = 1 To 12
            For day = 1 To daysInMonth(month)
                For hour = 1 To 24
                    recordIndex += 1
                    _session.Records(recordIndex).Value = _session.Allocation(month, day, hour)
                    _session.Records(recordIndex).Month = month
                    _session.Records(recordIndex).Day = day
                    _session.Records(recordIndex).Slot = hour
                    total += _session.Records(recordIndex).Value
                Next
            Next
        Next

        ' Chart options come straight from the form's selectors and radio button.
        ChartReportBuilder.PlotHourlyChart(_session.[Variant], _session.Year, My.Forms.FLastgangGenerator.ComboBox22.SelectedIndex, My.Forms.FLastgangGenerator.ComboBox1.SelectedIndex, My.Forms.FLastgangGenerator.ComboBox3.SelectedIndex, My.Forms.FLastgangGenerator.RadioButton2.Checked)

        Return True
    End Function

    ''' <summary>
    ''' Copies the holiday check marks and the vacation periods into _session, then the form
    ''' controls, then builds per-month coefficients from the profiles. ComputeSchedule and
    ''' SaveSchedule both call it before they read _session.
    ''' </summary>
    Public Sub ReadInputs()
        SyncCheckedHolidays()
        InitializeSlots()

        Dim month, factor, profileIndex As Integer

        With My.Forms.FLastgangGenerator
            ' CInt needs the year combo text to be numeric. The three share sliders are percent
            ' and become fractions, e.g. 70 → 0.7; the threshold sliders are taken unscaled.
            _session.Year = CInt(.ComboBox12.Text)
            _session.[Variant] = .ComboBox6.SelectedIndex + 1
            _session.Title = .TextBox1.Text
            _session.Description = .TextBox3.Text
            _session.Reference = .TextBox2.Text
            _session.UseManualShares = .CheckBoxSlot60.Checked
            _session.FirstShare = .TrackBar6.Value / 100
            _session.SecondShare = .TrackBar2.Value / 100
            _session.ThirdShare = .TrackBar5.Value / 100
            _session.ThresholdA = .TrackBar3.Value
            _session.ThresholdB = .TrackBar42.Value
            _session.ThresholdC = .TrackBar14.Value
            _session.UseManualShares = .CheckBoxSlot60.Checked
            _session.UseProportional = .CheckBox1.Checked
            _session.UseDefaultLayout = .CheckBox32.Checked
        End With

        ' Fresh zeroed arrays: a month covered by no profile keeps coefficient 0 for all day
        ' types, and rate and index 0.
        ReDim _session.Coefficients(7, 12)
        ReDim _session.PrimaryRate(12)
        ReDim _session.PrimaryIndex(12)
        ReDim _session.SecondaryRate(12)
        ReDim _session.SecondaryIndex(12)

        ' Each profile writes its seven factors to every month in its MonthMask. Where masks
        ' overlap, the profile later in the list overwrites earlier ones for that month. The rates
        ' and indexes are per month and come from the same profile as the factors.
        For profileIndex = 1 To _session.ProfileCount
            For month = 1 To 12
                If _session.Regions(profileIndex).MonthMask(month) Then
                    For factor = 1 To 7
                        _session.Coefficients(factor, month) = _session.Regions(profileIndex).Factors(factor)
                        _session.PrimaryRate(month) = _session.Regions(profileIndex).Rate
                        _session.PrimaryIndex(month) = _session.Regions(profileIndex).Category
                        _session.SecondaryRate(month) = _session.Regions(profileIndex).Percent
                        _session.SecondaryIndex(month) = _session.Regions(profileIndex).Kind
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reloads the generator form from _session. keepData True keeps the current _session instead
    ''' of calling LoadSchedule. embedded False also loads the location data first and ends by
    ''' showing the form modally; embedded True switches to tab 1 instead.
    ''' </summary>
    Public Sub RefreshView(ByVal settingsId As Integer, ByVal embedded As Boolean, ByVal keepData As Boolean)
        Dim maxValue As Double
        Dim confirmed As Boolean
        _updatingUi = False
        Dim trackBars() As Control
        Dim checkBoxes() As Control
        Dim index As Integer
        Dim monthEnabled() As Boolean
        Dim amount As Long
        Dim weights() As Double

        ' Reloading the same settings while changes are pending asks first. No leaves everything
        ' as it is; Yes marks the reload as confirmed, so the pending changes are not saved.
        If Not keepData And _pendingChanges And embedded Then
            If settingsId = _session.SettingsId Then
                If MsgBox(StringResources.SavePromptStart(FormTextLoader.StepCounter) & StringTable2.GetText(643533007) & StringResources.SavePromptEnd(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, My.Forms.Hauptform.Text) = MsgBoxResult.No Then
                    Exit Sub
                End If
                confirmed = True
            End If
        End If

        ' For other settings, or when keepData is True, pending changes are saved interactively
        ' before anything is loaded.
        If _pendingChanges And embedded And Not confirmed Then
            SaveSchedule(True, False)
        End If

        If Not embedded Then
            DatabaseLoader.LoadSelectedData()
        End If

        If Not keepData Then
            LoadSchedule(settingsId)
        End If

        With My.Forms.FLastgangGenerator
            .ComboBox12.Items.Clear()
            ' Year list runs from ten years before the current year to one year after it.
            For index = Year(Now) - 10 To Year(Now) + 1
                .ComboBox12.Items.Add(CStr(index))
            Next
            .ComboBox12.SelectedItem = CStr(_session.Year)

            ' Fills DatabaseLoader.Items, which supplies the region combo next.
            LoadLocationData()

            .ComboBox2.Items.Clear()
            For index = 1 To DatabaseLoader.ItemCount
                ' Each item keeps five labels; FormTextLoader.StepCounter picks the one shown.
                .ComboBox2.Items.Add(DatabaseLoader.Items(index)._labels(FormTextLoader.StepCounter))
            Next
            ' _session.Month holds the region number (LoadHolidays stores it there) and is
            ' 1-based, while the combo index is 0-based. Values not below the item count fall back
            ' to the first entry.
            If _session.Month > .ComboBox2.Items.Count - 1 Then
                .ComboBox2.SelectedIndex = 0
            Else
                .ComboBox2.SelectedIndex = _session.Month - 1
            End If

            .ComboBox6.Items.Clear()
            .ComboBox6.Items.Add(StringResources.VariantOneText(FormTextLoader.StepCounter))
            .ComboBox6.Items.Add(StringResources.VariantTwoText(FormTextLoader.StepCounter))
            .ComboBox6.SelectedIndex = _session.[Variant] - 1

            .CheckBoxSlot60.Checked = _session.UseManualShares
            .TrackBar6.Enabled = _session.UseManualShares
            .Label13.Enabled = _session.UseManualShares
            .CheckBox1.Checked = _session.UseProportional
            ' Share sliders are percent, e.g. 0.2 → 20.
            .TrackBar6.Value = CInt(_session.FirstShare * 100)
            .TrackBar6.Enabled = _session.UseManualShares
            .Label13.Enabled = _session.UseManualShares

            .TextBox1.Text = _session.Title
            .TextBox3.Text = _session.Description
            .TextBox2.Text = _session.Reference

            RefreshPeriodList()

            .TextBox22.Text = CStr(_session.AnnualTarget)

            ' Slider maximum is the highest weight in permille plus 100, capped at 1000 and
            ' rounded up to a hundred: 0.084 → 84 → 184 → 200. A later month only raises it when
            ' its value exceeds the current maximum, so every month's value stays within it.
            For index = 1 To 12
                If maxValue < CInt(_session.Weights(index) * 1000) Then
                    maxValue = Math.Min(CInt(_session.Weights(index) * 1000) + 100, 1000)
                End If
            Next
            maxValue = Math.Ceiling(maxValue / 100) * 100

            ' All month boxes are cleared first, so that while each slider is set below,
            ' BalanceMonthlyShares treats the months not yet reached as adjustable.
            For index = 1 To 12
                checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(index, StringTable2.GetText(643501568)), True)
                CType(checkBoxes(0), CheckBox).Checked = False
            Next

            ' Local references keep the loaded arrays, because BalanceMonthlyShares replaces
            ' _session.Weights and _session.MonthEnabled with new arrays on every call.
            ReDim weights(12)
            weights = _session.Weights
            ReDim monthEnabled(12)
            monthEnabled = _session.MonthEnabled

            ' Maximum is set before Value so the value is inside the range. Each month is checked
            ' after its slider is set, then balanced against the 1000 permille total, with the
            ' annual target from TextBox22.
            For index = 1 To 12
                trackBars = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491475) & Format(index, StringTable2.GetText(643501568)), True)
                CType(trackBars(0), TrackBar).Maximum = CInt(maxValue)
                CType(trackBars(0), TrackBar).Value = CInt(weights(index) * 1000)
                checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(index, StringTable2.GetText(643501568)), True)
                CType(checkBoxes(0), CheckBox).Checked = True
                .ToolTip1.SetToolTip(CType(checkBoxes(0), CheckBox), StringResources.MonthTipStart(FormTextLoader.StepCounter) & MonthName(index, False) & StringResources.MonthTipEnd(FormTextLoader.StepCounter))
                BalanceMonthlyShares(index, CDbl(My.Forms.FLastgangGenerator.TextBox22.Text))
            Next

            ' Restores the saved check states after all balancing has finished.
            For index = 1 To 12
                checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(index, StringTable2.GetText(643501568)), True)
                CType(checkBoxes(0), CheckBox).Checked = monthEnabled(index)
            Next

            .TrackBar2.Value = CInt(_session.SecondShare * 100)
            .Label2.Text = CStr(.TrackBar2.Value) & StringTable2.GetText(643547678)
            ' Amount in target units, e.g. 70 % of 109200 = 76440. From 100000 on it is shown
            ' divided by 1000 with a different suffix.
            amount = CLng(.TrackBar2.Value / 100 * CLng(.TextBox22.Text))
            If amount >= 100000 Then
                .Label23.Text = Format(amount / 1000, StringTable2.GetText(643530951)) & StringTable2.GetText(643491459)
            Else
                .Label23.Text = Format(amount, StringTable2.GetText(643530951)) & StringTable2.GetText(643485121)
            End If

            ' Input length for the postal code by stage; LookupLocation applies its own length
            ' table when the code is resolved.
            Select Case DatabaseHelper.StageIndex
                Case 7
                    .TextBox12.MaxLength = 6
                Case 6
                    .TextBox12.MaxLength = 4
                Case Else
                    .TextBox12.MaxLength = 5
            End Select
            .TextBox12.Text = _session.RegionCode
            ' Resolves the code into the location labels and _session.LocationIndex, which the
            ' default layout needs.
            LookupLocation(Trim(.TextBox12.Text))

            ' Thresholds are shown unscaled with a suffix text.
            .TrackBar3.Value = CInt(_session.ThresholdA)
            .Label8.Text = CStr(.TrackBar3.Value) & StringTable2.GetText(643529929)
            .TrackBar42.Value = CInt(_session.ThresholdB)
            .Label92.Text = CStr(.TrackBar42.Value) & StringTable2.GetText(643529929)

            .TrackBar5.Value = CInt(_session.ThirdShare * 100)
            .Label10.Text = CStr(.TrackBar5.Value) & StringTable2.GetText(643547678)
            amount = CLng(.TrackBar5.Value / 100 * CLng(.TextBox22.Text))
            If amount >= 100000 Then
                .Label14.Text = Format(amount / 1000, StringTable2.GetText(643530951)) & StringTable2.GetText(643491459)
            Else
                .Label14.Text = Format(amount, StringTable2.GetText(643530951)) & StringTable2.GetText(643485121)
            End If

            .TrackBar14.Value = CInt(_session.ThresholdC)
            .Label112.Text = CStr(.TrackBar14.Value) & StringTable2.GetText(643529929)

            GeneratorPanel.RefreshSettingsList()
            WeekPlanHelpers.RefreshEntryList()

            ' Everything loaded so far counts as unchanged.
            _pendingChanges = False
            UpdateTitle()

            ' Default layout enables Panel1 and disables Panel2 and Panel5, and the reverse
            ' without it.
            .CheckBox32.Checked = _session.UseDefaultLayout
            .Panel1.Enabled = .CheckBox32.Checked
            .Panel2.Enabled = Not .Panel1.Enabled
            .Panel5.Enabled = Not .Panel1.Enabled

            ChartReportBuilder.RefreshSelectors()

            .RadioButton1.Checked = True
            .Panel3.Enabled = True
            .Panel4.Enabled = False

            ' The guard is set before FillHolidayList and UpdateStatus, which would otherwise
            ' return at once. UpdateStatus may run ComputeSchedule and redraw the chart.
            _updatingUi = True
            FillHolidayList()
            UpdateStatus()

            ' If a later tab is already showing, the state is marked as changed.
            If .TabControl1.SelectedIndex > 0 Then
                _pendingChanges = True
            End If

            ' The guard is cleared while tab 1 is selected, so guarded routines of this module
            ' return early if triggered meanwhile, and is set again afterwards.
            If embedded Then
                _updatingUi = False
                My.Forms.FLastgangGenerator.TabControl1.SelectedIndex = 1
                _updatingUi = True
            End If

            If Not embedded Then
                ' ShowDialog blocks until the form closes.
                .ShowDialog()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds ListView4 from _session.Holidays in calendar order, one checkable row per holiday,
    ''' with the check mark reflecting IsSelected.
    ''' </summary>
    Public Sub FillHolidayList()
        Dim month, day As Integer

        If Not _updatingUi Then Exit Sub

        ' The guard is cleared while rows are added, so guarded routines return early during the
        ' rebuild; it is set again at the end.
        _updatingUi = False
        With My.Forms.FLastgangGenerator.ListView4
            .Clear()
            .Columns.Clear()
            .CheckBoxes = True
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.DateColumn(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.NameColumn(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.WeekdayColumn(FormTextLoader.StepCounter))
            .Columns.Add(StringTable2.GetText(643471732))
            .Columns.Add(StringTable2.GetText(643471722))
            .Columns.Add(StringResources.PublicColumn(FormTextLoader.StepCounter))

            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Left
            .Columns(2).TextAlign = HorizontalAlignment.Left
            .Columns(3).TextAlign = HorizontalAlignment.Left
            .Columns(4).TextAlign = HorizontalAlignment.Left
            .Columns(5).TextAlign = HorizontalAlignment.Center

            For month = 1 To 12
                For day = 1 To 31
                    If _session.Holidays(month, day).IsHoliday Then
                        ' The hidden columns 3 and 4 hold the day and month as plain numbers.
                        ' SyncCheckedHolidays reads them back to find each row's cell, so their
                        ' positions must stay as they are.
                        With .Items.Add(Format(DateSerial(_session.Year, month, day), StringTable2.GetText(643471706)))
                            .SubItems.Add(_session.Holidays(month, day).HolidayName)
                            .SubItems.Add(Left(_session.Holidays(month, day).WeekdayName, 3) & StringTable2.GetText(643532695))
                            .SubItems.Add(CStr(DateSerial(_session.Year, month, day).Day))
                            .SubItems.Add(CStr(DateSerial(_session.Year, month, day).Month))
                            If _session.Holidays(month, day).IsPublic Then
                                .SubItems.Add(StringTable2.GetText(643471689))
                            Else
                                .SubItems.Add(String.Empty)
                            End If
                            .Checked = _session.Holidays(month, day).IsSelected
                        End With
                    End If
                Next
            Next

            ' Width -2 is the WinForms autosize value; 0 hides the day and month columns.
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2
            .Columns(3).Width = 0
            .Columns(4).Width = 0
            .Columns(5).Width = -2

            .Items(0).Selected = True
            _updatingUi = True
        End With
    End Sub

    ''' <summary>
    ''' Copies check marks from ListView4 back into Holidays(month, day).IsSelected, using the
    ''' hidden day and month sub-items written by FillHolidayList. Rows are visited 0 to Count - 1,
    ''' so an empty list changes nothing.
    ''' </summary>
    Public Sub SyncCheckedHolidays()
        Dim index As Integer
        With My.Forms.FLastgangGenerator.ListView4
            For index = 1 To .Items.Count
                _session.Holidays(CInt(.Items(index - 1).SubItems(4).Text), CInt(.Items(index - 1).SubItems(3).Text)).IsSelected = .Items(index - 1).Checked
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the vacation grid from Periods. The first month of a period starts at StartDay and
    ''' later months at 1; months before the last end at 31 and the last at EndDay. Example: day 20
    ''' of month 7 to day 5 of month 8 marks July 20 to 31 and August 1 to 5. A period whose
    ''' StartMonth comes after its EndMonth marks nothing.
    ''' </summary>
    Public Sub InitializeSlots()
        ReDim _session.VacationGrid(12, 31)

        Dim lastDay, month, firstDay, day, period As Integer

        For period = 1 To _session.VacationPeriodCount
            For month = _session.Periods(period).StartMonth To _session.Periods(period).EndMonth
                If month = _session.Periods(period).StartMonth Then
                    firstDay = _session.Periods(period).StartDay
                Else
                    firstDay = 1
                End If
                If month = _session.Periods(period).EndMonth Then
                    lastDay = _session.Periods(period).EndDay
                Else
                    ' For a 30-day month, day 31 is marked too; the computations only read days up
                    ' to the month's length.
                    lastDay = 31
                End If
                For day = firstDay To lastDay
                    _session.VacationGrid(month, day).IsVacation = True
                    _session.VacationGrid(month, day).Note = _session.Periods(period).Label
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads the item count for the current stage, sizes DatabaseLoader.Items to it, and fills each
    ''' entry with its id and five labels. A zero count shows a message and leaves Items as it was.
    ''' Errors are reported in a message box only.
    ''' </summary>
    Public Sub LoadLocationData()
        Dim index As Integer
        Dim command As SQLiteCommand
        Dim connection As New SQLiteConnection
        command = New SQLiteCommand
        connection.ConnectionString = Utilities2.ServerAddress
        Dim reader As SQLiteDataReader
        Dim column As Integer

        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643497061) & DatabaseHelper.ModeTitles(DatabaseHelper.StageIndex)
            reader = command.ExecuteReader
            ' The reader loop keeps the last row's value; the count is read from the first column.
            Do While reader.Read
                DatabaseLoader.ItemCount = reader.GetInt32(0)
            Loop
            reader.Close()

            If DatabaseLoader.ItemCount > 0 Then
                ReDim DatabaseLoader.Items(DatabaseLoader.ItemCount)
            Else
                MsgBox(StringResources.NoDataText(FormTextLoader.StepCounter), MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643497033) & DatabaseHelper.ModeTitles(DatabaseHelper.StageIndex) & StringTable2.GetText(643488233)
            reader = command.ExecuteReader
            Do While reader.Read
                index += 1
                DatabaseLoader.Items(index).Id = reader.GetInt32(0)
                ' Labels are 1-based and taken from columns 1 to 5, after the id in column 0.
                ReDim DatabaseLoader.Items(index)._labels(5)
                For column = 1 To 5
                    DatabaseLoader.Items(index)._labels(column) = reader.GetString(column)
                Next
            Loop
            reader.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the year and rebuilds WeekdayTable with Monday = 1 through Sunday = 7.
    ''' ComputeSchedule and CalculateAllocations index dayCounts with these numbers, so the table
    ''' must match the year before either runs.
    ''' </summary>
    Public Sub ApplyYear(ByVal year As Integer, ByVal reloadHolidays As Boolean)
        _session.Year = year
        ReDim _session.WeekdayTable(12, 31)

        Dim month, day As Integer

        For month = 1 To 12
            For day = 1 To 31
                ' DateSerial rolls day numbers past a month's end into the next month, so such
                ' cells receive that later date's weekday. The day loops elsewhere stop at the
                ' month's length.
                If IsDate(DateSerial(year, month, day)) Then
                    _session.WeekdayTable(month, day) = Weekday(DateSerial(year, month, day), FirstDayOfWeek.Monday)
                Else
                    _session.WeekdayTable(month, day) = 0
                End If
            Next
        Next

        ' Holidays depend on the year, so they are reloaded for the stored region with default
        ' selections.
        If reloadHolidays Then
            LoadHolidays(_session.Month, reloadHolidays)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds Holidays for one region and the session year; it is guarded by _updatingUi, and
    ''' stage 7 goes to the Czech tables. Holidays observed in the region are marked public;
    ''' holidays marked as excluded in the region are then added as non-public. With selectDefaults
    ''' the first kind are selected, the second deselected, and the list is redrawn. Without it,
    ''' every IsSelected stays False after the ReDim, ready for stored selections.
    ''' </summary>
    Public Sub LoadHolidays(ByVal region As Integer, ByVal selectDefaults As Boolean)
        Dim holidayDate As Date

        If Not _updatingUi Then Exit Sub

        If DatabaseHelper.StageIndex = 7 Then
            LoadCzechHolidays(region, selectDefaults)
        Else
            ' Month is reused to remember the region number.
            _session.Month = region
            ReDim _session.Holidays(12, 31)

            ' Each enum value is tested against the region; its date in the session year picks the
            ' cell.
            For Each holiday As GermanHolidays.Feiertage In [Enum].GetValues(GetType(GermanHolidays.Feiertage))
                If GermanHolidays.IsHolidayInRegion(holiday, CType(region, GermanHolidays.Region)) Then
                    holidayDate = GermanHolidays.GetHolidayDate(holiday, _session.Year)
                    _session.Holidays(holidayDate.Month, holidayDate.Day).IsHoliday = True
                    _session.Holidays(holidayDate.Month, holidayDate.Day).IsPublic = True
                    _session.Holidays(holidayDate.Month, holidayDate.Day).HolidayName = GermanHolidays.GetHolidayName(holiday)
                    If selectDefaults Then
                        _session.Holidays(holidayDate.Month, holidayDate.Day).IsSelected = True
                    End If
                    _session.Holidays(holidayDate.Month, holidayDate.Day).WeekdayName = WeekdayName(Weekday(holidayDate, FirstDayOfWeek.Monday), False)
                End If
            Next

            ' Runs after the first pass, so a date returned by both passes ends up non-public.
            For Each holiday As GermanHolidays.Feiertage In [Enum].GetValues(GetType(GermanHolidays.Feiertage))
                If GermanHolidays.IsHolidayExcludedInRegion(holiday, CType(region, GermanHolidays.Region)) Then
                    holidayDate = GermanHolidays.GetHolidayDate(holiday, _session.Year)
                    _session.Holidays(holidayDate.Month, holidayDate.Day).IsHoliday = True
                    _session.Holidays(holidayDate.Month, holidayDate.Day).IsPublic = False
                    _session.Holidays(holidayDate.Month, holidayDate.Day).HolidayName = GermanHolidays.GetHolidayName(holiday)
                    If selectDefaults Then
                        _session.Holidays(holidayDate.Month, holidayDate.Day).IsSelected = False
                    End If
                    _session.Holidays(holidayDate.Month, holidayDate.Day).WeekdayName = WeekdayName(Weekday(holidayDate, FirstDayOfWeek.Monday), False)
                End If
            Next

            If selectDefaults Then
                FillHolidayList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same layout as LoadHolidays for stage 7, but with a single pass, so every holiday it marks
    ''' is public. The enum values are iterated as GermanHolidays.Feiertage and cast back to
    ''' FeiertageCZ for date and name.
    ''' </summary>
    Public Sub LoadCzechHolidays(ByVal region As Integer, ByVal selectDefaults As Boolean)
        Dim holidayDate As Date

        If Not _updatingUi Then Exit Sub

        _session.Month = region
        ReDim _session.Holidays(12, 31)

        For Each holiday As GermanHolidays.Feiertage In [Enum].GetValues(GetType(CzechHolidays.FeiertageCZ))
            If CzechHolidays.IsCzechHolidayObserved(holiday, CType(region, GermanHolidays.Region)) Then
                holidayDate = CzechHolidays.GetCzechHolidayDate(CType(holiday, CzechHolidays.FeiertageCZ), _session.Year)
                _session.Holidays(holidayDate.Month, holidayDate.Day).IsHoliday = True
                _session.Holidays(holidayDate.Month, holidayDate.Day).IsPublic = True
                _session.Holidays(holidayDate.Month, holidayDate.Day).HolidayName = CzechHolidays.GetCzechHolidayName(CType(holiday, CzechHolidays.FeiertageCZ))
                If selectDefaults Then
                    _session.Holidays(holidayDate.Month, holidayDate.Day).IsSelected = True
                End If
                _session.Holidays(holidayDate.Month, holidayDate.Day).WeekdayName = WeekdayName(Weekday(holidayDate, FirstDayOfWeek.Monday), False)
            End If
        Next

        If selectDefaults Then
            FillHolidayList()
        End If
    End Sub

    ''' <summary>
    ''' Replaces _session with a fresh state. Id 0 gives built-in defaults. Any other id loads the
    ''' stored row and its child rows in fixed order: month weights, profiles with their day, month
    ''' and factor rows, rule groups with their hour, month and day rows, vacation periods, then
    ''' holidays.
    ''' </summary>
    Public Sub LoadSchedule(ByVal settingsId As Integer)
        _session = New SessionState

        Dim index As Integer
        Dim command As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim reader As SQLiteDataReader

        ' Defaults give weights 4 × 0.084 + 8 × 0.083 = 1.000, shares 0.2 / 0.7 / 0.05, thresholds
        ' 20 / 15 / 18 and the default layout. MonthEnabled is all False, and no profiles, groups,
        ' periods or holidays exist.
        If settingsId = 0 Then
            _session.Year = Year(Now)
            _session.Month = 12
            _session.UpperBound = 2100
            _session.AnnualTarget = 109200
            _session.UseManualShares = False
            _session.FirstShare = 0.2
            _session.RegionCode = StringTable2.GetText(643471681)
            _session.LocationIndex = 283
            _session.SecondShare = 0.7
            _session.ThirdShare = 0.05
            _session.ThresholdA = 20
            _session.ThresholdB = 15
            _session.ThresholdC = 18
            _session.UseProportional = False
            _session.Title = StringResources.DefaultTitle(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & Format(Now, StringTable2.GetText(643471669))
            _session.UseDefaultLayout = True
            _session.[Variant] = 1
            ReDim _session.Weights(12)
            For index = 1 To 4
                _session.Weights(index) = 0.084
            Next
            For index = 5 To 12
                _session.Weights(index) = 0.083
            Next
            ReDim _session.MonthEnabled(12)
        Else
            connection = New SQLiteConnection
            command = New SQLiteCommand
            connection.ConnectionString = Utilities2.TimeText
            connection.Open()

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643471658) & CStr(settingsId)
            reader = command.ExecuteReader
            index = 0
            ' Columns 0 to 19 are read by position. With several rows the last one wins; with
            ' none, the fresh state keeps its zero values.
            Do While reader.Read
                index += 1
                _session.SettingsId = reader.GetInt32(0)
                _session.Title = reader.GetString(1)
                _session.Year = reader.GetInt32(2)
                _session.Month = reader.GetInt32(3)
                ' The target is read as Double and rounded to Long.
                _session.AnnualTarget = CLng(reader.GetDouble(4))
                _session.UseManualShares = reader.GetBoolean(5)
                _session.FirstShare = reader.GetDouble(6)
                _session.SecondShare = reader.GetDouble(7)
                _session.ThirdShare = reader.GetDouble(8)
                _session.RegionCode = reader.GetString(9)
                _session.ThresholdA = reader.GetDouble(10)
                _session.ThresholdB = reader.GetDouble(11)
                _session.ThresholdC = reader.GetDouble(12)
                _session.UseProportional = reader.GetBoolean(13)
                _session.[Variant] = reader.GetInt32(14)
                _session.Description = reader.GetString(15)
                _session.Reference = reader.GetString(16)
                _session.LastModified = reader.GetDateTime(17)
                _session.UseDefaultLayout = reader.GetBoolean(18)
                _session.ModeIndex = reader.GetInt32(19)
            Loop
            reader.Close()

            ReDim _session.MonthEnabled(12)
            ReDim _session.Weights(12)

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643471865) & CStr(settingsId)
            reader = command.ExecuteReader
            ' Columns are month number, enabled flag and weight; months missing from the result
            ' stay False and 0.
            Do While reader.Read
                _session.MonthEnabled(reader.GetInt32(0)) = reader.GetBoolean(1)
                _session.Weights(reader.GetInt32(0)) = reader.GetDouble(2)
            Loop
            reader.Close()

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643471801) & CStr(settingsId)
            reader = command.ExecuteReader
            ' Profiles and groups are appended 1-based with ReDim Preserve. Their database ids are
            ' kept, so the child rows can be queried per profile or group.
            Do While reader.Read
                _session.ProfileCount += 1
                ReDim Preserve _session.Regions(_session.ProfileCount)
                _session.Regions(_session.ProfileCount).Code = reader.GetString(0)
                _session.Regions(_session.ProfileCount).Count = CLng(reader.GetDouble(1))
                _session.Regions(_session.ProfileCount).Rate = reader.GetDouble(2)
                _session.Regions(_session.ProfileCount).Category = reader.GetInt32(3)
                _session.Regions(_session.ProfileCount).Percent = reader.GetDouble(4)
                _session.Regions(_session.ProfileCount).Kind = reader.GetInt32(5)
                _session.Regions(_session.ProfileCount).IsActive = reader.GetBoolean(6)
                _session.Regions(_session.ProfileCount).ProfileId = reader.GetInt64(7)
            Loop
            reader.Close()

            ' Child arrays are sized first, so day types, months or hours without rows read False
            ' or 0; the first column of each child row is the index.
            For index = 1 To _session.ProfileCount
                ReDim _session.Regions(index).DayMask(7)
                ReDim _session.Regions(index).MonthMask(12)
                ReDim _session.Regions(index).Factors(7)

                command.Connection = connection
                command.CommandText = StringTable2.GetText(643471379) & CStr(_session.Regions(index).ProfileId)
                reader = command.ExecuteReader
                Do While reader.Read
                    _session.Regions(index).DayMask(reader.GetInt32(0)) = True
                Loop
                reader.Close()

                command.Connection = connection
                command.CommandText = StringTable2.GetText(643471577) & CStr(_session.Regions(index).ProfileId)
                reader = command.ExecuteReader
                Do While reader.Read
                    _session.Regions(index).MonthMask(reader.GetInt32(0)) = True
                Loop
                reader.Close()

                command.Connection = connection
                command.CommandText = StringTable2.GetText(643471527) & CStr(_session.Regions(index).ProfileId)
                reader = command.ExecuteReader
                Do While reader.Read
                    _session.Regions(index).Factors(reader.GetInt32(0)) = reader.GetDouble(1)
                Loop
                reader.Close()
            Next

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643472239) & CStr(settingsId)
            reader = command.ExecuteReader
            Do While reader.Read
                _session.RuleGroupCount += 1
                ReDim Preserve _session.Groups(_session.RuleGroupCount)
                _session.Groups(_session.RuleGroupCount).Name = reader.GetString(0)
                _session.Groups(_session.RuleGroupCount).Amount = reader.GetDouble(1)
                _session.Groups(_session.RuleGroupCount).FlagA = reader.GetBoolean(2)
                _session.Groups(_session.RuleGroupCount).FlagB = reader.GetBoolean(3)
                _session.Groups(_session.RuleGroupCount).FlagC = reader.GetBoolean(4)
                _session.Groups(_session.RuleGroupCount).GroupId = reader.GetInt64(5)
            Loop
            reader.Close()

            For index = 1 To _session.RuleGroupCount
                ReDim _session.Groups(index).Values(24)
                ReDim _session.Groups(index).ValueFlags(24)
                ReDim _session.Groups(index).MonthFlags(12)
                ReDim _session.Groups(index).Flags(7)

                command.Connection = connection
                command.CommandText = StringTable2.GetText(643472371) & CStr(_session.Groups(index).GroupId)
                reader = command.ExecuteReader
                Do While reader.Read
                    _session.Groups(index).Values(reader.GetInt32(0)) = reader.GetDouble(1)
                    _session.Groups(index).ValueFlags(reader.GetInt32(0)) = reader.GetBoolean(2)
                Loop
                reader.Close()

                command.Connection = connection
                command.CommandText = StringTable2.GetText(643472304) & CStr(_session.Groups(index).GroupId)
                reader = command.ExecuteReader
                Do While reader.Read
                    _session.Groups(index).MonthFlags(reader.GetInt32(0)) = True
                Loop
                reader.Close()

                command.Connection = connection
                command.CommandText = StringTable2.GetText(643471998) & CStr(_session.Groups(index).GroupId)
                reader = command.ExecuteReader
                Do While reader.Read
                    _session.Groups(index).Flags(reader.GetInt32(0)) = True
                Loop
                reader.Close()
            Next

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643471943) & CStr(settingsId)
            reader = command.ExecuteReader
            Do While reader.Read
                _session.VacationPeriodCount += 1
                ReDim Preserve _session.Periods(_session.VacationPeriodCount)
                _session.Periods(_session.VacationPeriodCount).Label = reader.GetString(0)
                _session.Periods(_session.VacationPeriodCount).StartDay = reader.GetInt32(1)
                _session.Periods(_session.VacationPeriodCount).StartMonth = reader.GetInt32(2)
                _session.Periods(_session.VacationPeriodCount).EndDay = reader.GetInt32(3)
                _session.Periods(_session.VacationPeriodCount).EndMonth = reader.GetInt32(4)
            Loop
            reader.Close()

            ' LoadHolidays only runs with the guard set, and with selectDefaults False it leaves
            ' every holiday unselected. Stored selections are applied only when the settings were
            ' saved under the current stage; otherwise the default selections are used.
            _updatingUi = True
            LoadHolidays(_session.Month, False)
            _updatingUi = False

            If _session.ModeIndex = DatabaseHelper.StageIndex Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643472104) & CStr(settingsId)
                reader = command.ExecuteReader
                Do While reader.Read
                    ' Column 1 is the month and column 0 the day.
                    _session.Holidays(reader.GetInt32(1), reader.GetInt32(0)).IsSelected = True
                Loop
                reader.Close()
            Else
                _updatingUi = True
                LoadHolidays(_session.Month, True)
                ' The guard is left False; RefreshView sets it again later.
                _updatingUi = False
            End If

            connection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Redraws ListView7 from Periods with start, end and label. Each date is prefixed with its
    ''' abbreviated Monday-first weekday name in the session year. Button53 and Button4 are then
    ''' disabled and UpdateStatus runs.
    ''' </summary>
    Public Sub RefreshPeriodList()
        Dim endName, startName As String
        Dim period As Integer

        With My.Forms.FLastgangGenerator.ListView7
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.FromColumn(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ToColumn(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.NameColumn(FormTextLoader.StepCounter))

            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Left
            .Columns(2).TextAlign = HorizontalAlignment.Left

            For period = 1 To _session.VacationPeriodCount
                startName = WeekdayName(Weekday(DateSerial(_session.Year, _session.Periods(period).StartMonth, _session.Periods(period).StartDay), FirstDayOfWeek.Monday), True, FirstDayOfWeek.Monday)
                endName = WeekdayName(Weekday(DateSerial(_session.Year, _session.Periods(period).EndMonth, _session.Periods(period).EndDay), FirstDayOfWeek.Monday), True, FirstDayOfWeek.Monday)

                With .Items.Add(startName & StringTable2.GetText(643472049) & Format(_session.Periods(period).StartDay, StringTable2.GetText(643501568)) & StringTable2.GetText(643532695) & Format(_session.Periods(period).StartMonth, StringTable2.GetText(643501568)) & StringTable2.GetText(643532695))
                    .SubItems.Add(endName & StringTable2.GetText(643472049) & Format(_session.Periods(period).EndDay, StringTable2.GetText(643501568)) & StringTable2.GetText(643532695) & Format(_session.Periods(period).EndMonth, StringTable2.GetText(643501568)) & StringTable2.GetText(643532695))
                    .SubItems.Add(_session.Periods(period).Label)
                End With
            Next

            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2

            My.Forms.FLastgangGenerator.Button53.Enabled = False
            My.Forms.FLastgangGenerator.Button4.Enabled = False
        End With

        UpdateStatus()
    End Sub

    ''' <summary>
    ''' Prepares FBetriebsferien for a new period in the given year, preset to days 27 to 31 of
    ''' December, and shows it modally.
    ''' </summary>
    Public Sub ShowDateRangeDialog(ByVal year As Integer)
        With My.Forms.FBetriebsferien
            .DatePicker1 = .DatePicker1

            ' The limits are first widened to a fixed span and then narrowed to the year.
            ' DateTimePicker rejects a MinDate above the current MaxDate, and the reverse, so
            ' narrowing straight from a previous year's range could fail.
            .DatePicker1.MinDate = DateSerial(1950, 1, 1)
            .DatePicker1.MaxDate = DateSerial(2050, 12, 31)

            .DatePicker2.MinDate = DateSerial(1950, 1, 1)
            .DatePicker2.MaxDate = DateSerial(2050, 12, 31)

            .DatePicker1.MinDate = DateSerial(year, 1, 1)
            .DatePicker1.MaxDate = DateSerial(year, 12, 31)

            .DatePicker2.MinDate = DateSerial(year, 1, 1)
            .DatePicker2.MaxDate = DateSerial(year, 12, 31)

            .DatePicker1.Value = DateSerial(year, 12, 27)
            .DatePicker2.Value = DateSerial(year, 12, 31)

            .TextBox1.Text = StringResources.DefaultPeriodName(FormTextLoader.StepCounter)
            .Label2.Text = StringTable2.GetText(643547201)

            .Text = StringResources.NewPeriodTitle(FormTextLoader.StepCounter)

            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Same dialog for an existing period. Label2 carries the period's 1-based index.
    ''' </summary>
    Public Sub EditPeriod(ByVal period As Integer, ByVal year As Integer)
        With My.Forms.FBetriebsferien
            .DatePicker1.MinDate = DateSerial(1950, 1, 1)
            .DatePicker1.MaxDate = DateSerial(2050, 12, 31)

            .DatePicker2.MinDate = DateSerial(1950, 1, 1)
            .DatePicker2.MaxDate = DateSerial(2050, 12, 31)

            ' The values are set while the wide limits are active and only then narrowed to the
            ' year, so they are accepted whatever the previous limits were.
            .DatePicker1.Value = DateSerial(year, _session.Periods(period).StartMonth, _session.Periods(period).StartDay)
            .DatePicker2.Value = DateSerial(year, _session.Periods(period).EndMonth, _session.Periods(period).EndDay)

            .DatePicker1.MinDate = DateSerial(year, 1, 1)
            .DatePicker1.MaxDate = DateSerial(year, 12, 31)

            .DatePicker2.MinDate = DateSerial(year, 1, 1)
            .DatePicker2.MaxDate = DateSerial(year, 12, 31)

            .TextBox1.Text = _session.Periods(period).Label
            .Label2.Text = CStr(period)

            .Text = StringResources.EditPeriodTitle(FormTextLoader.StepCounter)

            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Removes entry period (1-based) by shifting later entries down one place and shrinking the
    ''' array. With three periods, removing 1 copies 2 to 1 and 3 to 2, leaving two.
    ''' </summary>
    Public Sub RemoveVacationPeriod(ByVal period As Integer)
        Dim index As Integer

        If period < _session.VacationPeriodCount Then
            For index = period To _session.VacationPeriodCount - 1
                _session.Periods(index) = _session.Periods(index + 1)
            Next
        End If

        _session.VacationPeriodCount -= 1
        ReDim Preserve _session.Periods(_session.VacationPeriodCount)

        RefreshPeriodList()
    End Sub

    ''' <summary>
    ''' Writes the dialog's dates into Periods: 0 appends, any other value overwrites that entry.
    ''' Only day and month are kept; the year comes from the session. A start after the end shows a
    ''' message and changes nothing.
    ''' </summary>
    Public Sub SavePeriod(ByVal period As Integer)
        With My.Forms.FBetriebsferien
            If .DatePicker1.Value > .DatePicker2.Value Then
                MsgBox(StringResources.InvalidRangeText(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                Exit Sub
            End If
        End With

        Select Case period
            Case 0 'Neuer Eintrag
                _session.VacationPeriodCount += 1
                ReDim Preserve _session.Periods(_session.VacationPeriodCount)

                _session.Periods(_session.VacationPeriodCount).Label = My.Forms.FBetriebsferien.TextBox1.Text
                _session.Periods(_session.VacationPeriodCount).StartDay = My.Forms.FBetriebsferien.DatePicker1.Value.Day
                _session.Periods(_session.VacationPeriodCount).StartMonth = My.Forms.FBetriebsferien.DatePicker1.Value.Month
                _session.Periods(_session.VacationPeriodCount).EndDay = My.Forms.FBetriebsferien.DatePicker2.Value.Day
                _session.Periods(_session.VacationPeriodCount).EndMonth = My.Forms.FBetriebsferien.DatePicker2.Value.Month

            Case Else
                _session.Periods(period).Label = My.Forms.FBetriebsferien.TextBox1.Text
                _session.Periods(period).StartDay = My.Forms.FBetriebsferien.DatePicker1.Value.Day
                _session.Periods(period).StartMonth = My.Forms.FBetriebsferien.DatePicker1.Value.Month
                _session.Periods(period).EndDay = My.Forms.FBetriebsferien.DatePicker2.Value.Day
                _session.Periods(period).EndMonth = My.Forms.FBetriebsferien.DatePicker2.Value.Month
        End Select
    End Sub

    ''' <summary>
    ''' Forces the twelve month sliders to total 1000 permille. Checked months are locked; the
    ''' others move one permille at a time. The result is written back to the sliders, the percent
    ''' and amount labels, _session.Weights (permille / 1000), _session.MonthEnabled (the check
    ''' states) and AnnualTarget, and then UpdateStatus runs.
    ''' </summary>
    Public Sub BalanceMonthlyShares(ByVal changedMonth As Integer, ByVal annualTarget As Double)
        Dim maxValue, sum, candidateValue As Integer
        Dim locked(12) As Boolean
        Dim trackBars(0) As Control
        Dim checkBoxes(0) As Control
        Dim labels(0) As Control
        Dim sliders(0) As Control
        Dim focusTargets(0) As Control
        Dim candidate As Integer
        Dim values(12) As Integer
        Dim index As Integer
        Dim amount As Double

        For index = 1 To 12
            trackBars = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491475) & Format(index, StringTable2.GetText(643501568)), True)
            checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(index, StringTable2.GetText(643501568)), True)
            values(index) = CType(trackBars(0), TrackBar).Value
            sum += values(index)
            locked(index) = CType(checkBoxes(0), CheckBox).Checked
        Next

        ' When the total is too high, one is taken repeatedly from the largest unlocked month
        ' above 0, the earliest month on ties. Example: a sum of 1003 with unlocked months at 90
        ' and 85 takes the first through 89 and 88 to 87, and leaves 85 unchanged.
        Do While sum > 1000
            candidate = 0
            For index = 1 To 12
                If Not locked(index) And values(index) > 0 Then
                    If candidate = 0 Then
                        candidate = index
                        candidateValue = values(index)
                    ElseIf candidateValue < values(index) Then
                        candidate = index
                        candidateValue = values(index)
                    End If
                End If
            Next
            If candidate = 0 Then Exit Do
            values(candidate) -= 1
            sum -= 1
            If sum = 1000 Then Exit Do
        Loop

        ' When the total is too low, one is added to the smallest unlocked month below
        ' TrackBarSlot58's Maximum, again the earliest on ties.
        Do While sum < 1000
            candidate = 0
            For index = 1 To 12
                If Not locked(index) And values(index) < My.Forms.FLastgangGenerator.TrackBarSlot58.Maximum Then
                    If candidate = 0 Then
                        candidate = index
                        candidateValue = values(index)
                    ElseIf candidateValue > values(index) Then
                        candidate = index
                        candidateValue = values(index)
                    End If
                End If
            Next
            If candidate = 0 Then Exit Do
            values(candidate) += 1
            sum += 1
            If sum = 1000 Then Exit Do
        Loop

        ' When no unlocked month can absorb the difference, the whole remainder goes to
        ' changedMonth. A sum of 1012 with changedMonth at 100 leaves it at 88. Focus moves to
        ' LabelSlot49 and then to that month's slider.
        If sum <> 1000 Then
            My.Forms.FLastgangGenerator.LabelSlot49.Focus()
            values(changedMonth) -= sum - 1000
            focusTargets = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491475) & Format(changedMonth, StringTable2.GetText(643501568)), True)
            CType(focusTargets(0), TrackBar).Focus()
        End If

        For index = 1 To 12
            labels = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643553212) & Format(index, StringTable2.GetText(643501568)), True)
            labels(0) = CType(labels(0), Label)
            ' Percent label shows permille / 10, e.g. 84 → 8.4.
            labels(0).Text = Format(values(index) / 10, StringTable2.GetText(643501319))

            labels = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643552889) & Format(index, StringTable2.GetText(643501568)), True)
            labels(0) = CType(labels(0), Label)
            ' amount = permille × target / 1000, e.g. 84 × 109200 / 1000 = 9172.8, which picks the
            ' ≥ 1000 format. The top band shows the amount divided by a further 1000, with an
            ' extra suffix.
            amount = values(index) * annualTarget / 1000
            If amount >= 100000 Then
                labels(0).Text = Format(values(index) * annualTarget / 1000000.0, StringTable2.GetText(643547201) & StringTable.TextTable280(FormTextLoader.StepCounter))
            ElseIf amount >= 10000 Then
                labels(0).Text = Format(values(index) * annualTarget / 1000, StringTable2.GetText(643547201))
            ElseIf amount >= 1000 Then
                labels(0).Text = Format(values(index) * annualTarget / 1000, StringTable2.GetText(643530951))
            ElseIf amount >= 100 Then
                labels(0).Text = Format(values(index) * annualTarget / 1000, StringTable2.GetText(643547201))
            ElseIf amount >= 10 Then
                labels(0).Text = Format(values(index) * annualTarget / 1000, StringTable2.GetText(643515915))
            Else
                labels(0).Text = Format(values(index) * annualTarget / 1000, StringTable2.GetText(643512411))
            End If
        Next

        ' Same maximum rule as in RefreshView. Maximum is set before Value, so each value fits.
        For index = 1 To 12
            If maxValue < values(index) Then
                maxValue = Math.Min(values(index) + 100, 1000)
            End If
        Next
        maxValue = CInt(Math.Ceiling(maxValue / 100) * 100)

        For index = 1 To 12
            sliders = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491475) & Format(index, StringTable2.GetText(643501568)), True)
            CType(sliders(0), TrackBar).Maximum = maxValue
            CType(sliders(0), TrackBar).Value = values(index)
        Next

        ' The target is rounded to Long, and both session arrays are replaced by new ones.
        _session.AnnualTarget = CLng(annualTarget)
        ReDim _session.Weights(12)
        ReDim _session.MonthEnabled(12)
        For index = 1 To 12
            _session.Weights(index) = values(index) / 1000
            _session.MonthEnabled(index) = locked(index)
        Next

        UpdateStatus()
    End Sub

    ''' <summary>
    ''' Multiplies every hour by a random factor. The draw is accepted only when, in each month with
    ''' a positive target, every hour stays within ±tolerance of its unperturbed value; otherwise it
    ''' draws again with weaker factors. The accepted values are rescaled to AnnualTarget and
    ''' replace Allocation.
    ''' </summary>
    Public Sub SimulateTemperatures(ByVal tolerance As Double)
        Dim daysInMonth As Integer
        Dim hoursInYear As Integer
        Dim noise() As Double
        Dim total As Double
        Dim u1 As Double
        Dim month As Integer
        Dim factor As Double
        Dim u2 As Double
        Dim hour As Integer
        Dim day As Integer
        Dim values(,,) As Double
        Dim attempt As Integer
        Dim slot As Integer
        Dim generator As New Random

        ' attempt is raised before each draw, so the first draw uses exponent 1/2, the next 1/3
        ' and so on. Each retry pulls the factors closer to 1, which makes acceptance more likely.
        attempt = 1
        ReDim values(12, 31, 24)

        If IsLeapYear(_session.Year) Then
            hoursInYear = 8784
        Else
            hoursInYear = 8760
        End If
        ReDim noise(hoursInYear)

        Do
            ReDim noise(hoursInYear)
            attempt += 1
            For slot = 1 To hoursInYear
                u1 = generator.NextDouble
                u2 = generator.NextDouble
                ' Box–Muller turns two uniform numbers into a standard normal z. z ≥ 0 maps to 1 +
                ' z, z < 0 to 1 / (1 + |z|), so the factor is positive and symmetric on a ratio
                ' scale: z = 0.5 gives 1.5, z = -0.5 gives 1/1.5 ≈ 0.667. After the first root,
                ' 1.5 becomes ≈ 1.225.
                noise(slot) = Math.Cos(2 * Math.PI * u2) * Math.Sqrt(-2 * Math.Log(u1))
                If noise(slot) >= 0 Then
                    noise(slot) += 1
                Else
                    noise(slot) -= 1
                    noise(slot) = 1 / Math.Abs(noise(slot))
                End If
                noise(slot) = noise(slot) ^ (1 / attempt)
            Next

            slot = 0
            ReDim values(12, 31, 24)
            total = 0

            For month = 1 To 12
                Select Case month
                    Case 1, 3, 5, 7, 8, 10, 12
                        daysInMonth = 31
                    Case 4, 6, 9, 11
                        daysInMonth = 30
                    Case 2
                        If IsLeapYear(_session.Year) Then
                            daysInMonth = 29
                        Else
                            daysInMonth = 28
                        End If
                End Select

                ' slot follows the same calendar order as Records, one noise value per hour of the
                ' year.
                For day = 1 To daysInMonth
                    For hour = 1 To 24
                        slot += 1
                        values(month, day, hour) = _session.Allocation(month, day, hour)
                        values(month, day, hour) = values(month, day, hour) * noise(slot)
                        total += values(month, day, hour)
                    Next
                Next

                ' With tolerance 0.2, an hour of 10 must land between 8 and 12. One hour outside
                ' restarts the whole draw through Continue Do. Months with zero target are not
                ' checked.
                If _session.MonthTargets(month) > 0 Then
                    For day = 1 To daysInMonth
                        For hour = 1 To 24
                            If values(month, day, hour) > _session.Allocation(month, day, hour) * (1 + tolerance) Or values(month, day, hour) < _session.Allocation(month, day, hour) * (1 - tolerance) Then
                                Continue Do
                            End If
                        Next
                    Next
                End If
            Next

            Exit Do
        Loop

        ' Rescales so all hours add up to AnnualTarget. Cells past a month's end were zeroed by
        ' ReDim and stay 0.
        factor = total / _session.AnnualTarget
        For month = 1 To 12
            For day = 1 To 31
                For hour = 1 To 24
                    _session.Allocation(month, day, hour) = values(month, day, hour) / factor
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Derives the twelve month weights from day weights and the location's monthly values, sets
    ''' them on the sliders, and lets BalanceMonthlyShares store them. Any exception makes it return
    ''' False, which ComputeSchedule reports as a calculation failure.
    ''' </summary>
    Public Function CalculateAllocations() As Boolean
        Dim vacationFactor, holidayFactor As Double
        Dim maxValue, sum As Integer
        Dim daysInMonth(12) As Integer
        Dim month As Integer
        Dim shares(12) As Double
        Dim permille(12) As Integer
        Dim candidate As Integer
        Dim delta As Double
        Dim baseLoad(12) As Double
        Dim heatLoad(12) As Double
        Dim coolLoad(12) As Double
        Dim trackBars(0) As Control
        Dim checkBoxes(0) As Control
        Dim dayCounts(9) As Integer
        Dim day, dayType As Integer

        Try
            For month = 1 To 12
                checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(month, StringTable2.GetText(643501568)), True)
                CType(checkBoxes(0), CheckBox).Checked = False

                ' Day classes as in ComputeSchedule: 1 to 7 weekdays, 8 selected holidays, 9
                ' vacation days.
                ReDim dayCounts(9)

                Select Case month
                    Case 1, 3, 5, 7, 8, 10, 12
                        daysInMonth(month) = 31
                    Case 4, 6, 9, 11
                        daysInMonth(month) = 30
                    Case 2
                        If IsLeapYear(_session.Year) Then
                            daysInMonth(month) = 29
                        Else
                            daysInMonth(month) = 28
                        End If
                End Select

                For day = 1 To daysInMonth(month)
                    If _session.VacationGrid(month, day).IsVacation Then
                        dayCounts(9) += 1
                    ElseIf _session.Holidays(month, day).IsHoliday And _session.Holidays(month, day).IsSelected Then
                        dayCounts(8) += 1
                    Else
                        dayCounts(_session.WeekdayTable(month, day)) += 1
                    End If
                Next

                If dayCounts(8) > 0 Then
                    holidayFactor = _session.Coefficients(_session.PrimaryIndex(month), month) * _session.PrimaryRate(month)
                End If
                If dayCounts(9) > 0 Then
                    vacationFactor = _session.Coefficients(_session.SecondaryIndex(month), month) * _session.SecondaryRate(month)
                End If

                ' baseLoad is the month's summed day weight, not an average, so longer months and
                ' months with more heavily weighted days count more. Index 0 of the three arrays
                ' collects the yearly totals.
                For dayType = 1 To 7
                    baseLoad(month) += _session.Coefficients(dayType, month) * dayCounts(dayType)
                Next
                baseLoad(month) += holidayFactor * dayCounts(8)
                baseLoad(month) += vacationFactor * dayCounts(9)

                ' heatLoad applies when the month's value is at most ThresholdB and grows with
                ' ThresholdA minus the value. coolLoad applies when the value plus 5 exceeds
                ' ThresholdC. With defaults 20 / 15 / 18, a value of 5 gives heatLoad = 15 ×
                ' baseLoad and no coolLoad; a value of 16 gives no heatLoad and coolLoad = 3 ×
                ' baseLoad.
                If DatabaseLoader.MonthlyRecords(_session.LocationIndex)._monthly(month) <= _session.ThresholdB Then
                    heatLoad(month) = baseLoad(month) * (_session.ThresholdA - DatabaseLoader.MonthlyRecords(_session.LocationIndex)._monthly(month))
                End If
                If DatabaseLoader.MonthlyRecords(_session.LocationIndex)._monthly(month) + 5.0F > _session.ThresholdC Then
                    coolLoad(month) = baseLoad(month) * (DatabaseLoader.MonthlyRecords(_session.LocationIndex)._monthly(month) + 5.0F - _session.ThresholdC)
                End If

                baseLoad(0) += baseLoad(month)
                heatLoad(0) += heatLoad(month)
                coolLoad(0) += coolLoad(month)
            Next

            ' Share = base part × (1 − SecondShare − ThirdShare) + heat part × SecondShare + cool
            ' part × ThirdShare. Each part is the month's fraction of its yearly total, and a part
            ' whose total is 0 falls back to the base fraction. The shares add up to 1; with
            ' defaults the base part carries 0.25.
            For month = 1 To 12
                shares(month) = 0
                If baseLoad(0) > 0 Then
                    shares(month) += baseLoad(month) / baseLoad(0) * (1 - _session.SecondShare - _session.ThirdShare)
                End If
                If heatLoad(0) > 0 Then
                    shares(month) += heatLoad(month) / heatLoad(0) * _session.SecondShare
                Else
                    shares(month) += baseLoad(month) / baseLoad(0) * _session.SecondShare
                End If
                If coolLoad(0) > 0 Then
                    shares(month) += coolLoad(month) / coolLoad(0) * _session.ThirdShare
                Else
                    shares(month) += baseLoad(month) / baseLoad(0) * _session.ThirdShare
                End If
                ' Rounded to permille; rounding can leave the sum a few permille off 1000.
                permille(month) = CInt(Math.Round(shares(month) * 1000))
                sum += permille(month)
            Next

            ' Largest-remainder correction runs until the sum is 1000. Below 1000, the month whose
            ' share exceeds its rounded value most gets one more; above 1000, the month most below
            ' loses one. Twelve equal shares of 1/12 round to 83 each (996); months 1 to 4 are
            ' raised in turn, giving 84 for them and 83 for the rest, the built-in default
            ' weights.
            Do While sum <> 1000
                Select Case sum
                    Case Is < 1000
                        candidate = 0
                        delta = 0
                        For month = 1 To 12
                            If shares(month) > permille(month) / 1000 Then
                                If candidate = 0 Then
                                    candidate = month
                                    delta = shares(month) - permille(month) / 1000
                                ElseIf shares(month) - permille(month) / 1000 > delta Then
                                    candidate = month
                                    delta = shares(month) - permille(month) / 1000
                                End If
                            End If
                        Next
                        permille(candidate) += 1
                    Case Is > 1000
                        candidate = 0
                        delta = 0
                        For month = 1 To 12
                            If shares(month) < permille(month) / 1000 Then
                                If candidate = 0 Then
                                    candidate = month
                                    delta = permille(month) / 1000 - shares(month)
                                ElseIf permille(month) / 1000 - shares(month) > delta Then
                                    candidate = month
                                    delta = permille(month) / 1000 - shares(month)
                                End If
                            End If
                        Next
                        permille(candidate) -= 1
                End Select

                sum = 0
                For month = 1 To 12
                    sum += permille(month)
                Next
            Loop

            For month = 1 To 12
                If maxValue < permille(month) Then
                    maxValue = Math.Min(permille(month) + 100, 1000)
                End If
            Next
            maxValue = CInt(Math.Ceiling(maxValue / 100) * 100)

            ' All boxes are checked so BalanceMonthlyShares treats every month as locked and only
            ' stores and displays the values. Because it copies the check states, MonthEnabled
            ' becomes True for every month, even though the boxes are cleared again afterwards.
            For month = 1 To 12
                trackBars = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491475) & Format(month, StringTable2.GetText(643501568)), True)
                CType(trackBars(0), TrackBar).Maximum = maxValue
                CType(trackBars(0), TrackBar).Value = permille(month)
                checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(month, StringTable2.GetText(643501568)), True)
                CType(checkBoxes(0), CheckBox).Checked = True
            Next

            BalanceMonthlyShares(1, CDbl(My.Forms.FLastgangGenerator.TextBox22.Text))

            For month = 1 To 12
                checkBoxes = My.Forms.FLastgangGenerator.Controls.Find(StringTable2.GetText(643491491) & Format(month, StringTable2.GetText(643501568)), True)
                CType(checkBoxes(0), CheckBox).Checked = False
            Next
        Catch
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Resolves a postal code for the current stage into _session.RegionCode,
    ''' _session.LocationIndex and the labels Label6 and Label42. A code of the wrong length clears
    ''' the labels and sets RegionCode to "0" and LocationIndex to 0, which UpdateStatus reports as
    ''' a missing location in default layout. An unknown code only clears the labels and leaves the
    ''' session values unchanged.
    ''' </summary>
    Public Sub LookupLocation(ByVal postalCode As String)
        Dim count, codeLength, locationIndex As Integer
        Dim command As SQLiteCommand
        Dim labelConnection As New SQLiteConnection
        Dim serverConnection As New SQLiteConnection
        command = New SQLiteCommand
        Dim reader As SQLiteDataReader

        With My.Forms.FLastgangGenerator
            ' Expected length per stage. Stages not listed keep 0, so any non-empty code fails the
            ' length test.
            Select Case DatabaseHelper.StageIndex
                Case 1, 4
                    codeLength = 5
                Case 5, 6
                    codeLength = 4
                Case 7
                    codeLength = 6
            End Select

            If postalCode = String.Empty Or Len(postalCode) <> codeLength Then
                .Label6.Text = String.Empty
                .Label42.Text = String.Empty
                _session.RegionCode = CStr(0)
                _session.LocationIndex = 0
            Else
                labelConnection.ConnectionString = Utilities2.LabelText
                serverConnection.ConnectionString = Utilities2.ServerAddress

                Try
                    ' Stages 4 to 7 query the ServerAddress database; the other stages use the
                    ' LabelText one.
                    Select Case DatabaseHelper.StageIndex
                        Case 4, 5, 6, 7
                            serverConnection.Open()
                            command.Connection = serverConnection
                        Case Else
                            labelConnection.Open()
                            command.Connection = labelConnection
                    End Select

                    ' Single quotes are doubled before the code is put into the command text. The
                    ' first query returns a count, the second the location index and name; with
                    ' several rows the last one wins.
                    command.CommandText = StringTable2.GetText(643497061) & DatabaseHelper.ModeHints(DatabaseHelper.StageIndex) & StringTable2.GetText(643472043) & Replace(postalCode, "'", "''") & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    Do While reader.Read
                        count = reader.GetInt32(0)
                    Loop
                    reader.Close()

                    ' Both connections are closed after the count, and the needed one is reopened
                    ' for the second query.
                    If count > 0 Then
                        labelConnection.Close()
                        serverConnection.Close()
                    Else
                        .Label6.Text = String.Empty
                        .Label42.Text = String.Empty
                        labelConnection.Close()
                        serverConnection.Close()
                        Exit Sub
                    End If

                    Select Case DatabaseHelper.StageIndex
                        Case 4, 5, 6, 7
                            serverConnection.Open()
                            command.Connection = serverConnection
                        Case Else
                            labelConnection.Open()
                            command.Connection = labelConnection
                    End Select

                    command.CommandText = StringTable2.GetText(643472020) & DatabaseHelper.ModeHints(DatabaseHelper.StageIndex) & StringTable2.GetText(643472043) & Replace(postalCode, "'", "''") & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    Do While reader.Read
                        locationIndex = reader.GetInt32(0)
                        .Label6.Text = reader.GetString(1)
                    Loop
                    reader.Close()

                    ' The second label comes from DatabaseLoader.MonthlyRecords at the found
                    ' index, the same array CalculateAllocations reads its monthly values from.
                    .Label42.Text = DatabaseLoader.MonthlyRecords(locationIndex).Name
                    _session.RegionCode = postalCode
                    _session.LocationIndex = locationIndex
                Catch ex As Exception
                    .Label6.Text = String.Empty
                    .Label42.Text = String.Empty
                    labelConnection.Close()
                    serverConnection.Close()
                End Try

                labelConnection.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes _session under a settings id in this order: the main row, month weights, vacation
    ''' periods, selected holidays, profiles with their day, factor and month rows, then rule groups
    ''' with their day, hour and month rows. Each batch of parameterized executions runs between
    ''' BeginTransaction and Commit. Progress moves in 15 steps, matching the 15 increments below.
    ''' </summary>
    Public Sub SaveSchedule(ByVal interactive As Boolean, ByVal asNew As Boolean)
        Dim settingsId, groupRowCount, profileRowCount, profileKey, groupKey As Integer
        Dim command As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim month As Integer
        Dim reader As SQLiteDataReader
        Dim transaction As SQLiteTransaction
        Dim day As Integer
        Dim title As String = _session.Title
        Dim groupRows() As Long
        Dim profileRows() As Long
        Dim period, index, profileIndex, factor, hour, groupIndex As Integer

        ' Interactive saves read the form first and then ask: 1 keeps the current id, 2 takes a
        ' new id with the entered title, 3 cancels.
        If interactive Then
            ReadInputs()
            ShowSaveDialog()
            Select Case _currentAction
                Case 1
                    settingsId = _session.SettingsId
                Case 2
                    settingsId = 0
                    title = _currentActionText
                Case 3
                    Exit Sub
            End Select
        End If

        ' When interactive is False, settingsId keeps its initial 0, so a non-interactive save and
        ' an asNew save both get a new id from GetActiveYear.
        If asNew Then
            settingsId = 0
        End If

        If settingsId = 0 Then
            ' GetActiveYear also stores the returned id in _session.SettingsId.
            settingsId = GetActiveYear()
        End If

        connection = New SQLiteConnection
        command = New SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText

        Try
            My.Forms.FLastgangGenerator.ProgressBar1.Visible = True
            My.Forms.FLastgangGenerator.ProgressBar1.Minimum = 0
            My.Forms.FLastgangGenerator.ProgressBar1.Maximum = 15
            My.Forms.FLastgangGenerator.ProgressBar1.Value = 0

            connection.Open()
            command.Connection = connection

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            ' DoEvents and a short sleep let the form repaint the progress bar between steps; the
            ' same pattern follows every step.
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            ' Text fields are embedded with single quotes doubled. Numbers are formatted, and one
            ' string-table text is swapped for another by Replace. Booleans go through CByte,
            ' which gives 255 for True and 0 for False. The settings id comes last.
            command.CommandText = StringTable2.GetText(643472755) & Replace(title, "'", "''") & _
                                  StringTable2.GetText(643472716) & CStr(_session.Year) & _
                                  StringTable2.GetText(643472700) & CStr(_session.Month) & _
                                  StringTable2.GetText(643472682) & CStr(_session.AnnualTarget) & _
                                  StringTable2.GetText(643472659) & CStr(CByte(_session.UseManualShares)) & _
                                  StringTable2.GetText(643472885) & Replace(Format(_session.FirstShare, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                  StringTable2.GetText(643472866) & Replace(Format(_session.SecondShare, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                  StringTable2.GetText(643472836) & Replace(Format(_session.ThirdShare, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                  StringTable2.GetText(643472809) & Replace(_session.RegionCode, "'", "''") & _
                                  StringTable2.GetText(643472798) & CStr(_session.ThresholdA) & _
                                  StringTable2.GetText(643472773) & CStr(_session.ThresholdB) & _
                                  StringTable2.GetText(643472499) & CStr(_session.ThresholdC) & _
                                  StringTable2.GetText(643472472) & CStr(CByte(_session.UseProportional)) & _
                                  StringTable2.GetText(643472455) & CStr(_session.[Variant]) & _
                                  StringTable2.GetText(643472436) & Format(Now, StringTable2.GetText(643514136)) & _
                                  StringTable2.GetText(643472404) & Replace(_session.Description, "'", "''") & _
                                  StringTable2.GetText(643472389) & Replace(_session.Reference, "'", "''") & _
                                  StringTable2.GetText(643472630) & CStr(CByte(_session.UseDefaultLayout)) & _
                                  StringTable2.GetText(643472598) & CStr(_session.ModeIndex) & _
                                  StringTable2.GetText(643509367) & CStr(settingsId) & _
                                  StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            ' Commands keyed by settingsId come before each re-write of child rows; CopySettings
            ' runs the same command texts.
            command.CommandText = StringTable2.GetText(643472577) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            transaction = connection.BeginTransaction()
            command.CommandText = StringTable2.GetText(643472531)
            For month = 1 To 12
                ' The named parameters are added on every pass of the loop, once per row.
                command.Parameters.AddWithValue(StringTable2.GetText(643473201), CStr(settingsId))
                command.Parameters.AddWithValue(StringTable2.GetText(643473191), CStr(month))
                command.Parameters.AddWithValue(StringTable2.GetText(643473178), CStr(CByte(_session.MonthEnabled(month))))
                command.Parameters.AddWithValue(StringTable2.GetText(643473167), Replace(Format(_session.Weights(month), StringTable2.GetText(643513917)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)))
                command.ExecuteNonQuery()
            Next
            transaction.Commit()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            command.CommandText = StringTable2.GetText(643473155) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            transaction = connection.BeginTransaction()
            command.CommandText = StringTable2.GetText(643473356)
            For period = 1 To _session.VacationPeriodCount
                command.Parameters.AddWithValue(StringTable2.GetText(643473201), CStr(settingsId))
                command.Parameters.AddWithValue(StringTable2.GetText(643472955), _session.Periods(period).Label)
                command.Parameters.AddWithValue(StringTable2.GetText(643472943), CStr(_session.Periods(period).StartDay))
                command.Parameters.AddWithValue(StringTable2.GetText(643472927), CStr(_session.Periods(period).StartMonth))
                command.Parameters.AddWithValue(StringTable2.GetText(643472905), CStr(_session.Periods(period).EndDay))
                command.Parameters.AddWithValue(StringTable2.GetText(643473151), CStr(_session.Periods(period).EndMonth))
                command.ExecuteNonQuery()
            Next
            transaction.Commit()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            command.CommandText = StringTable2.GetText(643473135) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            transaction = connection.BeginTransaction()
            command.CommandText = StringTable2.GetText(643473085)
            For month = 1 To 12
                For day = 1 To 31
                    ' Only selected holidays are written. LoadSchedule restores them only when the
                    ' stored ModeIndex matches the stage.
                    If _session.Holidays(month, day).IsSelected Then
                        command.Parameters.AddWithValue(StringTable2.GetText(643473201), CStr(settingsId))
                        command.Parameters.AddWithValue(StringTable2.GetText(643469682), CStr(day))
                        command.Parameters.AddWithValue(StringTable2.GetText(643473191), CStr(month))
                        command.ExecuteNonQuery()
                    End If
                Next
            Next
            transaction.Commit()

            ReDim profileRows(0)

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            ' Ids of the stored profiles for this settings id are collected first. Three commands
            ' then run per id, and one more keyed by settingsId, before the current profiles are
            ' written.
            command.CommandText = StringTable2.GetText(643469671) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            Do While reader.Read
                profileRowCount += 1
                ReDim Preserve profileRows(profileRowCount)
                profileRows(profileRowCount) = reader.GetInt64(0)
            Loop
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            For index = 1 To profileRowCount
                command.CommandText = StringTable2.GetText(643469617) & CStr(profileRows(index)) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                command.CommandText = StringTable2.GetText(643469570) & CStr(profileRows(index)) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                command.CommandText = StringTable2.GetText(643469778) & CStr(profileRows(index)) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()
            Next

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            command.CommandText = StringTable2.GetText(643469725) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            For profileIndex = 1 To _session.ProfileCount
                command.CommandText = StringTable2.GetText(643469430) & CStr(settingsId) & _
                                      StringTable2.GetText(643497360) & Replace(_session.Regions(profileIndex).Code, "'", "''") & _
                                      StringTable2.GetText(643497360) & Replace(Format(_session.Regions(profileIndex).Count, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                      StringTable2.GetText(643497360) & Replace(Format(_session.Regions(profileIndex).Rate, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                      StringTable2.GetText(643497360) & CStr(_session.Regions(profileIndex).Category) & _
                                      StringTable2.GetText(643497360) & Replace(Format(_session.Regions(profileIndex).Percent, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                      StringTable2.GetText(643497360) & CStr(_session.Regions(profileIndex).Kind) & _
                                      StringTable2.GetText(643497360) & CStr(CByte(_session.Regions(profileIndex).IsActive)) & _
                                      StringTable2.GetText(643510001)
                reader = command.ExecuteReader
                reader.Close()

                ' Reads a key with the same command text GetActiveYear uses; this profile's day,
                ' factor and month rows are written with it.
                command.CommandText = StringTable2.GetText(643497354)
                reader = command.ExecuteReader
                Do While reader.Read
                    profileKey = reader.GetInt32(0)
                Loop
                reader.Close()

                transaction = connection.BeginTransaction()
                command.CommandText = StringTable2.GetText(643469511)
                ' Only flagged day types and months are written, and LoadSchedule's False default
                ' recreates the rest; all seven factors are always written.
                For day = 1 To 7
                    If _session.Regions(profileIndex).DayMask(day) Then
                        command.Parameters.AddWithValue(StringTable2.GetText(643470205), CStr(profileKey))
                        command.Parameters.AddWithValue(StringTable2.GetText(643473178), CStr(day))
                        command.ExecuteNonQuery()
                    End If
                Next
                transaction.Commit()

                transaction = connection.BeginTransaction()
                command.CommandText = StringTable2.GetText(643470192)
                For factor = 1 To 7
                    command.Parameters.AddWithValue(StringTable2.GetText(643470205), CStr(profileKey))
                    command.Parameters.AddWithValue(StringTable2.GetText(643469682), CStr(factor))
                    command.Parameters.AddWithValue(StringTable2.GetText(643473167), Replace(Format(_session.Regions(profileIndex).Factors(factor), StringTable2.GetText(643513917)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)))
                    command.ExecuteNonQuery()
                Next
                transaction.Commit()

                transaction = connection.BeginTransaction()
                command.CommandText = StringTable2.GetText(643470118)
                For month = 1 To 12
                    If _session.Regions(profileIndex).MonthMask(month) Then
                        command.Parameters.AddWithValue(StringTable2.GetText(643470205), CStr(profileKey))
                        command.Parameters.AddWithValue(StringTable2.GetText(643473191), CStr(month))
                        command.ExecuteNonQuery()
                    End If
                Next
                transaction.Commit()
            Next

            ReDim groupRows(0)

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            ' Same collect-then-run pattern for rule groups as for profiles.
            command.CommandText = StringTable2.GetText(643470302) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            Do While reader.Read
                groupRowCount += 1
                ReDim Preserve groupRows(groupRowCount)
                groupRows(groupRowCount) = reader.GetInt64(0)
            Loop
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            For index = 1 To groupRowCount
                command.CommandText = StringTable2.GetText(643470248) & CStr(groupRows(index)) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                command.CommandText = StringTable2.GetText(643469940) & CStr(groupRows(index)) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                command.CommandText = StringTable2.GetText(643469892) & CStr(groupRows(index)) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()
            Next

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            command.CommandText = StringTable2.GetText(643469847) & CStr(settingsId) & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            reader.Close()

            My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)

            For groupIndex = 1 To _session.RuleGroupCount
                command.CommandText = StringTable2.GetText(643470056) & CStr(settingsId) & _
                                      StringTable2.GetText(643497360) & Replace(_session.Groups(groupIndex).Name, "'", "''") & _
                                      StringTable2.GetText(643497360) & Replace(Format(_session.Groups(groupIndex).Amount, StringTable2.GetText(643512411)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & _
                                      StringTable2.GetText(643497360) & CStr(CByte(_session.Groups(groupIndex).FlagA)) & _
                                      StringTable2.GetText(643497360) & CStr(CByte(_session.Groups(groupIndex).FlagB)) & _
                                      StringTable2.GetText(643497360) & CStr(CByte(_session.Groups(groupIndex).FlagC)) & _
                                      StringTable2.GetText(643510001)
                reader = command.ExecuteReader
                reader.Close()

                command.CommandText = StringTable2.GetText(643497354)
                reader = command.ExecuteReader
                Do While reader.Read
                    groupKey = reader.GetInt32(0)
                Loop
                reader.Close()

                ' Day types and months are written only when flagged; all 24 hour values are
                ' written, each with its flag.
                transaction = connection.BeginTransaction()
                command.CommandText = StringTable2.GetText(643470697)
                For day = 1 To 7
                    If _session.Groups(groupIndex).Flags(day) Then
                        command.Parameters.AddWithValue(StringTable2.GetText(643470630), CStr(groupKey))
                        command.Parameters.AddWithValue(StringTable2.GetText(643469682), CStr(day))
                        command.ExecuteNonQuery()
                    End If
                Next
                transaction.Commit()

                transaction = connection.BeginTransaction()
                command.CommandText = StringTable2.GetText(643470613)
                For hour = 1 To 24
                    command.Parameters.AddWithValue(StringTable2.GetText(643470630), CStr(groupKey))
                    command.Parameters.AddWithValue(StringTable2.GetText(643470776), CStr(hour))
                    command.Parameters.AddWithValue(StringTable2.GetText(643473167), Replace(Format(_session.Groups(groupIndex).Values(hour), StringTable2.GetText(643513917)), StringTable2.GetText(643498903), StringTable2.GetText(643532695)))
                    command.Parameters.AddWithValue(StringTable2.GetText(643473178), CStr(CByte(_session.Groups(groupIndex).ValueFlags(hour))))
                    command.ExecuteNonQuery()
                Next
                transaction.Commit()

                transaction = connection.BeginTransaction()
                command.CommandText = StringTable2.GetText(643470766)
                For month = 1 To 12
                    If _session.Groups(groupIndex).MonthFlags(month) Then
                        command.Parameters.AddWithValue(StringTable2.GetText(643470630), CStr(groupKey))
                        command.Parameters.AddWithValue(StringTable2.GetText(643473191), CStr(month))
                        command.ExecuteNonQuery()
                    End If
                Next
                transaction.Commit()
            Next

            My.Forms.FLastgangGenerator.ProgressBar1.Value = My.Forms.FLastgangGenerator.ProgressBar1.Maximum
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(5)
            My.Forms.FLastgangGenerator.ProgressBar1.Visible = False
        Catch ex As Exception
            MsgBox(StringTable2.GetText(643470438), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
            Exit Sub
        End Try

        ' Success clears the pending flag, stamps LastModified and reloads the settings list.
        connection.Close()
        _pendingChanges = False
        _session.LastModified = Now
        RefreshSettingsView()

        If interactive Then
            MsgBox(StringResources.SavedTextStart(FormTextLoader.StepCounter) & StringTable2.GetText(643501428) & _session.Title & StringTable2.GetText(643501423) & StringResources.SavedTextEnd(FormTextLoader.StepCounter), MsgBoxStyle.Information, My.Forms.Hauptform.Text)
        End If
    End Sub

    ''' <summary>
    ''' Runs one command, then reads an id from the first column of a second command (last row wins)
    ''' into _session.SettingsId and returns it. On error, the previous _session.SettingsId is
    ''' returned.
    ''' </summary>
    Public Function GetActiveYear() As Integer
        Dim command As SQLiteCommand
        Dim connection As New SQLiteConnection
        command = New SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLiteDataReader

        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643470402)
            reader = command.ExecuteReader
            reader.Close()

            command.CommandText = StringTable2.GetText(643497354)
            reader = command.ExecuteReader
            Do While reader.Read
                _session.SettingsId = reader.GetInt32(0)
            Loop
            reader.Close()
        Catch ex As Exception
            MsgBox(StringTable2.GetText(643470358), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try

        connection.Close()
        Return _session.SettingsId
    End Function

    ''' <summary>
    ''' Fills _savedSettings from a count query and a list query. With a zero count it returns early
    ''' and leaves the previous array in place.
    ''' </summary>
    Public Sub LoadSettingsList()
        Dim index As Integer
        Dim command As SQLiteCommand
        Dim connection As New SQLiteConnection
        command = New SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLiteDataReader

        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643470578)
            reader = command.ExecuteReader
            Do While reader.Read
                _savedSettingsCount = reader.GetInt32(0)
            Loop
            reader.Close()

            If _savedSettingsCount > 0 Then
                ReDim _savedSettings(_savedSettingsCount)
            Else
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection
            command.CommandText = StringTable2.GetText(643470517)
            reader = command.ExecuteReader
            ' Entries are 1-based in query order.
            Do While reader.Read
                index += 1
                _savedSettings(index).SettingsId = reader.GetInt32(0)
                _savedSettings(index).Title = reader.GetString(1)
                _savedSettings(index).Description = reader.GetString(2)
                _savedSettings(index).Reference = reader.GetString(3)
                _savedSettings(index).LastModified = reader.GetDateTime(4)
                _savedSettings(index).AnnualTarget = CLng(reader.GetDouble(5))
                _savedSettings(index).[Variant] = reader.GetInt32(6)
                _savedSettings(index).ModeIndex = reader.GetInt32(7)
            Loop
            reader.Close()
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try

        ' The first two entries are handed to DatabaseHelper.SaveStageRecord when their
        ' modification year lies before the year in the condition and their ModeIndex or ModeCount
        ' differs from the current stage or step; the second only when it exists.
        If Year(_savedSettings(1).LastModified) < 2022 And (DatabaseHelper.StageIndex <> _savedSettings(1).ModeIndex Or FormTextLoader.StepCounter <> _savedSettings(1).ModeCount) Then
            DatabaseHelper.SaveStageRecord(1)
        End If
        If _savedSettingsCount > 1 AndAlso (Year(_savedSettings(2).LastModified) < 2022 And (DatabaseHelper.StageIndex <> _savedSettings(2).ModeIndex Or FormTextLoader.StepCounter <> _savedSettings(2).ModeCount)) Then
            DatabaseHelper.SaveStageRecord(2)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list and redraws ListView5. The sorter is detached while rows are added and
    ''' attached again afterwards, followed by one initial sort.
    ''' </summary>
    Public Sub RefreshSettingsView()
        LoadSettingsList()

        Dim index As Integer

        With My.Forms.FLastgangGenerator.ListView5
            .ListViewItemSorter = Nothing
            _sortComparer = Nothing

            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            ' Columns 1, 6, 7 and 9 are hidden (width 0). Column 1 holds the list index; 6, 7 and
            ' 9 hold differently formatted copies of the modification time, id and target, which
            ' SortList sorts on instead of the visible columns 5, 0 and 8.
            .Columns.Add(StringResources.IdHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.IdHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.TitleHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.DescriptionHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ReferenceHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ModifiedHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringTable2.GetText(643471149))
            .Columns.Add(StringTable2.GetText(643471118))
            .Columns.Add(StringResources.TargetHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringTable2.GetText(643471345))
            .Columns.Add(StringResources.VariantHeader(FormTextLoader.StepCounter))

            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Left
            .Columns(2).TextAlign = HorizontalAlignment.Left
            .Columns(3).TextAlign = HorizontalAlignment.Left
            .Columns(4).TextAlign = HorizontalAlignment.Left
            .Columns(5).TextAlign = HorizontalAlignment.Center
            .Columns(6).TextAlign = HorizontalAlignment.Left
            .Columns(7).TextAlign = HorizontalAlignment.Left
            .Columns(8).TextAlign = HorizontalAlignment.Right
            .Columns(9).TextAlign = HorizontalAlignment.Left
            .Columns(10).TextAlign = HorizontalAlignment.Center

            For index = 1 To _savedSettingsCount
                With .Items.Add(CStr(_savedSettings(index).SettingsId))
                    .SubItems.Add(CStr(index))
                    .SubItems.Add(_savedSettings(index).Title)
                    .SubItems.Add(_savedSettings(index).Description)
                    .SubItems.Add(_savedSettings(index).Reference)
                    .SubItems.Add(Format(_savedSettings(index).LastModified, StringTable2.GetText(643471311)) & StringTable2.GetText(643529776) & StringResources.ClockSuffix(FormTextLoader.StepCounter))
                    .SubItems.Add(Format(_savedSettings(index).LastModified, StringTable2.GetText(643514136)))
                    .SubItems.Add(Format(_savedSettings(index).SettingsId, StringTable2.GetText(643471284)))
                    .SubItems.Add(Format(_savedSettings(index).AnnualTarget, StringTable2.GetText(643471273)))
                    .SubItems.Add(Format(_savedSettings(index).AnnualTarget, StringTable2.GetText(643471259)))
                    If _savedSettings(index).[Variant] = 1 Then
                        .SubItems.Add(StringResources.VariantOneName(FormTextLoader.StepCounter))
                    Else
                        .SubItems.Add(StringResources.VariantTwoName(FormTextLoader.StepCounter))
                    End If
                End With
            Next

            .Columns(0).Width = -2
            .Columns(1).Width = 0
            .Columns(2).Width = -2
            .Columns(3).Width = -2
            .Columns(4).Width = -2
            .Columns(5).Width = -2
            .Columns(6).Width = 0
            .Columns(7).Width = 0
            .Columns(8).Width = -2
            .Columns(9).Width = 0
            .Columns(10).Width = -2

            ' The first row is selected only when the list is not empty.
            If .Items.Count > 0 Then
                .Items(0).Selected = True
            End If

            _sortComparer = New ListViewItemSorter
            .ListViewItemSorter = _sortComparer
            ' The initial sort on column 5 maps to hidden column 6, in descending order.
            SortList(5, True)

            My.Forms.FLastgangGenerator.Button8.Enabled = False
            My.Forms.FLastgangGenerator.Button9.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Runs, for the stored entry at settingsIndex, the command texts SaveSchedule runs before
    ''' writing child rows, plus one more first, then reloads the list. The active settings are
    ''' refused with a message, and confirm asks first. Progress moves in 10 steps.
    ''' </summary>
    Public Sub CopySettings(ByVal settingsIndex As Integer, ByVal confirm As Boolean)
        Dim groupRowCount, profileRowCount As Integer
        Dim command As SQLiteCommand
        Dim connection As New SQLiteConnection
        command = New SQLiteCommand
        Dim reader As SQLiteDataReader
        Dim groupRows() As Long
        Dim profileRows() As Long
        Dim row As Integer

        ' Compares database ids, not list positions.
        If _savedSettings(settingsIndex).SettingsId = _session.SettingsId Then
            MsgBox(StringResources.DeleteActiveText(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
        Else
            If confirm Then
                If MsgBox(StringResources.DeletePromptStart(FormTextLoader.StepCounter) & StringTable2.GetText(643501428) & _savedSettings(settingsIndex).Title & StringTable2.GetText(643501423) & StringResources.DeletePromptEnd(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, My.Forms.Hauptform.Text) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            My.Forms.FLastgangGenerator.ProgressBar1.Visible = True
            My.Forms.FLastgangGenerator.ProgressBar1.Minimum = 0
            My.Forms.FLastgangGenerator.ProgressBar1.Maximum = 10
            My.Forms.FLastgangGenerator.ProgressBar1.Value = 0

            connection.ConnectionString = Utilities2.TimeText

            Try
                connection.Open()
                command.Connection = connection

                command.CommandText = StringTable2.GetText(643471236) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                command.CommandText = StringTable2.GetText(643472577) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                command.CommandText = StringTable2.GetText(643473155) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                command.CommandText = StringTable2.GetText(643473135) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                ReDim profileRows(0)
                command.CommandText = StringTable2.GetText(643469671) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                Do While reader.Read
                    profileRowCount += 1
                    ReDim Preserve profileRows(profileRowCount)
                    profileRows(profileRowCount) = reader.GetInt64(0)
                Loop
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                For row = 1 To profileRowCount
                    command.CommandText = StringTable2.GetText(643469617) & CStr(profileRows(row)) & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    reader.Close()

                    command.CommandText = StringTable2.GetText(643469570) & CStr(profileRows(row)) & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    reader.Close()

                    command.CommandText = StringTable2.GetText(643469778) & CStr(profileRows(row)) & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    reader.Close()
                Next

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                command.CommandText = StringTable2.GetText(643469725) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                ReDim groupRows(0)
                command.CommandText = StringTable2.GetText(643470302) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                Do While reader.Read
                    groupRowCount += 1
                    ReDim Preserve groupRows(groupRowCount)
                    groupRows(groupRowCount) = reader.GetInt64(0)
                Loop
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                For row = 1 To groupRowCount
                    command.CommandText = StringTable2.GetText(643470248) & CStr(groupRows(row)) & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    reader.Close()

                    command.CommandText = StringTable2.GetText(643469940) & CStr(groupRows(row)) & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    reader.Close()

                    command.CommandText = StringTable2.GetText(643469892) & CStr(groupRows(row)) & StringTable2.GetText(643501819)
                    reader = command.ExecuteReader
                    reader.Close()
                Next

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                command.CommandText = StringTable2.GetText(643469847) & CStr(_savedSettings(settingsIndex).SettingsId) & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()

                My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)

                My.Forms.FLastgangGenerator.ProgressBar1.Value = My.Forms.FLastgangGenerator.ProgressBar1.Maximum
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(5)
                My.Forms.FLastgangGenerator.ProgressBar1.Visible = False
            Catch ex As Exception
                MsgBox(StringTable2.GetText(643470936), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                MessageBox.Show(ex.Message)
                connection.Close()
            End Try

            connection.Close()
            RefreshSettingsView()
        End If
    End Sub

    ''' <summary>
    ''' Returns the id of the most recently modified entry of the given variant. If there is none,
    ''' it returns the most recent entry of any variant, and 0 for an empty list. Equal times keep
    ''' the earlier entry.
    ''' </summary>
    Public Function FindLatestSettings(ByVal variantIndex As Integer) As Integer
        Dim found As Integer
        Dim latest As Date
        Dim settingsId As Integer
        Dim index As Integer

        For index = 1 To _savedSettingsCount
            If _savedSettings(index).[Variant] = variantIndex Then
                Select Case found
                    Case 0
                        latest = _savedSettings(index).LastModified
                        settingsId = _savedSettings(index).SettingsId
                        found += 1
                    Case Else
                        If _savedSettings(index).LastModified > latest Then
                            latest = _savedSettings(index).LastModified
                            settingsId = _savedSettings(index).SettingsId
                        End If
                End Select
            End If
        Next

        ' Fallback over all entries when none matched the variant.
        If settingsId = 0 Then
            For index = 1 To _savedSettingsCount
                Select Case index
                    Case 1
                        latest = _savedSettings(index).LastModified
                        settingsId = _savedSettings(index).SettingsId
                    Case Else
                        If _savedSettings(index).LastModified > latest Then
                            latest = _savedSettings(index).LastModified
                            settingsId = _savedSettings(index).SettingsId
                        End If
                End Select
            Next
        End If

        Return settingsId
    End Function

    ''' <summary>
    ''' Maps visible columns 0, 5 and 8 to their hidden sort copies 7, 6 and 9. Sorting the current
    ''' column again flips the order. A new column, or initial True, starts ascending for the text
    ''' columns (0 to 4, 7, 10) and descending for the rest.
    ''' </summary>
    Public Sub SortList(ByVal column As Integer, ByVal initial As Boolean)
        Select Case column
            Case 0
                column = 7
            Case 5
                column = 6
            Case 8
                column = 9
        End Select

        ' _sortComparer must already exist; RefreshSettingsView creates it.
        If column = _sortComparer.GetSortColumn() And Not initial Then
            If _sortComparer.GetSortOrder() = SortOrder.Descending Then
                _sortComparer.SetSortOrder(SortOrder.Ascending)
            Else
                _sortComparer.SetSortOrder(SortOrder.Descending)
            End If
        Else
            _sortComparer.SetSortColumn(column)
            Select Case column
                Case 0, 1, 2, 3, 4, 7, 10
                    _sortComparer.SetSortOrder(SortOrder.Ascending)
                Case Else
                    _sortComparer.SetSortOrder(SortOrder.Descending)
            End Select
        End If

        My.Forms.FLastgangGenerator.ListView5.Sort()
    End Sub

    ''' <summary>
    ''' Decides whether a schedule can be computed and shows the outcome. The checks run in order:
    ''' every month and day class covered by rule groups, the profile month coverage, a location
    ''' when the default layout is used, and a non-zero annual target. The first failing check shows
    ''' its message with the error picture. Only when all pass does ComputeSchedule run and the
    ''' chart appear.
    ''' </summary>
    Public Sub UpdateStatus()
        Dim monthsCovered(12) As Boolean
        Dim coverage(9, 12) As Boolean
        Dim groupIndex, month, day, profileIndex As Integer

        ' Guarded like FillHolidayList; every branch below sets the guard again.
        If Not _updatingUi Then Exit Sub

        _updatingUi = False

        ' coverage(dayType, month) is built from rows 1 to 7 for the weekday flags, 8 for FlagA
        ' and 9 for FlagB, matching the day classes of ComputeSchedule.
        For groupIndex = 1 To _session.RuleGroupCount
            With _session.Groups(groupIndex)
                For month = 1 To 12
                    For day = 1 To 7
                        If .Flags(day) And .MonthFlags(month) Then
                            coverage(day, month) = True
                        End If
                    Next
                    If .FlagA And .MonthFlags(month) Then
                        coverage(8, month) = True
                    End If
                    If .FlagB And .MonthFlags(month) Then
                        coverage(9, month) = True
                    End If
                Next
            End With
        Next

        If Not GeneratorPanel.IsFullyCovered(coverage) Then
            My.Forms.FLastgangGenerator.Label24.Text = StringResources.StatusRulesMissing(FormTextLoader.StepCounter)
            My.Forms.FLastgangGenerator.Label113.Text = StringTable2.GetText(643521477)
            My.Forms.FLastgangGenerator.PictureBox3.Visible = False
            My.Forms.FLastgangGenerator.PictureBox1.Visible = True
            My.Forms.FLastgangGenerator.Chart1.Visible = False
            My.Forms.FLastgangGenerator.GroupBox2.Visible = False
            My.Forms.FLastgangGenerator.GroupBox8.Visible = False
            My.Forms.FLastgangGenerator.Button62.Visible = False
            My.Forms.FLastgangGenerator.Button14.Visible = False
            _updatingUi = True
        Else
            ' monthsCovered marks each month that at least one profile's MonthMask includes.
            For profileIndex = 1 To _session.ProfileCount
                With _session.Regions(profileIndex)
                    For month = 1 To 12
                        If .MonthMask(month) Then
                            monthsCovered(month) = True
                        End If
                    Next
                End With
            Next

            If Not WeekPlanHelpers.NoDaysChecked(monthsCovered) Then
                My.Forms.FLastgangGenerator.Label24.Text = StringResources.StatusDaysMissing(FormTextLoader.StepCounter)
                My.Forms.FLastgangGenerator.Label113.Text = StringTable2.GetText(643521469)
                My.Forms.FLastgangGenerator.PictureBox3.Visible = False
                My.Forms.FLastgangGenerator.PictureBox1.Visible = True
                My.Forms.FLastgangGenerator.Chart1.Visible = False
                My.Forms.FLastgangGenerator.GroupBox2.Visible = False
                My.Forms.FLastgangGenerator.GroupBox8.Visible = False
                My.Forms.FLastgangGenerator.Button62.Visible = False
                My.Forms.FLastgangGenerator.Button14.Visible = False
                _updatingUi = True
            ElseIf _session.UseDefaultLayout And _session.LocationIndex = 0 Then
                My.Forms.FLastgangGenerator.Label24.Text = StringResources.StatusLocationMissing(FormTextLoader.StepCounter)
                My.Forms.FLastgangGenerator.Label113.Text = StringTable2.GetText(643521461)
                My.Forms.FLastgangGenerator.PictureBox3.Visible = False
                My.Forms.FLastgangGenerator.PictureBox1.Visible = True
                My.Forms.FLastgangGenerator.Chart1.Visible = False
                My.Forms.FLastgangGenerator.GroupBox2.Visible = False
                My.Forms.FLastgangGenerator.GroupBox8.Visible = False
                My.Forms.FLastgangGenerator.Button62.Visible = False
                My.Forms.FLastgangGenerator.Button14.Visible = False
                _updatingUi = True
            ElseIf _session.AnnualTarget = 0 Then
                My.Forms.FLastgangGenerator.Label24.Text = StringResources.StatusTargetMissing(FormTextLoader.StepCounter)
                My.Forms.FLastgangGenerator.Label113.Text = StringTable2.GetText(643521461)
                My.Forms.FLastgangGenerator.PictureBox3.Visible = False
                My.Forms.FLastgangGenerator.PictureBox1.Visible = True
                My.Forms.FLastgangGenerator.Chart1.Visible = False
                My.Forms.FLastgangGenerator.GroupBox2.Visible = False
                My.Forms.FLastgangGenerator.GroupBox8.Visible = False
                My.Forms.FLastgangGenerator.Button62.Visible = False
                My.Forms.FLastgangGenerator.Button14.Visible = False
                _updatingUi = True
            Else
                My.Forms.FLastgangGenerator.Label24.Text = StringResources.StatusReady(FormTextLoader.StepCounter)
                My.Forms.FLastgangGenerator.Label113.Text = StringTable2.GetText(643544775)
                My.Forms.FLastgangGenerator.PictureBox3.Visible = True
                My.Forms.FLastgangGenerator.PictureBox1.Visible = False
                ' Chart and group boxes appear only when the computation succeeded. ComboBox6
                ' index 0 shows Button62, any other index Button14.
                If ComputeSchedule() Then
                    My.Forms.FLastgangGenerator.Chart1.Visible = True
                    My.Forms.FLastgangGenerator.GroupBox2.Visible = True
                    My.Forms.FLastgangGenerator.GroupBox8.Visible = True
                    If My.Forms.FLastgangGenerator.ComboBox6.SelectedIndex = 0 Then
                        My.Forms.FLastgangGenerator.Button62.Visible = True
                        My.Forms.FLastgangGenerator.Button14.Visible = False
                    Else
                        My.Forms.FLastgangGenerator.Button14.Visible = True
                        My.Forms.FLastgangGenerator.Button62.Visible = False
                    End If
                End If
                _updatingUi = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Advances the progress bar one step and runs one command containing the current time, in the
    ''' same format SaveSchedule uses for its timestamp.
    ''' </summary>
    Public Sub WriteTimestamp()
        Dim command As SQLiteCommand
        Dim connection As New SQLiteConnection
        command = New SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        connection.Open()
        command.Connection = connection
        Dim reader As SQLiteDataReader

        My.Forms.FLastgangGenerator.ProgressBar1.Value += 1
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(5)

        command.CommandText = StringTable2.GetText(643470900) & Format(Now, StringTable2.GetText(643514136)) & StringTable2.GetText(643470849)
        reader = command.ExecuteReader
        reader.Close()
    End Sub

    Public Function IsLeapYear(ByVal year As Integer) As Boolean
        ' And binds tighter than Or, so this reads (divisible by 4 and not by 100) or divisible by
        ' 400: 2024 → True, 1900 → False, 2000 → True.
        Return year Mod 4 = 0 And year Mod 100 <> 0 Or year Mod 400 = 0
    End Function

    ''' <summary>
    ''' Joins title, description and reference into Label142, separated by one string-table text.
    ''' </summary>
    Public Sub UpdateTitle()
        My.Forms.FLastgangGenerator.Label142.Text = _session.Title & StringTable2.GetText(643553676) & _session.Description & StringTable2.GetText(643553676) & _session.Reference
    End Sub

    ''' <summary>
    ''' Passes each stored entry whose Variant is 0 to CopySettings without confirmation. After each
    ''' call the list is reloaded and the scan restarts, since the indexes shift. It stops when a
    ''' full scan finds none.
    ''' </summary>
    Public Sub RemoveInactive()
        Dim index As Integer

        Do
            LoadSettingsList()
            For index = 1 To _savedSettingsCount
                If _savedSettings(index).[Variant] = 0 Then
                    CopySettings(index, False)
                    Continue Do
                End If
            Next
            Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' Prefills the save dialog with the current title, read-only, preselects the first option and
    ''' shows the dialog modally; SaveSchedule reads _currentAction afterwards.
    ''' </summary>
    Public Sub ShowSaveDialog()
        With My.Forms.FLastgangGeneratorAbfrageSpeichern
            .ValueTextBox.Text = StringResources.SaveAsText(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & _session.Title
            .ValueTextBox.Enabled = False
            .OptionOne.Checked = True
            .OptionTwo.Checked = False
            .OptionThree.Checked = False
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Day and month only; the year comes from _session.Year whenever dates are rebuilt.
    ''' </summary>
    Public Structure VacationPeriod
        Public StartDay As Integer
        Public StartMonth As Integer
        Public EndDay As Integer
        Public EndMonth As Integer
        Public Label As String
    End Structure

    ''' <summary>
    ''' One cell per month and day of VacationGrid. Note receives the label of the period that
    ''' marked it, or of the last such period where periods overlap.
    ''' </summary>
    Public Structure GridCell
        Public Note As String
        Public IsVacation As Boolean
    End Structure

    ''' <summary>
    ''' IsHoliday marks a known holiday, and IsSelected whether it counts as a holiday day. Day
    ''' classification needs both; the hourly split tests IsSelected alone.
    ''' </summary>
    Public Structure HolidayCell
        Public HolidayName As String
        Public IsHoliday As Boolean
        Public IsSelected As Boolean
        Public WeekdayName As String
        Public IsPublic As Boolean
    End Structure

    ''' <summary>
    ''' Arrays indexed (month, day) run 1 to 12 and 1 to 31. WeekdayTable holds 1 to 7, Monday
    ''' first. Allocation keeps slot 0 for the day total and 1 to 24 for hours; MonthTargets runs 0
    ''' to 15 with wrapped ends; Coefficients is (day type, month). Regions, Groups and Periods are
    ''' 1-based, counted by ProfileCount, RuleGroupCount and VacationPeriodCount, and Month doubles
    ''' as the region number.
    ''' </summary>
    Public Structure SessionState
        Public WeekdayTable(,) As Integer
        Public Holidays(,) As HolidayCell
        Public VacationGrid(,) As GridCell
        Public VacationPeriodCount As Integer
        Public Allocation(,,) As Double
        Public Records() As DayRecord
        Public ExtraRecords() As DayRecord
        Public ExtraRecordCount As Integer
        Public MonthTargets() As Double
        Public RuleGroupCount As Integer
        Public LocationIndex As Integer
        Public ReservedCounter As Integer
        Public RuleGroups() As RuleGroup
        Public ReservedIndex As Integer
        Public Profiles() As Profile
        Public SettingsId As Integer
        Public ProfileCount As Integer
        Public Coefficients(,) As Double
        Public PrimaryRate() As Double
        Public PrimaryIndex() As Integer
        Public SecondaryRate() As Double
        Public SecondaryIndex() As Integer
        Public Title As String
        Public Description As String
        Public Reference As String
        Public LastModified As Date
        Public Year As Integer
        Public Month As Integer
        Public UpperBound As Long
        ''' <summary>
        ''' Stored as Long; LoadSchedule and BalanceMonthlyShares round into it with CLng.
        ''' </summary>
        Public AnnualTarget As Long
        Public UseManualShares As Boolean
        Public FirstShare As Double
        Public SecondShare As Double
        Public ThirdShare As Double
        Public RegionCode As String
        Public ThresholdA As Double
        Public ThresholdB As Double
        Public ThresholdC As Double
        Public UseProportional As Boolean
        Public [Variant] As Integer
        Public UseDefaultLayout As Boolean
        Public Regions() As Profile
        ''' <summary>
        ''' Fractions that sum to 1 after BalanceMonthlyShares (permille / 1000), indexed 1 to 12.
        ''' </summary>
        Public Weights() As Double
        Public MonthEnabled() As Boolean
        Public Periods() As VacationPeriod
        Public Groups() As RuleGroup
        Public ModeIndex As Integer
        Public ModeCount As Integer
    End Structure

    ''' <summary>
    ''' One hour of the year in Records: Value with its month, day and hour, the hour being stored
    ''' in Slot.
    ''' </summary>
    Public Structure DayRecord
        Public Value As Double
        Public Month As Integer
        Public Day As Integer
        Public Slot As Integer
        Public Index As Integer
    End Structure

    ''' <summary>
    ''' Values 1 to 24 are hour factors applied to the day total. Flags 1 to 7 select day types,
    ''' FlagA selected holidays, FlagB vacation days, and MonthFlags the months. FlagC and
    ''' ValueFlags are only loaded and saved in this module.
    ''' </summary>
    Public Structure RuleGroup
        Public Name As String
        Public Amount As Double
        Public Values() As Double
        Public Flags() As Boolean
        Public MonthFlags() As Boolean
        Public FlagA As Boolean
        Public FlagB As Boolean
        Public FlagC As Boolean
        Public ValueFlags() As Boolean
        Public GroupId As Long
    End Structure

    ''' <summary>
    ''' Day-of-year span of one month, with Factor as its midpoint: the x coordinate in the curve
    ''' fit.
    ''' </summary>
    Public Structure RangeRow
        Public Start As Integer
        Public Factor As Decimal
        Public [End] As Integer
    End Structure

    ''' <summary>
    ''' Factors 1 to 7 are day-type coefficients for the months in MonthMask. Rate and Category give
    ''' the holiday coefficient, and Percent and Kind the vacation one, through
    ''' PrimaryRate/PrimaryIndex and SecondaryRate/SecondaryIndex.
    ''' </summary>
    Public Structure Profile
        Public Code As String
        Public Factors() As Double
        Public MonthMask() As Boolean
        Public Count As Long
        Public Rate As Double
        Public Category As Integer
        Public Percent As Double
        Public Kind As Integer
        Public IsActive As Boolean
        Public DayMask() As Boolean
        Public ProfileId As Long
    End Structure

End Module
