' Draws the current session's hourly values as a chart for a whole year, a month, one day or a
' seven-day span, then lists the highest values of the drawn span in a ListView. PlotHourlyChart
' works out an hour range, plots Records over it, marks those records with Index = -1 and calls
' PopulateResultsList, which calls SortRecordsByValue to gather the marked records into
' ExtraRecords. The combo-box fillers build the month, day and week choices. GetWeekStart gives
' the Monday a week begins on, and is used both for the week labels and for the seven-day range.
Imports System.Windows.Forms.DataVisualization.Charting

Module ChartReportBuilder

  ''' <summary>
  ''' month 0 means the whole year, and day 0 means no single day. When Tageslastgang is True, the
  ''' month and day are ignored and week picks a seven-day span.
  ''' </summary>
  Public Sub PlotHourlyChart(ByVal colorMode As Integer, ByVal year As Integer, ByVal month As Integer, ByVal week As Integer, ByVal day As Integer, ByVal Tageslastgang As Boolean)
    Dim red As System.Drawing.Color = Drawing.Color.Red
    Dim blue As System.Drawing.Color = Drawing.Color.Blue
    Dim firstHour As Integer
    Dim hoursInYear As Integer
    Dim lastHour As Integer
    Dim pointColor As System.Drawing.Color
    Dim pointIndex As Integer
    Dim hour As Integer

    If Scheduler.IsLeapYear(year) Then hoursInYear = 8784 Else hoursInYear = 8760

    ' Hour numbers are 1-based and count from the start of a non-leap year. For example, month 2
    ' is 745..1416, because January ends at 31*24 = 744 and February adds 28*24. A month outside
    ' 0..12 leaves both bounds at 0.
    Select Case month
      Case 0
        firstHour = 1
        lastHour = hoursInYear
      Case 1
        firstHour = 1
        lastHour = 744
      Case 2
        firstHour = 745
        lastHour = 1416
      Case 3
        firstHour = 1417
        lastHour = 2160
      Case 4
        firstHour = 2161
        lastHour = 2880
      Case 5
        firstHour = 2881
        lastHour = 3624
      Case 6
        firstHour = 3625
        lastHour = 4344
      Case 7
        firstHour = 4345
        lastHour = 5088
      Case 8
        firstHour = 5089
        lastHour = 5832
      Case 9
        firstHour = 5833
        lastHour = 6552
      Case 10
        firstHour = 6553
        lastHour = 7296
      Case 11
        firstHour = 7297
        lastHour = 8016
      Case 12
        firstHour = 8017
        lastHour = 8760
    End Select

    ' In a leap year, February gains Feb 29's 24 hours and every later month shifts by 24. For
    ' example, March becomes 1441..2184.
    If Scheduler.IsLeapYear(Scheduler._session.Year) Then
      Select Case month
        Case 2
          lastHour = lastHour + 24
        Case Is > 2
          firstHour = firstHour + 24
          lastHour = lastHour + 24
      End Select
    End If

    If Tageslastgang Then
      ' The span is 168 hours, starting at the Monday of week + 1. If that Monday falls in the
      ' previous year, the day difference is negative and the start is clamped to hour 1. For
      ' example, a start 2 days before Jan 1 gives -47..120, which becomes 1..120.
      firstHour = DateDiff(DateInterval.Day, DateSerial(year, 1, 1), GetWeekStart(week + 1, year)) * 24 + 1
      lastHour = firstHour + 167
      firstHour = System.Math.Max(1, firstHour)
      lastHour = System.Math.Min(hoursInYear, lastHour)
    End If
    If day > 0 And Tageslastgang = False Then
      ' For example, month 2 with day 3 gives 745 + 2*24 = 793, so the range is 793..816.
      firstHour = firstHour + ((day - 1) * 24)
      lastHour = firstHour + 23
    End If

    Dim labels() As String
    If day > 0 And Tageslastgang = False Then
      ' Labels are indexed by the same hour number as Records, so the chosen array must reach
      ' lastHour.
      If Scheduler.IsLeapYear(year) Then labels = Utilities2.LeapHourOfDay Else labels = Utilities2.HourOfDay
    Else
      If Scheduler.IsLeapYear(year) Then labels = Utilities2.LeapHourlyKeys Else labels = Utilities2.HourlyKeys
    End If

    Dim chart As System.Windows.Forms.DataVisualization.Charting.Chart = ApplicationHost.GetForms.FLastgangGenerator.Chart1
    With chart
      .Series.Clear()
      .Titles.Clear()
      .Legends.Clear()
      .ChartAreas.Item(0).AxisY.Title = StringTable2.GetString(643547861)
      .ChartAreas.Item(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Center
      .ChartAreas.Item(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Center
      If Tageslastgang Then
        ' The week view gets one X label every 24 points, offset by 18 points.
        .ChartAreas.Item(0).AxisX.Interval = 24
        .ChartAreas.Item(0).AxisX.IntervalOffset = 18
      Else
        .ChartAreas.Item(0).AxisX.Interval = 0
        .ChartAreas.Item(0).AxisX.IntervalOffset = 0
      End If

      If day > 0 And Tageslastgang = False Then
        .ChartAreas.Item(0).AxisX.Title = StringResources.HourAxisTitle(FormTextLoader.StepCounter)
      Else
        .ChartAreas.Item(0).AxisX.Title = StringResources.DateAxisTitle(FormTextLoader.StepCounter)
      End If
      ' Any other colorMode leaves pointColor at its default Color value.
      If colorMode = 1 Then pointColor = red
      If colorMode = 2 Then pointColor = blue
      Dim chartSeries As System.Windows.Forms.DataVisualization.Charting.Series
      chartSeries = .Series.Add(StringResources.SeriesTitle(FormTextLoader.StepCounter))
      ' A single day is drawn as 24 columns. Longer spans are drawn as a line.
      If day > 0 And Tageslastgang = False Then
        chartSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
      Else
        chartSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
      End If
      chartSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
      For hour = firstHour To lastHour
        chartSeries.Points.AddXY(labels(hour), Scheduler._session.Records(hour).Value)
        ' pointIndex starts at 0 and goes up once per added point, so it always addresses the
        ' point that was just added.
        chartSeries.Points(pointIndex).Color = pointColor
        pointIndex += 1
      Next
      chartSeries.IsVisibleInLegend = False
      chartSeries = Nothing
      .ChartAreas.Item(0).RecalculateAxesScale()
    End With

    ' Clears every mark before marking the new range, so SortRecordsByValue sees only the hours
    ' drawn now.
    For hour = 1 To UBound(Scheduler._session.Records, 1)
      Scheduler._session.Records(hour).Index = 0
    Next

    For hour = firstHour To lastHour
      Scheduler._session.Records(hour).Index = -1
    Next
    Scheduler._session.ExtraRecordCount = lastHour - firstHour + 1
    ' The marking above must come first, because the list shows the top values among the records
    ' with Index = -1.
    PopulateResultsList(24)
    chart = Nothing
  End Sub

  Public Sub PopulateMonthList()
    Dim monthNumber As Integer
    Dim monthCombo As System.Windows.Forms.ComboBox
    monthCombo = ApplicationHost.GetForms.FLastgangGenerator.ComboBox22
    ' The list is filled only once, but the selection is reset on every call. Item index 0 is the
    ' all-months entry and indexes 1..12 are the months.
    If monthCombo.Items.Count = 0 Then
      With monthCombo
        .Items.Clear()
        .Items.Add(StringResources.AllMonthsText(FormTextLoader.StepCounter))
        For monthNumber = 1 To 12
          .Items.Add(TextTables.FullTextGrid(FormTextLoader.StepCounter, monthNumber))
        Next
      End With
    End If
    monthCombo.SelectedIndex = 0
    monthCombo = Nothing
  End Sub

  Public Sub PopulateDayList(ByVal monthNumber As Integer)
    Dim daysInMonth As Integer

    ' Month 0, or any value outside 1..12, leaves daysInMonth at 0, so only the all-days entry is
    ' added. February's length uses the session year.
    Select Case monthNumber
      Case 1, 3, 5, 7, 8, 10, 12 'Januar, März, Mai, Juli, August, Oktober, Dezember
        daysInMonth = 31
      Case 4, 6, 9, 11 'April, Juni, September, November
        daysInMonth = 30
      Case 2 'Februar
        If Scheduler.IsLeapYear(Scheduler._session.Year) Then daysInMonth = 29 Else daysInMonth = 28
      Case 0
        daysInMonth = 0
    End Select

    Dim dayCombo As System.Windows.Forms.ComboBox
    dayCombo = ApplicationHost.GetForms.FLastgangGenerator.ComboBox3
    With dayCombo
      .Items.Clear()
      .Items.Add(StringResources.AllDaysText(FormTextLoader.StepCounter))
      For dayNumber As Integer = 1 To daysInMonth
        .Items.Add(CStr(dayNumber))
      Next
      .SelectedIndex = 0
    End With
    dayCombo = Nothing
  End Sub

  Public Sub PopulateWeekList(ByVal year As Integer)
    Dim weekCount As Integer
    Dim weekLabels(0) As String
    Dim week As Integer
    week = 1
    ' Counts the weeks whose Monday falls on or before Dec 31 of the year. The label array is
    ' 1-based, and slot 0 is left empty.
    Do While GetWeekStart(week, year) <= DateSerial(year, 12, 31)
      weekCount += 1
      ReDim Preserve weekLabels(weekCount)
      weekLabels(weekCount) = Format(weekCount, StringTable2.GetString(643501568)) & StringTable2.GetString(643507213) & StringResources.WeekText(FormTextLoader.StepCounter) & StringTable2.GetString(643511713) & Format(GetWeekStart(weekCount, year), StringTable2.GetString(643471706)) & StringTable2.GetString(643467644) & Format(DateAdd(DateInterval.Day, 6, GetWeekStart(weekCount, year)), StringTable2.GetString(643471706)) & StringTable2.GetString(643498663)
      week += 1
    Loop
    Dim weekCombo As System.Windows.Forms.ComboBox
    weekCombo = ApplicationHost.GetForms.FLastgangGenerator.ComboBox1
    With weekCombo
      .Items.Clear()
      For labelIndex As Integer = 1 To weekCount
        .Items.Add(weekLabels(labelIndex))
      Next
      ' Item i is week i + 1, which matches the week + 1 used in PlotHourlyChart.
      .SelectedIndex = 0
    End With
    weekCombo = Nothing
  End Sub

  ''' <summary>
  ''' Resets all three selectors: every month, all days, and week lists rebuilt for the session
  ''' year.
  ''' </summary>
  Public Sub RefreshSelectors()
    PopulateMonthList()
    PopulateDayList(0)
    PopulateWeekList(Scheduler._session.Year)
  End Sub

  Private Function GetWeekStart(ByVal week As Integer, ByVal year As Integer) As Date
    Dim yearStart As Date
    Dim weekDate As Date
    Dim dayOfWeekValue As Integer
    yearStart = New Date(year, 1, 1)
    ' Steps week - 1 whole weeks from Jan 1, then moves back to that week's Monday. For example,
    ' if Jan 1 is a Thursday (DayOfWeek 4), week 1 starts 3 days earlier, in the previous year.
    weekDate = DateAdd(DateInterval.WeekOfYear, week - 1, yearStart)
    dayOfWeekValue = weekDate.DayOfWeek
    ' DayOfWeek counts Sunday as 0, so the general formula would move Sunday forward to the next
    ' day. Sunday is therefore sent back 6 days instead.
    If dayOfWeekValue = DayOfWeek.Sunday Then
      Return DateAdd(DateInterval.Day, -6, weekDate) 'Falls weekDate auf einen Sonntag fällt: Wochenanfang auf den Montag datieren, der vorher stattfand. 
    Else
      Return DateAdd(DateInterval.Day, -weekDate.DayOfWeek + 1, weekDate)
    End If
  End Function

  ''' <summary>
  ''' Keeps the 24 highest marked records in ExtraRecords(1..24), in descending order. The ReDim
  ''' discards the previous result. A record is inserted only if it beats the current 24th entry, so
  ''' ties keep the earlier hour first. Values at or below the empty slots' value never enter.
  ''' </summary>
  Public Sub SortRecordsByValue()
    Const topCount = 24
    Dim recordIndex As Long
    ReDim Scheduler._session.ExtraRecords(topCount)
    For recordIndex = 1 To UBound(Scheduler._session.Records, 1)
      If Scheduler._session.Records(recordIndex).Index = -1 Then
        If Scheduler._session.Records(recordIndex).Value <= Scheduler._session.ExtraRecords(topCount).Value Then
          Continue For
        Else
          Dim position As Integer
          For position = 1 To topCount
            ' Position is the first slot holding a smaller value. Shifting from the end down to
            ' this slot drops the old 24th entry.
            If Scheduler._session.Records(recordIndex).Value > Scheduler._session.ExtraRecords(position).Value Then
              Dim shiftIndex As Integer
              For shiftIndex = topCount To position + 1 Step -1
                Scheduler._session.ExtraRecords(shiftIndex) = Scheduler._session.ExtraRecords(shiftIndex - 1)
              Next
              Scheduler._session.ExtraRecords(position) = Scheduler._session.Records(recordIndex)
              Exit For
            End If
          Next
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Sorts values in descending order. Each swap is repeated on ExtraRecords at the same indices, so
  ''' both must be indexed alike over low..high.
  ''' </summary>
  Public Sub QuickSortRecords(ByRef values As Object, ByVal low As Long, ByVal high As Long)
    Dim leftIndex As Long
    Dim rightIndex As Long
    Dim middle As Long
    Dim pivot As Object
    Dim swapValue As Object
    Dim swapRecord As DayRecord
    ' When the range is empty (low > high), the call does nothing, and this ends the recursion.
    If low <= high Then
      middle = (low + high) \ 2
      pivot = values(middle)
      leftIndex = low
      rightIndex = high
      Do
        ' The scans stop at values not greater than the pivot on the left and not smaller on the
        ' right, which gives descending order.
        While values(leftIndex) > pivot
          leftIndex = leftIndex + 1
        End While
        While values(rightIndex) < pivot
          rightIndex = rightIndex - 1
        End While
        If leftIndex <= rightIndex Then
          swapValue = values(rightIndex)
          values(rightIndex) = values(leftIndex)
          values(leftIndex) = swapValue
          swapRecord = Scheduler._session.ExtraRecords(rightIndex)
          Scheduler._session.ExtraRecords(rightIndex) = Scheduler._session.ExtraRecords(leftIndex)
          Scheduler._session.ExtraRecords(leftIndex) = swapRecord
          leftIndex = leftIndex + 1
          rightIndex = rightIndex - 1
        End If
      Loop While leftIndex <= rightIndex
      ' After partitioning, rightIndex < leftIndex, so each half is sorted separately.
      QuickSortRecords(values, low, rightIndex)
      QuickSortRecords(values, leftIndex, high)
    End If
  End Sub

  ''' <summary>
  ''' count caps the rows shown and must not be larger than the upper bound of ExtraRecords.
  ''' </summary>
  Public Sub PopulateResultsList(ByVal count As Long)
    Dim rowIndex As Integer
    Dim resultsView As System.Windows.Forms.ListView
    SortRecordsByValue()
    resultsView = ApplicationHost.GetForms.FLastgangGenerator.ListView2
    With resultsView
      .Clear()
      .Columns.Clear()
      .CheckBoxes = False
      .AllowColumnReorder = True
      .FullRowSelect = True
      .View = Windows.Forms.View.Details
      .MultiSelect = False
      .GridLines = True

      .Columns.Add(StringResources.ValueColumnTitle(FormTextLoader.StepCounter))
      .Columns.Add(StringResources.DateAxisTitle(FormTextLoader.StepCounter))
      .Columns.Add(StringResources.HourColumnTitle(FormTextLoader.StepCounter))
      .Columns.Item(0).TextAlign = HorizontalAlignment.Right
      .Columns.Item(1).TextAlign = HorizontalAlignment.Center
      .Columns.Item(2).TextAlign = HorizontalAlignment.Center

      For rowIndex = 1 To CInt(count)
        ' ExtraRecords is in descending order, so the list stops at the first row whose value is
        ' 0.
        If Scheduler._session.ExtraRecords(rowIndex).Value = 0 Then Exit For
        .Items.Add(Format(Scheduler._session.ExtraRecords(rowIndex).Value, StringTable2.GetString(643488106)))
        ' ListView items are 0-based while ExtraRecords starts at 1.
        .Items(rowIndex - 1).SubItems.Add(Format(Scheduler._session.ExtraRecords(rowIndex).Day, StringTable2.GetString(643501568)) & StringTable2.GetString(643532695) & Format(Scheduler._session.ExtraRecords(rowIndex).Month, StringTable2.GetString(643501568)) & StringTable2.GetString(643532695) & Scheduler._session.Year)
        ' Slot - 1 is shown as the hour, so slot 1 appears as hour 0.
        .Items(rowIndex - 1).SubItems.Add(Scheduler._session.ExtraRecords(rowIndex).Slot - 1 & StringTable2.GetString(643529776) & StringResources.HourUnitText(FormTextLoader.StepCounter))
      Next
      ' A width of -2 auto-sizes each column to the larger of its header and its contents.
      .Columns(0).Width = -2
      .Columns(1).Width = -2
      .Columns(2).Width = -2
    End With
    resultsView = Nothing
  End Sub

End Module
