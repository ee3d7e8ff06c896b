''' <summary>
''' Fills Windows Forms chart controls from the program's module-level result arrays and from the
''' text of form controls reached through ApplicationHost.GetForms(). It draws four kinds of chart:
''' line charts of hourly or sorted load curves, pie charts of cost and subsidy shares, per-year bar
''' charts parsed back from list-view cell text, and stacked hourly balance charts with a computed Y
''' scale. Every routine first clears the target chart's series and titles, and sometimes its
''' legends, then adds series and colors each point one by one. Most series are hidden from the
''' legend and get a custom legend item in the same color instead. All visible text comes from
''' StringTable, indexed by StringTable.TableVersion, or from StringTable2.GetString. The routines
''' expect ChartAreas(0) to exist, and those that do not recreate the legend also expect Legends(0)
''' to exist.
''' </summary>
Module ChartRenderer
#Region "Diagramme in Installationswerkstatt"
	''' <summary>
	''' Draws up to three line series (heating, hot water, cooling) into the given chart, one per
	''' true flag. With useDates, each series is bound to the hourly key array as X values. Without
	''' it, the sorted arrays are plotted against their 1-based rank on an integer axis. As a side
	''' effect, the matching curve-option control on ProfileForm is made visible for each series
	''' drawn.
	''' </summary>
	Public Sub ConfigureLineChart(ByVal useDates As Boolean, ByVal showHeating As Boolean, ByVal showHotWater As Boolean, ByVal showCooling As Boolean, ByVal chart As DataVisualization.Charting.Chart)
		Dim heatingSeries As DataVisualization.Charting.Series
		Dim hotWaterSeries As DataVisualization.Charting.Series
		Dim coolingSeries As DataVisualization.Charting.Series
		Dim i As Integer
		' The check comes before any clearing, so when the option is disabled the chart keeps
		' whatever it showed before.
		If Not ApplicationHost.GetForms().ProfileForm.HeatingCurveOption.Enabled Then Exit Sub
		With chart
			.Series.Clear()
			.Titles.Clear()
			.Legends.Clear()
			' Comes after the clear, so calling with all three flags false leaves an empty chart
			' with no title or legend, while the axis titles from the previous call remain.
			If Not showHeating And Not showHotWater And Not showCooling Then Exit Sub
			.ChartAreas(0).AxisY.Title = StringTable.TextTable223(StringTable.TableVersion)
			.ChartAreas(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Center

			.ChartAreas(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Center
			' useDates picks both the X-axis title and the chart title, each from its own pair of
			' string table entries.
			If useDates Then
				.ChartAreas(0).AxisX.Title = StringTable.TextTable224(StringTable.TableVersion) : .Titles.Add(StringTable.TextTable225(StringTable.TableVersion))
			Else
				.ChartAreas(0).AxisX.Title = StringTable.TextTable226(StringTable.TableVersion) : .Titles.Add(StringTable.TextTable227(StringTable.TableVersion))
			End If
			' Only one legend is created. Each series below hides its own legend entry and adds a
			' custom item in its point color, so the legend colors match the explicitly colored
			' points.
			.Legends.Add(StringTable.TextTable228(StringTable.TableVersion))
			' Only the heating curve depends on _loadIndex being above zero; the hot water and
			' cooling curves below are drawn without this check.
			If MLastgangimport._loadIndex > 0 Then 'Überhaupt Profile vorhanden?
				If showHeating Then
					heatingSeries = .Series.Add(StringTable.TextTable415(StringTable.TableVersion)) : heatingSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
					' DataBindXY takes the X values from HourlyKeys and the Y values from the
					' heating sum array, so the number of points follows these arrays. The loop
					' then colors the points by index.
					If useDates Then : heatingSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
						heatingSeries.Points.DataBindXY(Utilities2.HourlyKeys, New IEnumerable() {MWaerme.HeatingSumValues})
						For i = 1 To UBound(Utilities2.HourlyKeys)
							heatingSeries.Points(i).Color = Color.Red
						Next
					Else : heatingSeries.XValueType = DataVisualization.Charting.ChartValueType.Int32
						' The loop count comes from the upper bound of SortedHighTariff, while the
						' Y values are read from SortedHeatingSum, so SortedHeatingSum needs at
						' least that upper bound. Array index i maps to point i - 1 because the
						' array is 1-based and the point collection is 0-based; for example, i = 1
						' writes point 0 with the axis label 1.
						For i = 1 To UBound(MWaerme.SortedHighTariff) 'mit int()-Achse ohne Übereinanderliegende Beschriftungen
							heatingSeries.Points.AddXY(i, MWaerme.SortedHeatingSum(i))
							heatingSeries.Points(i - 1).Color = Color.Red
							heatingSeries.Points(i - 1).AxisLabel = CStr(i)
						Next
					End If
					' The series is hidden from the legend, and a red custom item with the same
					' text stands in for it.
					heatingSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(Color.Red, StringTable.TextTable415(StringTable.TableVersion))
					' Making this option visible ties the profile form's controls to the curves
					' that were actually drawn.
					ApplicationHost.GetForms().ProfileForm.HeatingCurveOption.Visible = True
					heatingSeries = Nothing
				End If
			End If

			If showHotWater Then
				hotWaterSeries = .Series.Add(StringTable.TextTable416(StringTable.TableVersion)) : hotWaterSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
				If useDates Then : hotWaterSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
					hotWaterSeries.Points.DataBindXY(Utilities2.HourlyKeys, New IEnumerable() {MWaerme.HotWaterValues})
					For i = 1 To UBound(Utilities2.HourlyKeys)
						hotWaterSeries.Points(i).Color = Color.Orange
					Next
				Else : hotWaterSeries.XValueType = DataVisualization.Charting.ChartValueType.Int32
					' Same rank-axis pattern as the heating curve, with the loop bound and the
					' values both taken from SortedHotWater.
					For i = 1 To UBound(MWaerme.SortedHotWater) 'mit int()-Achse ohne Übereinanderliegende Beschriftungen
						hotWaterSeries.Points.AddXY(i, MWaerme.SortedHotWater(i))
						hotWaterSeries.Points(i - 1).Color = Color.Orange
						hotWaterSeries.Points(i - 1).AxisLabel = CStr(i)
					Next
				End If
				hotWaterSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(Color.Orange, StringTable.TextTable416(StringTable.TableVersion))
				ApplicationHost.GetForms().ProfileForm.HotWaterCurveOption.Visible = True
				hotWaterSeries = Nothing
			End If

			' Cooling follows the same two-branch pattern in blue. It is not gated by _loadIndex.
			If showCooling Then
				coolingSeries = .Series.Add(StringTable.TextTable400(StringTable.TableVersion)) : coolingSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
				If useDates Then : coolingSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
					coolingSeries.Points.DataBindXY(Utilities2.HourlyKeys, New IEnumerable() {MWaerme.CoolingValues})
					For i = 1 To UBound(Utilities2.HourlyKeys)
						coolingSeries.Points(i).Color = Color.Blue
					Next
				Else : coolingSeries.XValueType = DataVisualization.Charting.ChartValueType.Int32
					' The loop bound and the values both come from SortedCooling; point i - 1 gets
					' the label i.
					For i = 1 To UBound(MWaerme.SortedCooling) 'mit int()-Achse ohne Übereinanderliegende Beschriftungen
						coolingSeries.Points.AddXY(i, MWaerme.SortedCooling(i))
						coolingSeries.Points(i - 1).Color = Color.Blue
						coolingSeries.Points(i - 1).AxisLabel = CStr(i)
					Next
				End If
				coolingSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(Color.Blue, StringTable.TextTable400(StringTable.TableVersion))
				ApplicationHost.GetForms().ProfileForm.CoolingCurveOption.Visible = True
				coolingSeries = Nothing
			End If
			' The axes are rescaled only after all series exist, so the range covers every curve
			' drawn. The X label format is then set from the string table.
			.ChartAreas(0).RecalculateAxesScale()
			.ChartAreas(0).AxisX.LabelStyle.Format = StringTable2.GetString(643481695)
		End With
	End Sub

	''' <summary>
	''' Builds a six-slice pie on DetailsForm.ChartOne for the heat pump at index e. Each slice is a
	''' sum of cost fields divided by a common total. Slice labels come partly from the string table
	''' and partly from the current texts of labels on DetailsForm, so those labels must be filled
	''' before this runs.
	''' </summary>
	Public Sub BuildCostPieChart(ByVal e As Integer)
		Dim total As Double
		Dim labels(6) As String
		Dim shares(6) As Double
		Dim chart As DataVisualization.Charting.Chart
		Dim series As DataVisualization.Charting.Series
		Dim i As Integer

		' total starts at 0 (the Double default) and sums three fields of the selected heat pump,
		' with only element 0 of the feed-in array included.
		total = total + MWP_Anlagen.HeatPumps(e).kostengesamt
		total = total + MWP_Anlagen.HeatPumps(e).zuschlaggesamt
		total = total + MWP_Anlagen.HeatPumps(e).einnahmenwaermeeinspeisung(0)

		' Slot 0 of both arrays stays unused; the slices use indices 1 to 6.
		labels(1) = StringTable.TextTable045(StringTable.TableVersion)
		labels(2) = ApplicationHost.GetForms().DetailsForm.LabelTwelve.Text
		labels(3) = ApplicationHost.GetForms().DetailsForm.LabelEleven.Text
		labels(4) = ApplicationHost.GetForms().DetailsForm.LabelEight.Text
		labels(5) = ApplicationHost.GetForms().DetailsForm.LabelSeven.Text
		labels(6) = ApplicationHost.GetForms().DetailsForm.LabelSix.Text

		' With a zero total the division is skipped, every share keeps its default of 0, and six
		' zero-valued points are still added.
		If total <> 0 Then
			' Worked example: with total 1000, kosteninvest(0) = 300 and waermespeicher(0).Volume
			' = 100, share 1 is 0.4.
			shares(1) = (MWP_Anlagen.HeatPumps(e).kosteninvest(0) + MWP_Anlagen.HeatPumps(e).waermespeicher(0).Volume) / total 'Anteil Investitionskosten
			' Shares 2 to 4 each add the aufwandkosten(0, 0) of one energy-flow index (11, 17, 13)
			' for plant 0 and for the portfolio as a whole.
			shares(2) = (CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(11).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(11).aufwandkosten(0, 0)) / total
			shares(3) = (CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(17).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(17).aufwandkosten(0, 0)) / total
			shares(4) = (CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(13).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(13).aufwandkosten(0, 0)) / total
			' Share 5 combines a heat-pump field with portfolio cost slot 4, and share 6 uses
			' portfolio cost slot 3 alone.
			shares(5) = (MWP_Anlagen.HeatPumps(e).kostensummeinstandgesamt + CALDEFEN_Anlagen.CurrentPortfolio.kosten(4, 0, 0)) / total
			shares(6) = CALDEFEN_Anlagen.CurrentPortfolio.kosten(3, 0, 0) / total
		End If

		' The target is fixed to DetailsForm.ChartOne, whatever the caller shows.
		chart = ApplicationHost.GetForms().DetailsForm.ChartOne
		With chart
			.Series.Clear()
			.Titles.Clear()
			.Titles.Add(StringTable.TextTable229(StringTable.TableVersion))
			' Legends are not cleared here, so the chart must already have a legend at index 0.
			.Legends(0).LegendStyle = DataVisualization.Charting.LegendStyle.Table
			series = .Series.Add(StringTable.TextTable229(StringTable.TableVersion))
			series.ChartType = DataVisualization.Charting.SeriesChartType.Pie
			series.IsVisibleInLegend = True
			series.IsValueShownAsLabel = True
			' Slice i becomes point i - 1. Two custom point properties, keyed by string, and the
			' label format are set for each slice.
			For i = 1 To 6
				series.Points.AddXY(labels(i), shares(i))
				series.Points(i - 1)(StringTable2.GetString(643481683)) = StringTable2.GetString(643481663)
				series.Points(i - 1)(StringTable2.GetString(643481645)) = StringTable2.GetString(643547223)
				series.Points(i - 1).LabelFormat = StringTable2.GetString(643481627)
			Next
			series = Nothing
		End With
	End Sub

	''' <summary>
	''' Draws a pie on DetailsForm.ChartTwo that splits the investment kosteninvest(0) of heat pump
	''' e into each enabled positive surcharge plus the remainder. Slice 0 is the remainder, and
	''' slices 1 onward are the surcharges in loop order. The chart is hidden when no surcharge
	''' qualifies.
	''' </summary>
	Public Sub BuildSubsidyPieChart(ByVal e As Integer)
		Dim j As Integer
		Dim remaining As Double
		Dim labels(1) As String
		Dim shares(1) As Double
		Dim i As Integer
		Dim m As Integer
		Dim count As Integer
		Dim chart As DataVisualization.Charting.Chart
		Dim series As DataVisualization.Charting.Series

		Dim firstModule As Integer
		Dim lastModule As Integer
		Dim total As Double
		' With no time offset, only module column 0 is scanned. With a time offset, columns 1 to
		' anzahleinzelmodule are scanned and column 0 is skipped.
		firstModule = 0 : lastModule = 0
		With MWP_Anlagen.HeatPumps(e)
			If Not .zeitversatz_vorhanden Then
				firstModule = 0 : lastModule = 0
			ElseIf .zeitversatz_vorhanden Then
				firstModule = 1 : lastModule = .anzahleinzelmodule
			End If
		End With

		' total is captured before any subtraction, so every share is relative to the original
		' investment. Example: investment 10000 and one surcharge of 2000 give a surcharge share
		' of 0.2 and a remainder of 8000, which is 0.8.
		remaining = 0
		remaining = MWP_Anlagen.HeatPumps(e).kosteninvest(0)
		total = remaining

		' The loops scan every schedule step for every selected module column, so the same
		' surcharge can produce several slices if it is enabled at several steps.
		For j = firstModule To lastModule
			For i = 1 To CashflowLoader.ScheduleLength
				If MWP_Anlagen.HeatPumps(e).zuschlag(i, j).Enabled Then
					' Only the first amount of the first item is tested and used; zero or negative
					' amounts are skipped entirely.
					If MWP_Anlagen.HeatPumps(e).zuschlag(i, j).Items(0).Amounts(0) > 0 Then 'Kostenanteile mit Wert > 0 aufzählen
						count = count + 1
						' Both arrays grow together so that labels(count) and shares(count) stay
						' paired. count starts at 0, so the first surcharge lands in slot 1 and
						' slot 0 is kept for the remainder.
						ReDim Preserve labels(count) : ReDim Preserve shares(count)
						labels(count) = MWP_Anlagen.HeatPumps(e).zuschlag(i, j).Items(0).Texts(StringTable.TableVersion)
						shares(count) = MWP_Anlagen.HeatPumps(e).zuschlag(i, j).Items(0).Amounts(0) / total
						remaining = remaining - MWP_Anlagen.HeatPumps(e).zuschlag(i, j).Items(0).Amounts(0)
					End If

				End If
			Next
		Next

		' Clamps the remainder at zero. Example: investment 10000 with surcharges of 7000 and 5000
		' leaves -2000, which becomes 0, and the surcharge shares then add up to 1.2.
		remaining = Math.Max(0, remaining)
		labels(0) = StringTable.TextTable412(StringTable.TableVersion) : shares(0) = remaining / total
		' When no surcharge was found, the chart is only hidden; its old series are left as they
		' were.
		If count = 0 Then
			ApplicationHost.GetForms().DetailsForm.ChartTwo.Visible = False
		Else : ApplicationHost.GetForms().DetailsForm.ChartTwo.Visible = True
			' The chart is made visible before it is rebuilt.
			chart = ApplicationHost.GetForms().DetailsForm.ChartTwo
			With chart
				.Series.Clear()
				.Titles.Clear()
				.Titles.Add(StringTable.TextTable045(StringTable.TableVersion))
				.Legends(0).LegendStyle = DataVisualization.Charting.LegendStyle.Table
				series = .Series.Add(StringTable.TextTable045(StringTable.TableVersion))
				series.ChartType = DataVisualization.Charting.SeriesChartType.Pie
				' Unlike the cost pie, this pie shows neither a legend entry for the series nor
				' value labels.
				series.IsVisibleInLegend = False
				series.IsValueShownAsLabel = False
				' Array index m equals point index m here because slot 0 is used.
				For m = 0 To UBound(shares)
					series.Points.AddXY(labels(m), shares(m))
					series.Points(m)(StringTable2.GetString(643481683)) = StringTable2.GetString(643481663)
					series.Points(m)(StringTable2.GetString(643481645)) = StringTable2.GetString(643547223)
				Next
				series = Nothing
			End With
			chart = Nothing
		End If
	End Sub
#End Region

#Region "Diagramme GrafikBalkenDiagrAbregelungenProSim"
	''' <summary>
	''' Draws one column per year for row e (1-based) of DetailsForm.ListViewTwo, parsing the
	''' numbers back out of the cell texts in columns 1 to Utilities2.StatusCode. Returns False
	''' without touching the chart when the row's text is empty, and True after drawing. Bars are
	''' green or red by sign. On one result row, a gold star marks each green bar that directly
	''' follows a red one.
	''' </summary>
	Public Function BuildPriceBarChart(ByVal e As Byte, ByVal chart As DataVisualization.Charting.Chart) As Boolean
		' Both arrays are sized to StatusCode; index 0 is never filled, so column i and year i
		' line up.
		Dim years(Utilities2.StatusCode) As String, i As Integer, unit As String, allNonPositive As Boolean, values(Utilities2.StatusCode) As Long, maxValue As Long, minValue As Long
		unit = String.Empty
		If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(e - 1).Text = String.Empty Then
			Return False
		Else
			' Starts as True and turns False on the first strictly positive value, so zeros alone
			' keep it True.
			allNonPositive = True
			For i = 1 To Utilities2.StatusCode
				years(i) = CStr(FormDataStore.SelectedYear + i - 1)
				Dim lastChar As String
				' The last character of each cell picks how it is parsed. unit keeps the value
				' from the last column parsed, and that value later drives the axis title, the bar
				' values and the label format for every bar.
				lastChar = Right(ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(e - 1).SubItems(i).Text, 1)
				If lastChar = StringTable2.GetString(643549720) Then
					unit = StringTable2.GetString(643549720)
					Dim numberText As String
					' The separator plus the unit is stripped, and the rest is parsed with CDbl
					' under the current culture. The result is stored times 100 as a Long, which
					' keeps two decimals: a number part of 12.34 is stored as 1234.
					numberText = Replace(ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(e - 1).SubItems(i).Text, StringTable2.GetString(643529776) & unit, String.Empty)
					values(i) = CLng(CDbl(numberText) * 100)
				Else : unit = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
					' In the other unit the text is parsed as a Single and rounded to a whole
					' Long, so 1234.6 is stored as 1235.
					values(i) = CLng(CSng(Replace(ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(e - 1).SubItems(i).Text, StringTable2.GetString(643529776) & unit, String.Empty)))
				End If
				If values(i) > 0 Then allNonPositive = False
			Next
			' The row where e equals Items.Count - 2 is never treated as all non-positive. Its
			' values keep their signs, and red and green follow each bar's own sign.
			If e = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items.Count - 2 Then allNonPositive = False
			' When no value is positive, all values are made positive so the bars rise above zero;
			' those bars are still colored red below.
			If allNonPositive Then
				For i = 1 To Utilities2.StatusCode
					values(i) = Math.Abs(values(i))
				Next
			End If
			' Both extremes start at 0, so minValue is never above zero and maxValue never below
			' it.
			For i = 1 To Utilities2.StatusCode
				maxValue = Math.Max(maxValue, values(i))
				minValue = Math.Min(minValue, values(i))
			Next
			' For the scaled unit the extremes are divided back by 100; only the sign test on
			' minValue is used afterwards.
			If unit = StringTable2.GetString(643549720) Then minValue /= 100 : maxValue /= 100
			With chart
				.Series.Clear()
				.Titles.Clear()
				.Titles.Add(ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(e - 1).Text)
				.Legends(0).LegendStyle = DataVisualization.Charting.LegendStyle.Table
				.ChartAreas(0).Area3DStyle.Enable3D = False
				.ChartAreas(0).BackColor = Color.White
				.ChartAreas(0).AxisX.MajorGrid.Enabled = False : .ChartAreas(0).AxisX.MinorGrid.Enabled = False
				.ChartAreas(0).AxisX2.Enabled = DataVisualization.Charting.AxisEnabled.Auto
				.ChartAreas(0).AxisY.MajorGrid.Enabled = False : .ChartAreas(0).AxisY.MinorGrid.Enabled = False
				.ChartAreas(0).AxisX.IsMarksNextToAxis = False
				.ChartAreas(0).AxisX.MajorTickMark.Enabled = False : .ChartAreas(0).AxisX.MinorTickMark.Enabled = False
				.ChartAreas(0).AxisX.Title = StringTable.TextTable037(StringTable.TableVersion) 'Achsbeschriftung
				.ChartAreas(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Center
				.ChartAreas(0).AxisY.Title = unit 'Achsbeschriftung
				.ChartAreas(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Center
				Dim barSeries As DataVisualization.Charting.Series
				barSeries = .Series.Add(StringTable.TextTable231(StringTable.TableVersion)) : barSeries.ChartType = DataVisualization.Charting.SeriesChartType.Column 'Balken
				barSeries.IsVisibleInLegend = False : barSeries.IsValueShownAsLabel = True : barSeries.Font = New System.Drawing.Font(StringTable2.GetString(643552664), 7, System.Drawing.FontStyle.Regular)
				' UBound(values) equals StatusCode, and column i becomes point i - 1.
				For i = 1 To UBound(values)
					' In the scaled unit the stored hundredths are divided back, so the bar height
					' shows the original decimals.
					Select Case unit
						Case StringTable2.GetString(643549720)
							barSeries.Points.AddXY(years(i), values(i) / 100)
						Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
							barSeries.Points.AddXY(years(i), values(i))
					End Select
					' For the catalog unit, the label format depends on magnitude. Below 10000 the
					' value is shown as is. Below one million it is divided by 1000 and gets the
					' TextTable280 suffix, so 250000 is shown as 250 with that suffix. Up to one
					' billion it is divided by one million, with one of two formats. Values of one
					' billion or more get no explicit label here.
					Select Case unit
						Case StringTable2.GetString(643549720)
							barSeries.Points(i - 1).Label = Format(values(i) / 100, StringTable2.GetString(643481618)) 'Balkenbeschriftung
						Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
							If Math.Abs(values(i)) < 10000 Then
								barSeries.Points(i - 1).Label = Format(values(i), StringTable2.GetString(643481606)) 'Balkenbeschriftung
							Else
								If Math.Abs(values(i)) < 1000000 Then
									barSeries.Points(i - 1).Label = Format(values(i) / 1000, StringTable2.GetString(643481606) & StringTable.TextTable280(StringTable.TableVersion)) 'Balkenbeschriftung
								Else
									If Math.Abs(values(i)) < 10000000 Then
										barSeries.Points(i - 1).Label = Format(values(i) / 1000000, StringTable2.GetString(643481848)) 'Balkenbeschriftung
									Else
										If Math.Abs(values(i)) < 1000000000 Then
											barSeries.Points(i - 1).Label = Format(values(i) / 1000000, StringTable2.GetString(643481838)) 'Balkenbeschriftung
										End If
									End If
								End If
							End If
					End Select
					barSeries.Points(i - 1).LabelForeColor = Color.Black
					barSeries.Points(i - 1)(StringTable2.GetString(643481826)) = StringTable2.GetString(643481807)
					' Negative bars, and every bar of a sign-flipped row, are red; all others are
					' green.
					If values(i) < 0 Or allNonPositive Then
						barSeries.Points(i - 1).Color = Color.Red
					Else
						barSeries.Points(i - 1).Color = Color.Green
						' The offset picks the row that gets markers. It is 0 normally, 2 when
						' BoilerPlantReport.IsSecondOptionSet is True, and one more when the
						' selected plant's interner_zinsfuss(0) is nonzero. Example: option set
						' and a nonzero rate give 3, so the row where e = Items.Count - 3 is
						' marked.
						Dim rowOffset As Integer
						If BoilerPlantReport.IsSecondOptionSet Then
							rowOffset = 2
						Else
							rowOffset = 0
						End If
						If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(0) <> 0 Then rowOffset += 1
						If e = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items.Count - rowOffset Then
							' On that row, a green bar whose previous bar is red gets a size-30
							' gold star. The check reads the color already set on point i - 2, so
							' points must be colored in order.
							If i > 1 Then
								If barSeries.Points(i - 2).Color = Color.Red Then
									barSeries.Points(i - 1).MarkerStyle = DataVisualization.Charting.MarkerStyle.Star10
									barSeries.Points(i - 1).MarkerSize = 30
									barSeries.Points(i - 1).MarkerColor = Color.Gold
								End If

							End If
						End If
					End If
				Next
				barSeries = Nothing
				' The Y axis starts at zero when every drawn value is non-negative. Otherwise
				' automatic scaling may extend below zero.
				If allNonPositive Or minValue >= 0 Then
					.ChartAreas(0).AxisY.IsStartedFromZero = True
				Else
					.ChartAreas(0).AxisY.IsStartedFromZero = False
				End If

				' The scale is recalculated after all points are added, so the crossing at zero
				' below applies to the final range.
				.ChartAreas(0).RecalculateAxesScale() 'Neusetzen der Minimum- und Maximum-Werte entsprechend den DatenPunkten

				.ChartAreas(0).AxisY.Crossing = 0  'damit die Achse bei 0 geht
				.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643508112) 'Form der Label-Beschriftung
			End With

			Return True
		End If
	End Function

	''' <summary>
	''' Works like BuildPriceBarChart, but for any list view passed in, and with Double values. Each
	''' cell is split at a separator: the number comes before it, and the unit text after it is
	''' appended to every bar label. The chart title and the Y-axis title are cut out of the row's
	''' own text. There is no star marking.
	''' </summary>
	Public Function BuildListPriceBarChart(ByVal e As Byte, ByVal chart As DataVisualization.Charting.Chart, ByVal ListView_GP_Berechnungsergebnis As ListView) As Boolean
		Dim years(Utilities2.StatusCode) As String, i As Integer, unitText As String, allNonPositive As Boolean, values(Utilities2.StatusCode) As Double, maxValue As Long, minValue As Long
		Dim parts(1) As String, titleText As String, separatorPos As Integer, decimalPos As Integer
		If ListView_GP_Berechnungsergebnis.Items(e - 1).Text = String.Empty Then
			Return False
		Else
			allNonPositive = True
			For i = 1 To Utilities2.StatusCode
				years(i) = CStr(FormDataStore.SelectedYear + i - 1)
				' parts is replaced for every column, so after the loop parts(1) holds the unit
				' text of the last column, and that text is used for all labels.
				parts = Split(ListView_GP_Berechnungsergebnis.Items(e - 1).SubItems(i).Text, StringTable2.GetString(643529776))
				' A cell with no separator yields a single element. An empty unit is then added so
				' that parts(1) always exists.
				If UBound(parts) = 0 Then ReDim Preserve parts(1) : parts(1) = String.Empty
				values(i) = CDbl(parts(0))
				If values(i) > 0 Then allNonPositive = False
			Next
			' The same sign flip as in the other bar charts. Here no row is exempt.
			If allNonPositive Then
				For i = 1 To Utilities2.StatusCode
					values(i) = Math.Abs(values(i))
				Next
			End If
			' maxValue and minValue are Long, so each Double is rounded when it is stored. Only
			' the sign of minValue is used later.
			For i = 1 To Utilities2.StatusCode
				maxValue = Math.Max(maxValue, values(i))
				minValue = Math.Min(minValue, values(i))
			Next
			unitText = ListView_GP_Berechnungsergebnis.Items(e - 1).Text
			' The title is the row text before the first separator, and the axis unit is the text
			' after it, cut at the second marker when present. Example: a 20-character text with
			' the separator at position 9 gives an 8-character title and an 11-character unit
			' text. Without a separator the whole text is the title and the unit is empty.
			separatorPos = InStr(unitText, StringTable2.GetString(643481788))
			If separatorPos = 0 Then
				titleText = ListView_GP_Berechnungsergebnis.Items(e - 1).Text : unitText = String.Empty
			Else : titleText = Left(unitText, separatorPos - 1)
				unitText = Right(unitText, unitText.Length - separatorPos)
				decimalPos = InStr(unitText, StringTable2.GetString(643508132))

				If decimalPos > 0 Then unitText = Left(unitText, decimalPos - 1)
			End If
			With chart
				.Series.Clear()
				.Titles.Clear()
				.Titles.Add(titleText)
				.Legends(0).LegendStyle = DataVisualization.Charting.LegendStyle.Table
				.ChartAreas(0).Area3DStyle.Enable3D = False
				.ChartAreas(0).BackColor = Color.White
				.ChartAreas(0).AxisX.MajorGrid.Enabled = False : .ChartAreas(0).AxisX.MinorGrid.Enabled = False
				.ChartAreas(0).AxisX2.Enabled = DataVisualization.Charting.AxisEnabled.Auto
				.ChartAreas(0).AxisY.MajorGrid.Enabled = False : .ChartAreas(0).AxisY.MinorGrid.Enabled = False
				.ChartAreas(0).AxisX.IsMarksNextToAxis = False
				.ChartAreas(0).AxisX.MajorTickMark.Enabled = False : .ChartAreas(0).AxisX.MinorTickMark.Enabled = False
				.ChartAreas(0).AxisX.Title = StringTable.TextTable037(StringTable.TableVersion) 'Achsbeschriftung
				.ChartAreas(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Center
				.ChartAreas(0).AxisY.Title = unitText 'Achsbeschriftung
				.ChartAreas(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Center
				Dim barSeries As DataVisualization.Charting.Series
				barSeries = .Series.Add(StringTable.TextTable232(StringTable.TableVersion)) : barSeries.ChartType = DataVisualization.Charting.SeriesChartType.Column 'Balken
				barSeries.IsVisibleInLegend = False : barSeries.IsValueShownAsLabel = True : barSeries.Font = New System.Drawing.Font(StringTable2.GetString(643552664), 7, System.Drawing.FontStyle.Regular)
				' Column i becomes point i - 1, with the year string as its X value.
				For i = 1 To UBound(values)
					barSeries.Points.AddXY(years(i), values(i))
					' Label precision depends on magnitude: below 10 and below 100 use finer
					' formats, values from 10000 up are scaled by 1000 or one million, and values
					' of one billion or more get no explicit label.
					Select Case Math.Abs(values(i))
						Case Is < 10 : barSeries.Points(i - 1).Label = Format(values(i), StringTable2.GetString(643481780)) & StringTable2.GetString(643529776) & parts(1)
						Case Is < 100 : barSeries.Points(i - 1).Label = Format(values(i), StringTable2.GetString(643481618)) & StringTable2.GetString(643529776) & parts(1) 'Balkenbeschriftung
						Case Is < 10000 : barSeries.Points(i - 1).Label = Format(values(i), StringTable2.GetString(643481606)) & StringTable2.GetString(643529776) & parts(1) 'Balkenbeschriftung
						Case Is < 1000000 : barSeries.Points(i - 1).Label = Format(values(i) / 1000, StringTable2.GetString(643481606) & StringTable.TextTable280(StringTable.TableVersion)) & StringTable2.GetString(643529776) & parts(1) 'Balkenbeschriftung
						Case Is < 10000000 : barSeries.Points(i - 1).Label = Format(values(i) / 1000000, StringTable2.GetString(643481771)) & StringTable2.GetString(643529776) & parts(1) 'Balkenbeschriftung
						Case Is < 1000000000 : barSeries.Points(i - 1).Label = Format(values(i) / 1000000, StringTable2.GetString(643481758)) & StringTable2.GetString(643529776) & parts(1) 'Balkenbeschriftung
					End Select
					barSeries.Points(i - 1).LabelForeColor = Color.Black
					barSeries.Points(i - 1)(StringTable2.GetString(643481826)) = StringTable2.GetString(643481807)
					' Red for negative values or a sign-flipped row, green otherwise.
					If values(i) < 0 Or allNonPositive Then
						barSeries.Points(i - 1).Color = Color.Red
					Else
						barSeries.Points(i - 1).Color = Color.Green
					End If
				Next
				barSeries = Nothing
				If allNonPositive Or minValue >= 0 Then
					.ChartAreas(0).AxisY.IsStartedFromZero = True
				Else
					.ChartAreas(0).AxisY.IsStartedFromZero = False
				End If

				.ChartAreas(0).RecalculateAxesScale() 'Neusetzen der Minimum- und Maximum-Werte entsprechend den DatenPunkten

				.ChartAreas(0).AxisY.Crossing = 0  'damit die Achse bei 0 geht
				.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643508112) 'Form der Label-Beschriftung
			End With

			Return True
		End If
	End Function

	''' <summary>
	''' Draws one column per year for row e (1-based) of DetailsForm.ItemList into
	''' DetailsForm.SecondChart. Each cell must be a whole number followed by a separator and the
	''' selected catalog entry's name. Returns False for an empty row, or when anything inside the
	''' Try throws, for example a cell that does not convert.
	''' </summary>
	Public Function BuildSavingsBarChart(ByVal e As Byte) As Boolean
		Dim years(Utilities2.StatusCode) As String, i As Integer, allNonPositive As Boolean, values(Utilities2.StatusCode) As Long, maxValue As Long, minValue As Long, firstEmptyRow As Integer
		If ApplicationHost.GetForms().DetailsForm.ItemList.Items(e - 1).Text = String.Empty Then
			Return False
		Else

			' Finds the 1-based position of the first blank row. Rows above it (e < firstEmptyRow)
			' are always drawn red. When there is no blank row, firstEmptyRow stays 0 and that
			' rule never applies.
			For i = 0 To ApplicationHost.GetForms().DetailsForm.ItemList.Items.Count - 1
				If ApplicationHost.GetForms().DetailsForm.ItemList.Items(i).Text = String.Empty Then firstEmptyRow = i + 1 : Exit For
			Next
			' An exception here returns False, possibly after the chart has already been cleared
			' and partly filled.
			Try
				allNonPositive = True
				For i = 1 To Utilities2.StatusCode
					years(i) = CStr(FormDataStore.SelectedYear + i - 1)

					' The separator plus the catalog name is removed, and CLng converts the rest,
					' rounding any fractional part.
					values(i) = CLng(Replace(ApplicationHost.GetForms().DetailsForm.ItemList.Items(e - 1).SubItems(i).Text, StringTable2.GetString(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name, String.Empty))
					If values(i) > 0 Then allNonPositive = False
				Next
				If allNonPositive Then
					For i = 1 To Utilities2.StatusCode
						values(i) = Math.Abs(values(i))
					Next
				End If
				For i = 1 To Utilities2.StatusCode
					maxValue = Math.Max(maxValue, values(i))
					minValue = Math.Min(minValue, values(i))
				Next
				With ApplicationHost.GetForms().DetailsForm.SecondChart
					.Series.Clear()
					.Titles.Clear()
					.Titles.Add(ApplicationHost.GetForms().DetailsForm.ItemList.Items(e - 1).Text)
					.Legends(0).LegendStyle = DataVisualization.Charting.LegendStyle.Table
					.ChartAreas(0).Area3DStyle.Enable3D = False
					.ChartAreas(0).BackColor = Color.White
					.ChartAreas(0).AxisX.MajorGrid.Enabled = False : .ChartAreas(0).AxisX.MinorGrid.Enabled = False
					.ChartAreas(0).AxisX2.Enabled = DataVisualization.Charting.AxisEnabled.Auto
					.ChartAreas(0).AxisY.MajorGrid.Enabled = False : .ChartAreas(0).AxisY.MinorGrid.Enabled = False
					.ChartAreas(0).AxisX.IsMarksNextToAxis = False
					.ChartAreas(0).AxisX.MajorTickMark.Enabled = False : .ChartAreas(0).AxisX.MinorTickMark.Enabled = False
					.ChartAreas(0).AxisX.Title = StringTable.TextTable037(StringTable.TableVersion)  'Achsbeschriftung
					.ChartAreas(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Center
					.ChartAreas(0).AxisY.Title = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name 'Achsbeschriftung
					.ChartAreas(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Center
					Dim barSeries As DataVisualization.Charting.Series
					barSeries = .Series.Add(StringTable.TextTable231(StringTable.TableVersion)) : barSeries.ChartType = DataVisualization.Charting.SeriesChartType.Column 'Balken
					barSeries.IsVisibleInLegend = False : barSeries.IsValueShownAsLabel = True : barSeries.Font = New System.Drawing.Font(StringTable2.GetString(643552664), 7, System.Drawing.FontStyle.Regular)
					For i = 1 To UBound(values)
						barSeries.Points.AddXY(years(i), values(i))

						' The catalog name is part of the format string itself. Values of one
						' million or more are divided by one million, and values from one billion
						' up get no explicit label.
						Select Case Math.Abs(values(i))
							Case Is < 10000 : barSeries.Points(i - 1).Label = Format(values(i), StringTable2.GetString(643481747) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) 'Balkenbeschriftung
							Case Is < 1000000 : barSeries.Points(i - 1).Label = Format(values(i) / 1000, StringTable2.GetString(643481747) & StringTable.TextTable280(StringTable.TableVersion) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) 'Balkenbeschriftung
							Case Is < 10000000 : barSeries.Points(i - 1).Label = Format(values(i) / 1000000, StringTable2.GetString(643481848) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) 'Balkenbeschriftung
							Case Is < 1000000000 : barSeries.Points(i - 1).Label = Format(values(i) / 1000000, StringTable2.GetString(643481838) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) 'Balkenbeschriftung
						End Select
						barSeries.Points(i - 1).LabelForeColor = Color.Black
						barSeries.Points(i - 1)(StringTable2.GetString(643481826)) = StringTable2.GetString(643481807)
						' Besides the sign rules, a row above the first blank row is red even when
						' its values are positive.
						If values(i) < 0 Or allNonPositive Or e < firstEmptyRow Then
							barSeries.Points(i - 1).Color = Color.Red 'Balkenfarbe Negative Werte
						Else
							barSeries.Points(i - 1).Color = Color.Green 'Balkenfarbe Positive Werte
						End If
					Next
					barSeries = Nothing
					If allNonPositive Or minValue >= 0 Then
						.ChartAreas(0).AxisY.IsStartedFromZero = True
					Else
						.ChartAreas(0).AxisY.IsStartedFromZero = False
					End If

					.ChartAreas(0).RecalculateAxesScale() 'Neusetzen der Minimum- und Maximum-Werte entsprechend den Daten-Punkten
					.ChartAreas(0).AxisY.Crossing = 0  'damit die Achse bei 0 geht

					.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643508112) 'Form der Label-Beschriftung
				End With

				Return True
			Catch ex As Exception
				Return False
			End Try
		End If
	End Function

#End Region

#Region "Diagramme Bilanzgrafik"
	''' <summary>
	''' Builds an hourly stacked-column balance chart for heat pump plantIndex, year yearIndex
	''' (1-based), and a period chosen by month and day. In heating mode it stacks heat-pump output,
	''' buffer discharge or charge, producer output (per plant or aggregated), and optional surplus
	''' heat below zero, then overlays the demand line and an optional buffer balance line. In
	''' cooling mode it stacks cooling output and optional generator output under a cooling demand
	''' line. hotWater switches all heating arrays to their hot-water counterparts. Finally the Y
	''' axis gets a 1-2-5 interval and bounds rounded to that interval.
	''' </summary>
	Public Sub BuildHeatingStackChart(ByVal useDates As Boolean, ByVal heatingMode As Boolean, ByVal yearIndex As Byte, ByVal month As Byte, ByVal day As Integer, ByVal plantIndex As Integer, ByVal showBufferBalance As Boolean, ByVal showBufferCharge As Boolean, ByVal reservedOption As Boolean, ByVal aggregateProducers As Boolean, ByVal chart As DataVisualization.Charting.Chart, ByVal hotWater As Boolean)
		'Diagramme Bilanzierung
		Dim demandLineColor As Color = Color.Black
		Dim coolingDemandColor As Color = Color.Black
		Dim heatPumpColor As Color = Color.Red
		Dim coolingColor As Color = Color.Blue
		Dim generatorLegendColor As Color = Color.Green
		Dim generatorColor As Color = Color.LightGreen
		Dim producerColor As Color = Color.Yellow
		Dim dischargeColor As Color = Color.Green
		Dim chargeColor As Color = Color.Orange
		Dim wasteHeatColor As Color = Color.LightPink
		Dim bufferBalanceColor As Color = Color.DarkOliveGreen
		Dim xLabels() As String
		Dim maxY, minY, range As Double
		Dim first, last, j, pointIndex, plant, colorIndex, decade, exponent, factor, axisValue, seriesIndex, valueIndex As Integer
		Dim valuePointIndex As Long
		Dim heatingBuffer, hotWaterBuffer As Double
		Dim heatPumpSeries, bufferSeries, plantSeries, producerSeries, wasteHeatSeries, demandSeries, balanceSeries As DataVisualization.Charting.Series
		Dim coolingSeries, generatorSeries, coolingDemandSeries As DataVisualization.Charting.Series
		' A disabled chart returns before anything is cleared.
		If Not chart.Enabled Then Exit Sub
		' Maps the month to a range of 1-based hours in an 8760-hour year; month 0 is the whole
		' year. For example, month 1 covers hours 1 to 744 (31 days of 24 hours), and month 2
		' starts at 745. A month above 12 leaves first and last at 0.
		Select Case month
			Case 0 : first = 1 : last = 8760
			Case 1 : first = 1 : last = 744
			Case 2 : first = 745 : last = 1416
			Case 3 : first = 1417 : last = 2160
			Case 4 : first = 2161 : last = 2880
			Case 5 : first = 2881 : last = 3624
			Case 6 : first = 3625 : last = 4344
			Case 7 : first = 4345 : last = 5088
			Case 8 : first = 5089 : last = 5832
			Case 9 : first = 5833 : last = 6552
			Case 10 : first = 6553 : last = 7296
			Case 11 : first = 7297 : last = 8016
			Case 12 : first = 8017 : last = 8760
		End Select
		' A positive day narrows the range to 24 hours inside the month. Example: month 2, day 3
		' gives 745 + 48 = 793 to 816. xLabels is still indexed by the absolute hour j, so
		' HourOfDay must reach that index.
		If day > 0 Then
			first = first + (day - 1) * 24 : last = first + 23 : xLabels = Utilities2.HourOfDay
		Else : xLabels = Utilities2.HourlyKeys
		End If
		With chart
			.Series.Clear()
			.Titles.Clear()
			.Legends.Clear()
			' The interval is counted in points: 336 hourly points (two weeks) for the year or
			' without dates, 24 for a month, and 1 for a single day.
			If useDates Then
				If day = 0 Then
					.ChartAreas(0).AxisX.Title = StringTable.TextTable224(StringTable.TableVersion)
					Select Case month
						Case 0 : .ChartAreas(0).AxisX.Interval = 336
						Case Else : .ChartAreas(0).AxisX.Interval = 24
					End Select
				Else
					.ChartAreas(0).AxisX.Title = StringTable.TextTable233(StringTable.TableVersion)
					.ChartAreas(0).AxisX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Auto
					.ChartAreas(0).AxisX.Interval = 1
				End If
			Else
				.ChartAreas(0).AxisX.Title = StringTable.TextTable226(StringTable.TableVersion)
				.ChartAreas(0).AxisX.Interval = 336
			End If

			.ChartAreas(0).AxisY.Title = StringTable2.GetString(643531592) 'Achsbeschriftung
			.ChartAreas(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Center

			.ChartAreas(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Center
			.ChartAreas(0).AxisX.IsLabelAutoFit = True

			Dim titleText As String : titleText = String.Empty
			' The title combines the mode text, the heating or hot-water text, and below the
			' period text.
			If heatingMode Then
				If Not hotWater Then
					titleText = StringTable.TextTable234(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable415(StringTable.TableVersion)
				ElseIf hotWater Then
					titleText = StringTable.TextTable234(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable416(StringTable.TableVersion)
				End If
			Else
				titleText = StringTable.TextTable235(StringTable.TableVersion)
			End If
			Dim periodText As String : periodText = String.Empty
			' The shown year is yearIndex + SelectedYear - 1, so yearIndex 1 is the selected year
			' itself. Month 0 with a positive day matches none of the branches, and the period
			' text stays empty.
			If month = 0 And day <= 0 Then
				periodText = StringTable.TextTable236(StringTable.TableVersion) & StringTable2.GetString(643529776) & CStr(yearIndex + FormDataStore.SelectedYear - 1)
			ElseIf month <> 0 And day = 0 Then
				Dim monthParts() As String : ReDim monthParts(4)
				monthParts(0) = StringTable.TextTable237(StringTable.TableVersion) : monthParts(1) = StringTable2.GetString(643529776) : monthParts(2) = MonthName(month) : monthParts(3) = StringTable2.GetString(643529776) : monthParts(4) = CStr(yearIndex + FormDataStore.SelectedYear - 1)
				periodText = monthParts(0) & monthParts(1) & monthParts(2) & monthParts(3) & monthParts(4)  'Monat/Jahr
			ElseIf month <> 0 And day <> 0 Then
				Dim dayParts() As String : ReDim dayParts(6)
				dayParts(0) = StringTable.TextTable145(StringTable.TableVersion) : dayParts(1) = StringTable2.GetString(643529776) : dayParts(2) = CStr(day) : dayParts(3) = StringTable2.GetString(643507213) : dayParts(4) = MonthName(month) : dayParts(5) = StringTable2.GetString(643529776) : dayParts(6) = CStr(yearIndex + FormDataStore.SelectedYear - 1)
				periodText = dayParts(0) & dayParts(1) & dayParts(2) & dayParts(3) & dayParts(4) & dayParts(5) & dayParts(6)  'Monat/Tag/Jahr
			End If
			.Titles.Add(titleText & StringTable2.GetString(643529776) & periodText)
			.Legends.Add(StringTable.TextTable228(StringTable.TableVersion))
			If heatingMode Then
				' Every hour from first to last adds exactly one point to each series, zero when
				' there is nothing to show, so the stacked columns of all series line up hour by
				' hour.
				heatPumpSeries = .Series.Add(StringTable.TextTable238(StringTable.TableVersion)) : heatPumpSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
				heatPumpSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
				pointIndex = 0
				For j = first To last
					' Only module 0's on-state and output are read. When the buffer is charging
					' (positive activity), the charge is subtracted and the absolute value is
					' taken: an output of 10 with +3 charging plots 7.
					If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).eingeschaltet(j, yearIndex) Then
						If Not hotWater Then
							heatingBuffer = MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetheizung(0, j, yearIndex)
							If heatingBuffer > 0 Then
								heatPumpSeries.Points.AddXY(xLabels(j), Math.Abs(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugungheizung(j, yearIndex) - MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetheizung(0, j, yearIndex)))
							Else
								heatPumpSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugungheizung(j, yearIndex))
							End If
						ElseIf hotWater Then
							hotWaterBuffer = MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetww(0, j, yearIndex)
							If hotWaterBuffer > 0 Then
								heatPumpSeries.Points.AddXY(xLabels(j), Math.Abs(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugungww(j, yearIndex) - MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetww(0, j, yearIndex)))
							Else
								heatPumpSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugungww(j, yearIndex))
							End If
						End If
					Else
						' pointIndex advances in step with j, so the coloring below always targets
						' the point just added.
						heatPumpSeries.Points.AddXY(xLabels(j), 0)

					End If
					heatPumpSeries.Points(pointIndex).Color = heatPumpColor
					pointIndex = pointIndex + 1
				Next
				heatPumpSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(heatPumpColor, StringTable.TextTable238(StringTable.TableVersion))
				heatPumpSeries = Nothing


				' Discharge (negative activity) is plotted as a positive height in green. Charging
				' is plotted in orange only when showBufferCharge is True, otherwise as 0. The
				' charge legend item is added only in that case.
				bufferSeries = .Series.Add(StringTable.TextTable239(StringTable.TableVersion)) : bufferSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
				bufferSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
				pointIndex = 0
				For j = first To last
					If Not hotWater Then
						If MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetheizung(0, j, yearIndex) < 0 Then
							bufferSeries.Points.AddXY(xLabels(j), -MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetheizung(0, j, yearIndex))
							bufferSeries.Points(pointIndex).Color = dischargeColor
						ElseIf showBufferCharge Then
							bufferSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetheizung(0, j, yearIndex))
							bufferSeries.Points(pointIndex).Color = chargeColor
						Else
							bufferSeries.Points.AddXY(xLabels(j), 0)
							bufferSeries.Points(pointIndex).Color = chargeColor
						End If
					ElseIf hotWater Then
						If MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetww(0, j, yearIndex) < 0 Then
							bufferSeries.Points.AddXY(xLabels(j), -MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetww(0, j, yearIndex))
							bufferSeries.Points(pointIndex).Color = dischargeColor
						ElseIf showBufferCharge Then
							bufferSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).pufferaktivitaetww(0, j, yearIndex))
							bufferSeries.Points(pointIndex).Color = chargeColor
						Else
							bufferSeries.Points.AddXY(xLabels(j), 0)
							bufferSeries.Points(pointIndex).Color = chargeColor

						End If
					End If
					pointIndex = pointIndex + 1
				Next
				bufferSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(dischargeColor, StringTable.TextTable239(StringTable.TableVersion))
				If showBufferCharge Then
					.Legends(0).CustomItems.Add(chargeColor, StringTable.TextTable240(StringTable.TableVersion))
				End If
				bufferSeries = Nothing

				' Either one series per portfolio plant, or a single series for the portfolio's
				' total generation.
				If Not aggregateProducers Then
					' Palette slots 1 to 10 are fixed. Slots up to _loadIndex repeat them by
					' subtracting whole tens: slot 13 gets the color of slot 3.
					Dim plantColors(10) As Color
					plantColors(1) = Color.Yellow : plantColors(2) = Color.DarkGoldenrod : plantColors(3) = Color.Khaki
					plantColors(4) = Color.BurlyWood : plantColors(5) = Color.Gold : plantColors(6) = Color.DarkOrange
					plantColors(7) = Color.Goldenrod : plantColors(8) = Color.DarkSalmon : plantColors(9) = Color.LightSalmon : plantColors(10) = Color.Salmon

					For colorIndex = 11 To MLastgangimport._loadIndex
						ReDim Preserve plantColors(colorIndex)
						decade = colorIndex \ 10
						plantColors(colorIndex) = plantColors(colorIndex - 10 * decade)
					Next

					' Plant p uses plantColors(p), so the plant count must not exceed the larger
					' of 10 and _loadIndex.
					For plant = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
						plantSeries = .Series.Add(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(plant).name)
						plantSeries.Name = CALDEFEN_Anlagen.CurrentPortfolio.anlagen(plant).name
						plantSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
						plantSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
						pointIndex = 0
						For j = first To last
							If Not hotWater Then
								' Each plant's generation is capped at the hour's demand (total
								' heating or hot water), so no single plant's bar is taller than
								' the demand line.
								plantSeries.Points.AddXY(xLabels(j), Math.Min(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(plant).EnergyFlows(11).erzeugung(yearIndex, j), CSng(MWaerme.YearlyNormalizedValues(j, yearIndex).wertheizungsumme)))
							ElseIf hotWater Then
								plantSeries.Points.AddXY(xLabels(j), Math.Min(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(plant).EnergyFlows(17).erzeugung(yearIndex, j), CSng(MWaerme.YearlyNormalizedValues(j, yearIndex).wertww)))
							End If
							plantSeries.Points(pointIndex).Color = plantColors(plant)
							pointIndex = pointIndex + 1
						Next
						plantSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(plantColors(plant), plantSeries.Name)
						plantSeries = Nothing
					Next

				ElseIf aggregateProducers Then

					' When both parameter flags are set, the ShowGeneration name wins because it
					' is assigned last.
					producerSeries = .Series.Add(StringTable.TextTable241(StringTable.TableVersion))
					If FormDataStore.Parameters(0).ShowConsumption Then producerSeries.Name = StringTable.TextTable242(StringTable.TableVersion)
					If FormDataStore.Parameters(0).ShowGeneration Then producerSeries.Name = StringTable.TextTable243(StringTable.TableVersion)
					producerSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
					' With dates, points use the hourly keys. Otherwise they use the hour number
					' on an integer axis, labelled with that number.
					If useDates Then
						producerSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
						pointIndex = 0
						For j = first To last
							If Not hotWater Then
								producerSeries.Points.AddXY(xLabels(j), CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(11).erzeugung(yearIndex, j))
							ElseIf hotWater Then
								producerSeries.Points.AddXY(xLabels(j), CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(17).erzeugung(yearIndex, j))
							End If
							producerSeries.Points(pointIndex).Color = producerColor
							pointIndex = pointIndex + 1
						Next
					Else
						producerSeries.XValueType = DataVisualization.Charting.ChartValueType.Int32 'mit int()-Achse ohne Übereinanderliegende Beschriftungen
						pointIndex = 0
						For j = first To last
							If Not hotWater Then
								producerSeries.Points.AddXY(j, CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(11).erzeugung(yearIndex, j))
							ElseIf hotWater Then
								producerSeries.Points.AddXY(j, CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(17).erzeugung(yearIndex, j))
							End If
							producerSeries.Points(pointIndex).Color = producerColor
							producerSeries.Points(pointIndex).AxisLabel = CStr(j)

							pointIndex = pointIndex + 1
						Next
					End If
					producerSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(producerColor, producerSeries.Name) 'Legende
					producerSeries = Nothing
				End If

				' The surplus series is added only when element (0, 0) of waermevergeudung is
				' above 0.1. Its hourly values are negated so they stack below zero.
				If MWP_Anlagen.HeatPumps(plantIndex).waermevergeudung(0, 0) > 0.1 Then
					If useDates Then
						wasteHeatSeries = .Series.Add(StringTable.TextTable352(StringTable.TableVersion)) 'überschüssige Wärme
						wasteHeatSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
						wasteHeatSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
						pointIndex = 0
						For j = first To last
							wasteHeatSeries.Points.AddXY(xLabels(j), -MWP_Anlagen.HeatPumps(plantIndex).waermevergeudung(j, yearIndex))
							wasteHeatSeries.Points(pointIndex).Color = wasteHeatColor
							pointIndex = pointIndex + 1
						Next
						wasteHeatSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(wasteHeatColor, StringTable.TextTable352(StringTable.TableVersion))  'Legende
						wasteHeatSeries = Nothing
					Else
						wasteHeatSeries = .Series.Add(StringTable.TextTable352(StringTable.TableVersion)) 'überschüssige Wärme
						wasteHeatSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
						wasteHeatSeries.XValueType = DataVisualization.Charting.ChartValueType.Int32
						pointIndex = 0
						For j = first To last
							wasteHeatSeries.Points.AddXY(j, -MWP_Anlagen.HeatPumps(plantIndex).waermevergeudung(j, yearIndex))
							wasteHeatSeries.Points(pointIndex).Color = wasteHeatColor
							pointIndex = pointIndex + 1
						Next
						wasteHeatSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(wasteHeatColor, StringTable.TextTable352(StringTable.TableVersion))  'Legende
						wasteHeatSeries = Nothing
					End If
				End If


				' The demand line is drawn over the stacked columns. It shows the uncapped demand
				' that the plant series were limited to.
				demandSeries = .Series.Add(StringTable.TextTable165(StringTable.TableVersion))
				demandSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
				demandSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
				pointIndex = 0
				For j = first To last
					If Not hotWater Then
						demandSeries.Points.AddXY(xLabels(j), MWaerme.YearlyNormalizedValues(j, yearIndex).wertheizungsumme)
					ElseIf hotWater Then
						demandSeries.Points.AddXY(xLabels(j), MWaerme.YearlyNormalizedValues(j, yearIndex).wertww)
					End If
					demandSeries.Points(pointIndex).Color = demandLineColor
					If Not useDates Then demandSeries.Points(pointIndex).AxisLabel = CStr(j)
					pointIndex = pointIndex + 1
				Next
				demandSeries.IsVisibleInLegend = False
				.Legends(0).CustomItems.Add(demandLineColor, StringTable.TextTable165(StringTable.TableVersion))  'Legende
				demandSeries = Nothing

				' The buffer balance line is drawn only when showBufferBalance and useDates are
				' both True. Its arrays are flat over all years: yearIndex 2, hour 5 reads index
				' 8765.
				If showBufferBalance Then
					If useDates Then
						balanceSeries = .Series.Add(StringTable.TextTable244(StringTable.TableVersion))
						balanceSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
						balanceSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
						pointIndex = 0
						For j = first To last
							If Not hotWater Then
								balanceSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).puffersaldont(0, (yearIndex - 1) * 8760 + j))
							ElseIf hotWater Then
								balanceSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).puffersaldoww(0, (yearIndex - 1) * 8760 + j))
							End If
							balanceSeries.Points(pointIndex).Color = bufferBalanceColor
							If Not useDates Then balanceSeries.Points(pointIndex).AxisLabel = CStr(j)
							pointIndex = pointIndex + 1
						Next
						balanceSeries.IsVisibleInLegend = False
						If Not hotWater Then
							.Legends(0).CustomItems.Add(bufferBalanceColor, StringTable.TextTable388(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable415(StringTable.TableVersion)) 'Legende
						ElseIf hotWater Then
							.Legends(0).CustomItems.Add(bufferBalanceColor, StringTable.TextTable244(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable416(StringTable.TableVersion))  'Legende
						End If
						balanceSeries = Nothing
					End If
				End If
			Else
				' Cooling mode: the cooling output of module 0 is capped at the hour's cooling
				' demand while the module is on, and is 0 otherwise.
				coolingSeries = .Series.Add(StringTable.TextTable238(StringTable.TableVersion))
				coolingSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
				coolingSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
				pointIndex = 0
				For j = first To last
					If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).eingeschaltet(j, yearIndex) Then
						coolingSeries.Points.AddXY(xLabels(j), Math.Min(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(j, yearIndex), MWaerme.YearlyNormalizedValues(j, yearIndex).wertkaelte))
					Else : coolingSeries.Points.AddXY(xLabels(j), 0)
					End If
					coolingSeries.Points(pointIndex).Color = coolingColor
					pointIndex = pointIndex + 1
				Next
				coolingSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(coolingColor, StringTable.TextTable238(StringTable.TableVersion))  'Legende
				coolingSeries = Nothing

				' Generator output is stacked only when stromerzeuger_aktiv is set.
				If MWP_Anlagen.HeatPumps(plantIndex).stromerzeuger_aktiv Then
					generatorSeries = .Series.Add(StringTable.TextTable371(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable373(StringTable.TableVersion))
					generatorSeries.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
					If useDates Then
						generatorSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
						pointIndex = 0
						For j = first To last
							generatorSeries.Points.AddXY(xLabels(j), MWP_Anlagen.HeatPumps(plantIndex).stromerzeuger_map(j, yearIndex))
							generatorSeries.Points(pointIndex).Color = generatorColor
							pointIndex = pointIndex + 1
						Next
						generatorSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(generatorColor, StringTable.TextTable371(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable373(StringTable.TableVersion))
					Else
						generatorSeries.XValueType = DataVisualization.Charting.ChartValueType.Int32 'mit int()-Achse ohne Übereinanderliegende Beschriftungen
						pointIndex = 0
						For j = first To last
							generatorSeries.Points.AddXY(j, MWP_Anlagen.HeatPumps(plantIndex).stromerzeuger_map(j, yearIndex))
							generatorSeries.Points(pointIndex).Color = generatorColor
							generatorSeries.Points(pointIndex).AxisLabel = CStr(j)
							pointIndex = pointIndex + 1
						Next
						generatorSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(generatorLegendColor, StringTable.TextTable371(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable373(StringTable.TableVersion))
					End If
					generatorSeries = Nothing
				End If

				' The cooling demand line plays the same role as the heating demand line.
				coolingDemandSeries = .Series.Add(StringTable.TextTable397(StringTable.TableVersion))
				coolingDemandSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
				coolingDemandSeries.XValueType = DataVisualization.Charting.ChartValueType.Date
				pointIndex = 0
				For j = first To last
					coolingDemandSeries.Points.AddXY(xLabels(j), MWaerme.YearlyNormalizedValues(j, yearIndex).wertkaelte)
					coolingDemandSeries.Points(pointIndex).Color = coolingDemandColor
					If Not useDates Then coolingDemandSeries.Points(pointIndex).AxisLabel = CStr(j)
					pointIndex = pointIndex + 1
				Next
				coolingDemandSeries.IsVisibleInLegend = False : .Legends(0).CustomItems.Add(coolingDemandColor, StringTable.TextTable397(StringTable.TableVersion))
				coolingDemandSeries = Nothing
			End If

			' Scans every Y value of every point in every series. maxY and minY start at 0, so the
			' scanned range always includes zero.
			If .Series.Count > 0 Then

				For seriesIndex = 0 To .Series.Count - 1
					For valuePointIndex = 0 To .Series(seriesIndex).Points.Count - 1
						For valueIndex = 0 To .Series(seriesIndex).Points(CInt(valuePointIndex)).YValues.Count - 1
							If maxY < .Series(seriesIndex).Points(CInt(valuePointIndex)).YValues(valueIndex) Then maxY = .Series(seriesIndex).Points(CInt(valuePointIndex)).YValues(valueIndex)
							If minY > .Series(seriesIndex).Points(CInt(valuePointIndex)).YValues(valueIndex) Then minY = .Series(seriesIndex).Points(CInt(valuePointIndex)).YValues(valueIndex)
						Next
					Next
				Next
				' Tiny negatives down to -0.001 count as 0, so rounding noise does not add a
				' negative axis step.
				If minY < 0 And minY > -0.001 Then minY = 0
				range = maxY - minY
				' Picks the smallest interval of the form 1, 2 or 5 times 10^exponent for which 11
				' steps exceed the range. Example: range 430 fails at exponent 0 (11, 22, 55),
				' then 1×10×11 = 110 and 2×10×11 = 220 fail, and 5×10×11 = 550 passes, giving 50.
				' Since exponent starts at 0, the interval is never below 1.
				factor = 11
				Do Until exponent = 100
					If 1 * 10 ^ exponent * factor > range Then
						range = 1 * 10 ^ exponent
						Exit Do
					ElseIf 2 * 10 ^ exponent * factor > range Then
						range = 2 * 10 ^ exponent
						Exit Do
					ElseIf 5 * 10 ^ exponent * factor > range Then
						range = 5 * 10 ^ exponent
						Exit Do
					End If
					exponent = exponent + 1
				Loop
				.ChartAreas(0).AxisY.Interval = range

				' Maximum becomes the first multiple of the interval at or above maxY: 430 with
				' interval 50 gives 450.
				For axisValue = 0 To maxY + range Step range
					If axisValue >= maxY Then
						.ChartAreas(0).AxisY.Maximum = axisValue
						Exit For
					End If
				Next

				' Steps down from 0 to the first multiple at or below minY: -70 with interval 50
				' gives -100, and a minY of 0 gives 0.
				For axisValue = 0 To minY - range Step -range
					If axisValue <= minY Then
						.ChartAreas(0).AxisY.Minimum = axisValue
						Exit For
					End If
				Next
			End If

			.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643508112)
			' When the style combo box is at index 0, the same custom-properties string is applied
			' to every series in the chart.
			If ApplicationHost.GetForms().DetailsForm.ChartStyleComboBox.SelectedIndex = 0 Then
				For j = 0 To .Series.Count - 1
					.Series(j).CustomProperties = StringTable2.GetString(643481732)
				Next
			End If
		End With
	End Sub
#End Region

End Module
