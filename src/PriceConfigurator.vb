''' <summary>
''' Keeps the first entry of FormDataStore.Parameters in step with the dialog FStrompreisNeu and
''' with the summary label on the main form. ShowConfigDialog copies the stored values into the
''' dialog controls and shows it modally. SaveConfigDialog first runs IsScheduleValid, then converts
''' the control contents back into Parameters(0) and rebuilds the label through BuildSummaryText.
''' Time selections are slot indexes from 0 to 96 in 15-minute steps, turned into text by
''' FormatSlotLabel. IsPopulating is False while ShowConfigDialog and ResetDefaultSchedule set
''' controls from code, and True afterwards.
''' </summary>
Module PriceConfigurator
	Public IsPopulating As Boolean

	''' <summary>
	''' Fügt den Text für die Formelanzeige auf der Hauptform zusammen
	''' </summary>
	Public Sub BuildSummaryText()
		Dim txt As String = String.Empty, wert As Boolean = True

		' Price lines appear only when the details option is on; the efficiency line below is
		' decided separately.
		If FormDataStore.Parameters(0).PriceDetailsEnabled = True Then
			txt = txt & StringResources.SummaryTitle(FormTextLoader.StepCounter) & ": "

			' A base price of zero or less adds nothing. Only ZoneSelectionA values 1 and 2 add
			' text, and 2 also puts the second unit label from ColumnLabels into the format
			' string; any other value still adds the line break.
			If FormDataStore.Parameters(0).ZoneTemperaturesA(0) > 0 Then
				Select Case FormDataStore.Parameters(0).ZoneSelectionA
					Case 1
						txt = txt & StringResources.BasePriceLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).ZoneTemperaturesA(0), "n2 " & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
					Case 2
						txt = txt & StringResources.BasePriceLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).ZoneTemperaturesA(0), "n2 " & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " " & ColumnLabels.SecondUnits(FormTextLoader.StepCounter) & " ")
				End Select
				txt = txt & vbCrLf
			End If
			If FormDataStore.Parameters(0).ZoneTemperaturesB(0) > 0 Then
				Select Case FormDataStore.Parameters(0).ZoneSelectionB
					Case 1
						txt = txt & StringResources.ConsumptionPriceLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).ZoneTemperaturesB(0), "n2 " & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & "kg")
					Case 2
						txt = txt & StringResources.ConsumptionPriceLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).ZoneTemperaturesB(0), "n2 " & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " " & ColumnLabels.SecondUnits(FormTextLoader.StepCounter) & " ")
				End Select
				txt = txt & vbCrLf
			End If
			' Equal first and second rates give one line; otherwise both rates appear on separate
			' lines.
			If FormDataStore.Parameters(0).FirstRate = FormDataStore.Parameters(0).SecondRate Then
				' For an active catalog entry the rate is stored as a fraction and shown times 100
				' with the entry's Unit text, e.g. a stored 0.19 shows as 19; otherwise the stored
				' value is shown as is with the entry's Name.
				Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
					Case False
						txt = txt & StringResources.RateLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).FirstRate, "n" & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " %")
					Case wert
						txt = txt & StringResources.RateLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).FirstRate * 100, "n" & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & " %")
				End Select
			Else
				Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
					Case False
						txt = txt & StringResources.FirstRateLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).FirstRate, "n" & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " %")
						txt = txt & vbCrLf
						txt = txt & StringResources.SecondRateLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).SecondRate, "n" & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " %")
					Case wert
						txt = txt & StringResources.FirstRateLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).FirstRate * 100, "n" & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & " %")
						txt = txt & vbCrLf
						txt = txt & StringResources.SecondRateLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).SecondRate * 100, "n" & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & " %")
				End Select
			End If
		End If
		' The efficiency line is left out only when the factor lies strictly between 2.79 and
		' 2.81, so 2.8 adds nothing while 2.5 or 3.0 adds a line; this runs even with price
		' details off.
		If FormDataStore.Parameters(0).EfficiencyFactor <= 2.79 Or FormDataStore.Parameters(0).EfficiencyFactor >= 2.81 Then
			txt = txt & vbCrLf
			txt = txt & StringResources.EfficiencyLabel(FormTextLoader.StepCounter) & ": " & Format(FormDataStore.Parameters(0).EfficiencyFactor, "n1")
		End If

		ApplicationHost.GetForms().Hauptform().Label3().Text = txt
	End Sub

	''' <summary>
	''' updatet Einstellungen auf Klasse FStrompreisNeu
	''' </summary>
	Public Sub ShowConfigDialog()
		Dim wert As Boolean = True

		With ApplicationHost.GetForms().FStrompreisNeu
			.GetPriceDetailsCheckBox().Checked = FormDataStore.Parameters(0).PriceDetailsEnabled

			With .GetBasePriceUnitComboBox()
				' Unit texts are added only to an empty list, so repeated calls do not duplicate
				' them.
				If .Items.Count = 0 Then
					.Items.Clear()
					.Items.Add(ColumnLabels.FirstUnits(FormTextLoader.StepCounter))
					.Items.Add(ColumnLabels.SecondUnits(FormTextLoader.StepCounter))
				End If
				' ZoneSelectionA 1 or 2 becomes combo index 0 or 1; SaveConfigDialog adds the one
				' back.
				.SelectedIndex = FormDataStore.Parameters(0).ZoneSelectionA - 1
			End With
			.GetBasePriceTextBox().Text = Format(FormDataStore.Parameters(0).ZoneTemperaturesA(0), "n2")
			.GetBasePriceUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name

			With .GetConsumptionPriceUnitComboBox()
				If .Items.Count = 0 Then
					.Items.Clear()
					.Items.Add(ColumnLabels.FirstUnits(FormTextLoader.StepCounter))
					.Items.Add(ColumnLabels.SecondUnits(FormTextLoader.StepCounter))
				End If
				.SelectedIndex = FormDataStore.Parameters(0).ZoneSelectionB - 1
			End With
			.GetConsumptionPriceTextBox().Text = Format(FormDataStore.Parameters(0).ZoneTemperaturesB(0), "n2")
			.GetConsumptionPriceUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & "kg"

			' Mirrors BuildSummaryText: an active catalog entry shows rates times 100 with its
			' Unit text, otherwise the raw rate with its Name.
			Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
				Case False
					.GetFirstRateTextBox().Text = Format(FormDataStore.Parameters(0).FirstRate, "n")
					.GetSecondRateTextBox().Text = Format(FormDataStore.Parameters(0).SecondRate, "n")
					.GetFirstRateUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " %"
					.GetSecondRateUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & " %"
				Case wert
					.GetFirstRateTextBox().Text = Format(FormDataStore.Parameters(0).FirstRate * 100, "n")
					.GetSecondRateTextBox().Text = Format(FormDataStore.Parameters(0).SecondRate * 100, "n")
					.GetFirstRateUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & " %"
					.GetSecondRateUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & " %"
			End Select

			.GetFirstOptionCheckBox().Checked = FormDataStore.Parameters(0).FirstOption
			.GetSecondOptionCheckBox().Checked = FormDataStore.Parameters(0).SecondOption
			.GetEfficiencyTextBox().Text = Format(FormDataStore.Parameters(0).EfficiencyFactor, "n1")
			' Capacity is shown times 1000 without decimals, e.g. a stored 1.5 appears as 1500
			' with the culture's group separator; SaveConfigDialog divides the entry by 1000.
			.GetCapacityTextBox().Text = Format(FormDataStore.Parameters(0).UsageUnitsA * 1000, "n0")

			.GetPriceDetailsPanel().Enabled = .GetPriceDetailsCheckBox().Checked

			' Marks the start of setting controls from code; it returns to True just before the
			' dialog opens.
			PriceConfigurator.IsPopulating = False

			Dim ctrl(0) As Control

			' Finds the controls named __nba1 to __nba6 anywhere in the dialog, nested containers
			' included, and refills each as a ComboBox with 97 time labels for slots 0 to 96.
			For i As Integer = 1 To 6
				ctrl = ApplicationHost.GetForms().FStrompreisNeu.Controls.Find("__nba" & Format(i, "n0"), True)

				With CType(ctrl(0), ComboBox)
					' Clearing on every call also drops any earlier selection in these boxes.
					.Items.Clear()

					For j As Integer = 0 To 96
						.Items.Add(PriceConfigurator.FormatSlotLabel(j))
					Next
				End With

			Next

			.GetScheduleCheckBox().Checked = FormDataStore.Parameters(0).HasRangeA
			.GetPeriod1CheckBox().Checked = FormDataStore.Parameters(0).HasRangeB
			.GetPeriod2CheckBox().Checked = FormDataStore.Parameters(0).HasRangeC
			.GetPeriod3CheckBox().Checked = FormDataStore.Parameters(0).HasRangeD
			.GetPeriod1StartComboBox().SelectedIndex = FormDataStore.Parameters(0).RangeAStart
			.GetPeriod1EndComboBox().SelectedIndex = FormDataStore.Parameters(0).RangeAEnd
			.GetPeriod2StartComboBox().SelectedIndex = FormDataStore.Parameters(0).RangeBStart
			.GetPeriod2EndComboBox().SelectedIndex = FormDataStore.Parameters(0).RangeBEnd
			.GetPeriod3StartComboBox().SelectedIndex = FormDataStore.Parameters(0).RangeCStart
			.GetPeriod3EndComboBox().SelectedIndex = FormDataStore.Parameters(0).RangeCEnd
			' Each panel is enabled from the check box just set, so its controls start in the
			' state matching the stored flag.
			.GetSchedulePanel().Enabled = .GetScheduleCheckBox().Checked
			.GetPeriod1Panel().Enabled = .GetPeriod1CheckBox().Checked
			.GetPeriod2Panel().Enabled = .GetPeriod2CheckBox().Checked
			.GetPeriod3Panel().Enabled = .GetPeriod3CheckBox().Checked

			PriceConfigurator.IsPopulating = True

			.ShowDialog()
		End With
	End Sub

	''' <summary>
	''' updatet Parameters Array (Konfigurationen), enthält Fehlerbehandlung
	''' </summary>
	Public Sub SaveConfigDialog()
		Dim wert As Boolean = True

		' An invalid schedule stops the save before any field changes and leaves the dialog open.
		If PriceConfigurator.IsScheduleValid = False Then
			MsgBox("Die Zeiträume der Heizungskonfiguration sind ungültig.", MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
		Else
			Try
				With ApplicationHost.GetForms().FStrompreisNeu
					FormDataStore.Parameters(0).PriceDetailsEnabled = .GetPriceDetailsCheckBox().Checked

					FormDataStore.Parameters(0).ZoneSelectionA = .GetBasePriceUnitComboBox().SelectedIndex + 1
					FormDataStore.Parameters(0).ZoneSelectionB = .GetConsumptionPriceUnitComboBox().SelectedIndex + 1
					' Text is converted implicitly to the numeric fields; text that cannot be
					' converted throws and lands in the Catch below.
					FormDataStore.Parameters(0).ZoneTemperaturesA(0) = .GetBasePriceTextBox().Text
					FormDataStore.Parameters(0).ZoneTemperaturesB(0) = .GetConsumptionPriceTextBox().Text

					Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
						Case False
							FormDataStore.Parameters(0).FirstRate = .GetFirstRateTextBox().Text
							FormDataStore.Parameters(0).SecondRate = .GetSecondRateTextBox().Text
						Case wert
							' With an active catalog entry the rate is entered in percent and
							' stored as a fraction, e.g. 19 becomes 0.19.
							FormDataStore.Parameters(0).FirstRate = .GetFirstRateTextBox().Text / 100
							FormDataStore.Parameters(0).SecondRate = .GetSecondRateTextBox().Text / 100
					End Select

					FormDataStore.Parameters(0).FirstOption = .GetFirstOptionCheckBox().Checked
					FormDataStore.Parameters(0).SecondOption = .GetSecondOptionCheckBox().Checked
					FormDataStore.Parameters(0).EfficiencyFactor = .GetEfficiencyTextBox().Text
					FormDataStore.Parameters(0).UsageUnitsA = .GetCapacityTextBox().Text / 1000

					' Rebuilds the main form summary from the price fields just stored; it does
					' not read the schedule fields set below.
					PriceConfigurator.BuildSummaryText()

					FormDataStore.Parameters(0).HasRangeA = .GetScheduleCheckBox().Checked
					FormDataStore.Parameters(0).HasRangeB = .GetPeriod1CheckBox().Checked
					FormDataStore.Parameters(0).HasRangeC = .GetPeriod2CheckBox().Checked
					FormDataStore.Parameters(0).HasRangeD = .GetPeriod3CheckBox().Checked
					FormDataStore.Parameters(0).RangeAStart = .GetPeriod1StartComboBox().SelectedIndex
					FormDataStore.Parameters(0).RangeAEnd = .GetPeriod1EndComboBox().SelectedIndex
					FormDataStore.Parameters(0).RangeBStart = .GetPeriod2StartComboBox().SelectedIndex
					FormDataStore.Parameters(0).RangeBEnd = .GetPeriod2EndComboBox().SelectedIndex
					FormDataStore.Parameters(0).RangeCStart = .GetPeriod3StartComboBox().SelectedIndex
					FormDataStore.Parameters(0).RangeCEnd = .GetPeriod3EndComboBox().SelectedIndex

					.Hide()
				End With
			Catch
				' Fields assigned before the failing conversion keep their new values, and the
				' dialog stays open for correction.
				MsgBox(StringResources.InputErrorMessage(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
			End Try
		End If
	End Sub

	''' <summary>
	''' baut String für Uhrzeit-Combobox in der Heizungskonfiguration
	''' </summary>
	Public Function FormatSlotLabel(slot As Integer) As String
		Dim tag As Integer, std As Integer, erg As String

		' Four slots per hour: slot \ 4 gives the hour and the remainder times 15 the minutes,
		' e.g. slot 33 gives 08.: 15 and slot 96 gives 24.: 00.
		tag = slot \ 4
		std = (slot Mod 4) * 15

		erg = Format(tag, "00") & ".: " & Format(std, "00")

		Return erg
	End Function

	''' <summary>
	''' fügt Default-Werte hinzu
	''' </summary>
	Public Sub ResetDefaultSchedule()
		PriceConfigurator.IsPopulating = False

		With ApplicationHost.GetForms().FStrompreisNeu
			' Enables all three periods with defaults that FormatSlotLabel shows as 08:00 to
			' 09:00, 10:30 to 12:00 and 17:30 to 19:00; lengths 4, 6 and 6 slots and gaps 6 and 22
			' pass IsScheduleValid. The schedule check box is left unchanged.
			.GetPeriod1CheckBox().Checked = True
			.GetPeriod2CheckBox().Checked = True
			.GetPeriod3CheckBox().Checked = True
			.GetPeriod1StartComboBox().SelectedIndex = 32
			.GetPeriod1EndComboBox().SelectedIndex = 36
			.GetPeriod2StartComboBox().SelectedIndex = 42
			.GetPeriod2EndComboBox().SelectedIndex = 48
			.GetPeriod3StartComboBox().SelectedIndex = 70
			.GetPeriod3EndComboBox().SelectedIndex = 76
		End With

		PriceConfigurator.IsPopulating = True
	End Sub

	''' <summary>
	''' prüft Eingaben in der Heizungskonfiguration:
	''' Länge der Absenk-Zeiträume und Abstand zwischen ihnen
	''' </summary>
	Public Function IsScheduleValid() As Boolean

		' Maximum period length in slots: eight slots of 15 minutes, i.e. two hours.
		Dim std As Integer = 8

		With ApplicationHost.GetForms().FStrompreisNeu

			' Each enabled period must span more than one slot and at most eight, so 30 minutes to
			' two hours; with start 32, end 33 fails, end 40 passes, end 41 fails.
			If .GetPeriod1CheckBox().Checked = True Then
				If .GetPeriod1EndComboBox().SelectedIndex - .GetPeriod1StartComboBox().SelectedIndex <= 1 Then
					Return False

				ElseIf .GetPeriod1EndComboBox().SelectedIndex - .GetPeriod1StartComboBox().SelectedIndex > std Then
					Return False
				End If
			End If
			If .GetPeriod2CheckBox().Checked = True Then
				If .GetPeriod2EndComboBox().SelectedIndex - .GetPeriod2StartComboBox().SelectedIndex <= 1 Then
					Return False

				ElseIf .GetPeriod2EndComboBox().SelectedIndex - .GetPeriod2StartComboBox().SelectedIndex > std Then
					Return False
				End If

				' The gap from the end of period 1 to the start of period 2 must be at least as
				' long as period 1; with 32 to 36 (length 4), period 2 may start at slot 40 or
				' later.
				If .GetPeriod1CheckBox().Checked = True Then
					If .GetPeriod2StartComboBox().SelectedIndex - .GetPeriod1EndComboBox().SelectedIndex < .GetPeriod1EndComboBox().SelectedIndex - .GetPeriod1StartComboBox().SelectedIndex Then
						Return False
					End If
				End If
			End If
			If .GetPeriod3CheckBox().Checked = True Then
				If .GetPeriod3EndComboBox().SelectedIndex - .GetPeriod3StartComboBox().SelectedIndex <= 1 Then
					Return False
				ElseIf .GetPeriod3EndComboBox().SelectedIndex - .GetPeriod3StartComboBox().SelectedIndex > std Then
					Return False
				End If

				' Period 3 is checked against period 2 when that is enabled, otherwise against
				' period 1; with neither enabled only its own length counts.
				If .GetPeriod2CheckBox().Checked = True Then
					If .GetPeriod3StartComboBox().SelectedIndex - .GetPeriod2EndComboBox().SelectedIndex < .GetPeriod2EndComboBox().SelectedIndex - .GetPeriod2StartComboBox().SelectedIndex Then
						Return False
					End If
				ElseIf .GetPeriod2CheckBox().Checked = False And .GetPeriod1CheckBox().Checked = True Then
					If .GetPeriod3StartComboBox().SelectedIndex - .GetPeriod1EndComboBox().SelectedIndex < .GetPeriod1EndComboBox().SelectedIndex - .GetPeriod1StartComboBox().SelectedIndex Then
						Return False
					End If
				End If
			End If

		End With

		' Disabled periods are never checked, so with all three off the schedule is valid.
		Return True

	End Function
End Module
