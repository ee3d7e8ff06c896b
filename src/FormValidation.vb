''' <summary>
''' Checks the entries on the main form and on the synthesis and project-data forms before a
''' calculation step, and filters keystrokes typed into numeric text boxes. Each check first empties
''' two shared message arrays in Utilities2 through ClearMessages, then adds texts with StoreError
''' (into Footers) or StoreMessage (into Headers), so a caller reads the messages after the check
''' and before the next check clears them. Most checks start a counter at the number of required
''' items, subtract one per satisfied item and succeed only when it ends at zero. The main-form
''' checks then call ResetMainForm on success or ShowReadyState on failure, while the synthesis and
''' project checks open the missing-items dialog on failure.
''' </summary>
Module FormValidation

	''' <summary>
	''' Chooses the main form's display state from FormDataStore.State.IsValid. When the state is
	''' valid it returns True after ResetMainForm; otherwise it hides the result controls, enables
	''' GroupBox1 again, calls ShowReadyState, stores an error and returns False.
	''' </summary>
	Public Function ApplyDisplayState(ByVal silent As Boolean) As Object

		' Emptying the message arrays first means that only the error added below, if any, is left
		' afterwards.
		ClearMessages()

		Dim mainForm As Hauptform = ApplicationHost.GetForms().Hauptform
		With mainForm
			If FormDataStore.State.IsValid Then
				.Label4.Visible = True
				.Button3.Visible = True
				.Button5.Visible = True
				.InfoLabel.Visible = True
				' GroupBox1 is disabled while the state is valid and enabled in the other branch,
				' so its inputs can be edited only when the state is not valid.
				.GroupBox1.Enabled = False
				Utilities2.ResetMainForm()
				ApplyDisplayState = True

				' After ResetMainForm runs, Label4, Button3 and InfoLabel are hidden again, so of
				' the controls shown above only Button5 stays visible in this branch.
				.Label4.Visible = False
				.Button3.Visible = False
				.InfoLabel.Visible = False
			Else
				.Label4.Visible = False
				.Button3.Visible = False
				.Button5.Visible = False
				' Button6 is hidden here but not touched in the valid branch, which leaves it as
				' it was.
				.Button6.Visible = False
				.InfoLabel.Visible = False
				.GroupBox1.Enabled = True
				Utilities2.ShowReadyState()
				ApplyDisplayState = False
				' The message text is chosen by FormTextLoader.StepCounter, as for most messages
				' in this module.
				FormValidation.StoreError(StringResources.CalculationStateMessage(FormTextLoader.StepCounter))
			End If

		End With
	End Function

	''' <summary>
	''' Checks the main form's required entries: six text boxes must be filled, six combo boxes must
	''' have a selection, five of the text boxes must hold numbers in range, and three combo pairs
	''' must be in order. A filled field is painted light yellow. An empty field is painted red
	''' unless silent is True; in that case its message is still stored but its colour is left as it
	''' was. Returns True only when both counters reach zero.
	''' </summary>
	Public Function ValidateInputs(ByVal silent As Boolean) As Object

		ClearMessages()

		'de: Eingaben einer Wärmepumpe überprüfen
		'en: Check Heatpump Inputs
		Dim mainForm As Hauptform = ApplicationHost.GetForms().Hauptform
		' Twelve presence checks follow (six text boxes and six combo boxes), and each subtracts
		' one when satisfied; the optional value below can add a thirteenth.
		Dim missingCount As Integer = 12
		' Eight value checks follow: five numeric text boxes and three combo-box ranges. TextBox5
		' is checked for presence only, not for its number.
		Dim invalidCount As Integer = 8

		With mainForm

			' Empty entries go to StoreError, while the number and range failures further down go
			' to StoreMessage, so the two kinds of message end up in separate arrays.
			If .TextBox17.Text <> String.Empty Then
				missingCount = missingCount - 1
				.TextBox17.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label5.Text & StringTable2.GetString(643501423) & StringResources.EmptyFieldMessage(FormTextLoader.StepCounter))
				If silent = False Then .TextBox17.BackColor = Color.Red
			End If

			If .TextBox18.Text <> String.Empty Then
				missingCount = missingCount - 1
				.TextBox18.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label10.Text & StringTable2.GetString(643501423) & StringResources.EmptyFieldMessage(FormTextLoader.StepCounter))
				If silent = False Then .TextBox18.BackColor = Color.Red
			End If

			If .TextBox4.Text <> String.Empty Then
				missingCount = missingCount - 1
				.TextBox4.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label7.Text & StringTable2.GetString(643501423) & StringResources.EmptyFieldMessage(FormTextLoader.StepCounter))
				If silent = False Then .TextBox4.BackColor = Color.Red
			End If

			If .TextBox3.Text <> String.Empty Then
				missingCount = missingCount - 1
				.TextBox3.BackColor = Color.LightYellow
			Else
				' TextBox3 reports with Label5's text, the same label TextBox17 uses, so both
				' fields carry the same name in their messages.
				Call FormValidation.StoreError(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label5.Text & StringTable2.GetString(643501423) & StringResources.EmptyFieldMessage(FormTextLoader.StepCounter))
				If silent = False Then .TextBox3.BackColor = Color.Red
			End If

			If .TextBox6.Text <> String.Empty Then
				missingCount = missingCount - 1
				.TextBox6.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label4.Text & StringTable2.GetString(643501423) & StringResources.EmptyFieldMessage(FormTextLoader.StepCounter))
				If silent = False Then .TextBox6.BackColor = Color.Red
			End If

			If .TextBox5.Text <> String.Empty Then
				missingCount = missingCount - 1
				.TextBox5.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .label22.Text & StringTable2.GetString(643501423) & StringResources.EmptyFieldMessage(FormTextLoader.StepCounter))
				If silent = False Then .TextBox5.BackColor = Color.Red
			End If

			' SelectedIndex is -1 when nothing is chosen, so any chosen item counts as present,
			' including the first one at index 0.
			If .ComboBox1.SelectedIndex > -1 Then
				missingCount = missingCount - 1
				.ComboBox1.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.SelectionFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label1009.Text & StringTable2.GetString(643501423) & StringResources.NoSelectionMessage(FormTextLoader.StepCounter))
				If silent = False Then .ComboBox1.BackColor = Color.Red
			End If

			If .ComboBox2.SelectedIndex > -1 Then
				missingCount = missingCount - 1
				.ComboBox2.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.SelectionFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label1009.Text & StringTable2.GetString(643501423) & StringResources.NoSelectionMessage(FormTextLoader.StepCounter))
				If silent = False Then .ComboBox2.BackColor = Color.Red
			End If

			If .ComboBox3.SelectedIndex > -1 Then
				missingCount = missingCount - 1
				.ComboBox3.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.SelectionFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label14.Text & StringTable2.GetString(643501423) & StringResources.NoSelectionMessage(FormTextLoader.StepCounter))
				If silent = False Then .ComboBox3.BackColor = Color.Red
			End If

			If .ComboBox4.SelectedIndex > -1 Then
				missingCount = missingCount - 1
				.ComboBox4.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.SelectionFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label14.Text & StringTable2.GetString(643501423) & StringResources.NoSelectionMessage(FormTextLoader.StepCounter))
				If silent = False Then .ComboBox4.BackColor = Color.Red
			End If

			If .ComboBox5.SelectedIndex > -1 Then
				missingCount = missingCount - 1
				.ComboBox5.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.SelectionFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label1006.Text & StringTable2.GetString(643501423) & StringResources.NoSelectionMessage(FormTextLoader.StepCounter))
				If silent = False Then .ComboBox5.BackColor = Color.Red
			End If

			If .ComboBox6.SelectedIndex > -1 Then
				missingCount = missingCount - 1
				.ComboBox6.BackColor = Color.LightYellow
			Else
				Call FormValidation.StoreError(StringResources.SelectionFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label1006.Text & StringTable2.GetString(643501423) & StringResources.NoSelectionMessage(FormTextLoader.StepCounter))
				If silent = False Then .ComboBox6.BackColor = Color.Red
			End If

			' IsNumeric is tested first, so the comparison below runs only on text that converts
			' to a number. An empty box fails IsNumeric and therefore gets a number message here
			' as well as the empty-field error above.
			If IsNumeric(.TextBox17.Text) Then
				' The text is converted to a number for the comparison, so zero is accepted and
				' any negative value is refused. For example, "-1" adds a message and leaves
				' invalidCount one higher.
				If .TextBox17.Text >= 0 Then
					invalidCount = invalidCount - 1
				Else
					Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label5.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label5.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
			End If

			If IsNumeric(.TextBox18.Text) Then
				If .TextBox18.Text >= 0 Then
					invalidCount = invalidCount - 1
				Else
					Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label10.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label10.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
			End If

			If IsNumeric(.TextBox4.Text) Then
				If .TextBox4.Text >= 0 Then
					invalidCount = invalidCount - 1
				Else
					Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label7.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label7.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
			End If

			If IsNumeric(.TextBox3.Text) Then
				If .TextBox3.Text >= 0 Then
					invalidCount = invalidCount - 1
				Else
					Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label5.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label5.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
			End If
			' TextBox6 has a lower bound of its own: any value above -100 passes, so -99 is
			' accepted while -100 itself is refused.
			If IsNumeric(.TextBox6.Text) Then
				If .TextBox6.Text > -100 Then
					invalidCount = invalidCount - 1
				Else
					Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label4.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreMessage(StringResources.InputFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label4.Text & StringTable2.GetString(643501423) & StringResources.InvalidNumberMessage(FormTextLoader.StepCounter))
			End If

			' The first box of each pair must not come after the second in its list. Both at -1
			' compare equal and pass, as does an unset first box against any selection, so the
			' presence checks above are what catch an empty pair. For example, indexes 3 and 1
			' fail and store a range message.
			If .ComboBox1.SelectedIndex <= .ComboBox2.SelectedIndex Then
				invalidCount = invalidCount - 1
			Else
				Call FormValidation.StoreMessage(StringResources.RangeFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label1009.Text & StringTable2.GetString(643501423) & StringResources.InvalidRangeMessage(FormTextLoader.StepCounter))
			End If
			If .ComboBox3.SelectedIndex <= .ComboBox4.SelectedIndex Then
				invalidCount = invalidCount - 1
			Else
				Call FormValidation.StoreMessage(StringResources.RangeFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label14.Text & StringTable2.GetString(643501423) & StringResources.InvalidRangeMessage(FormTextLoader.StepCounter))
			End If

			If .ComboBox5.SelectedIndex <= .ComboBox6.SelectedIndex Then
				invalidCount = invalidCount - 1
			Else
				Call FormValidation.StoreMessage(StringResources.RangeFieldPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label1006.Text & StringTable2.GetString(643501423) & StringResources.InvalidRangeMessage(FormTextLoader.StepCounter))
			End If

			' Ticking OptionalValueCheckBox adds one required item, which is taken back only when
			' its text box holds a number. An empty box stores no message but leaves the counter
			' at one, so the result is still False; a non-numeric entry stores an error.
			If .OptionalValueCheckBox.Checked Then

				missingCount = missingCount + 1
				If .OptionalValueTextBox.Text <> String.Empty Then
					If IsNumeric(.OptionalValueTextBox.Text) Then
						missingCount = missingCount - 1
					Else
						Call FormValidation.StoreError(StringResources.OptionalValueMessage(FormTextLoader.StepCounter))
					End If
				End If

			End If

		End With

		' One unmet check on either counter fails the whole form and puts the main form into its
		' ready state instead of resetting it.
		If missingCount <> 0 Or invalidCount <> 0 Then
			Utilities2.ShowReadyState()
			ValidateInputs = False
		Else
			Utilities2.ResetMainForm()
			ValidateInputs = True
		End If

	End Function

	''' <summary>
	''' Succeeds only when MLastgangimport._loadIndex is above zero, and in that case also shows
	''' Label8 and Button24; otherwise those controls are left as they are. invalidCount stays at
	''' zero, so the outcome rests on that one check.
	''' </summary>
	Public Function UpdateImportButtons(ByVal silent As Boolean) As Object

		ClearMessages()
		UpdateImportButtons = False

		'de: Überprüfen ob die Eingaben zur anschließenden Berechnung benötigt werden
		'en: Check to see if the inputs are needed for calculations
		Dim mainForm As Hauptform = ApplicationHost.GetForms().Hauptform

		Dim missingCount As Integer = 1
		Dim invalidCount As Integer = 0

		If MLastgangimport._loadIndex > 0 Then
			missingCount = missingCount - 1
			mainForm.Label8.Visible = True
			mainForm.Button24.Visible = True
		Else
			Call FormValidation.StoreError(StringTable2.GetString(643482478))
		End If

		' This condition and the one below are exact opposites, so exactly one of ShowReadyState
		' or ResetMainForm runs.
		If missingCount <> 0 Or invalidCount <> 0 Then
			UpdateImportButtons = False
			Utilities2.ShowReadyState()
		End If

		If missingCount = 0 And invalidCount = 0 Then
			Utilities2.ResetMainForm()
			UpdateImportButtons = True
		End If

	End Function

	''' <summary>
	''' No return type is declared, so the result is an Object holding a Boolean. Checks that
	''' TextBox33 holds a number, that TextBox12 also holds one when RadioButton3 is selected, and
	''' that at least one option is chosen.
	''' </summary>
	Function ValidateOptions(ByVal silent As Boolean)

		ClearMessages()
		Dim mainForm As Hauptform = ApplicationHost.GetForms().Hauptform

		Dim invalidCount As Integer = 0
		' missingCount starts at the Integer default of zero and is raised by one as each
		' requirement is reached.
		Dim missingCount As Integer
		missingCount = missingCount + 1

		' An empty or non-numeric TextBox33 keeps its item missing but stores no message, and
		' TextBox12 below behaves the same, so the check can fail with no message stored.
		If mainForm.TextBox33.Text <> String.Empty Then
			If IsNumeric(mainForm.TextBox33.Text) Then
				missingCount = missingCount - 1
			End If
		End If

		If mainForm.RadioButton3.Checked = True Then
			missingCount = missingCount + 1
			If mainForm.TextBox12.Text <> String.Empty Then
				If IsNumeric(mainForm.TextBox12.Text) Then
					missingCount = missingCount - 1
				End If
			End If
		End If

		'Beliebige sonstigen Eingaben 
		missingCount = missingCount + 1
		' Any one of the six check boxes, or EnablePumpF on the first entry of
		' FormDataStore.Parameters, satisfies this item. Example: TextBox33 holding 5,
		' RadioButton3 selected with TextBox12 empty, and CheckBox5 ticked leaves missingCount at
		' 1, so the result is False.
		If Not mainForm.CheckBox5.Checked And Not mainForm.checkBox4.Checked And Not mainForm.CheckBox3.Checked And Not mainForm.CheckBox2.Checked And Not mainForm.checkBox22.Checked And Not mainForm.checkBox12.Checked And Not FormDataStore.Parameters(0).EnablePumpF Then
			Call FormValidation.StoreError(StringResources.NoOptionMessage(FormTextLoader.StepCounter))
		Else
			missingCount = missingCount - 1
		End If

		If invalidCount <> 0 Or missingCount <> 0 Then
			Utilities2.ShowReadyState()
			ValidateOptions = False
		Else
			Utilities2.ResetMainForm()
			ValidateOptions = True
		End If

	End Function

	''' <summary>
	''' Succeeds only when DetailListView is enabled. Otherwise it stores a message, calls
	''' ShowReadyState and returns the False set at the start.
	''' </summary>
	Function CheckEnabledState(ByVal silent As Boolean)

		ClearMessages()
		CheckEnabledState = False
		Dim mainForm As Hauptform = ApplicationHost.GetForms().Hauptform

		Dim invalidCount As Integer = 0
		Dim missingCount As Integer = 1

		If mainForm.DetailListView.Enabled Then missingCount = missingCount - 1 Else Call FormValidation.StoreError(StringResources.ListEnabledMessage(FormTextLoader.StepCounter))

		If invalidCount <> 0 Or missingCount <> 0 Then
			Utilities2.ShowReadyState()
		End If

		If invalidCount = 0 And missingCount = 0 Then
			Utilities2.ResetMainForm()
			CheckEnabledState = True
		End If

	End Function

	''' <summary>
	''' Puts the message into the first empty slot of Utilities2.Headers, starting at index 1, so
	''' slot 0 is never written. When every slot is filled the message is dropped without notice. A
	''' message that is itself empty leaves its slot looking free for the next call.
	''' </summary>
	Public Sub StoreMessage(ByVal message As String)
		'Puffert die die erscheinenden Meldungen zwischen der Überprufüng der Eingabe und dem Ausgabefenster, indem sie in einen String-Array geschrieben werden
		'In diesem Fall werden die Meldungen, die nach einer genauen Spezifikation in der Eingabe-Überprüfung benötigt werden, gepuffert
		For i As Integer = 1 To _
		UBound(Utilities2.Headers)
			If Utilities2.Headers(i) = String.Empty Then
				Utilities2.Headers(i) = message
				Exit For
			End If
		Next i

	End Sub

	''' <summary>
	''' Follows the same slot rule as StoreMessage, but fills Utilities2.Footers, which most checks
	''' here use for their errors.
	''' </summary>
	Public Sub StoreError(ByVal message As String)
		'Puffert die die erscheinenden Meldungen zwischen der Überprufüng der Eingabe und dem Ausgabefenster, indem sie in einen String-Array geschrieben werden
		For i As Integer = 1 To _
		UBound(Utilities2.Footers)
			If Utilities2.Footers(i) = String.Empty Then
				Utilities2.Footers(i) = message
				Exit For
			End If
		Next i

	End Sub

	''' <summary>
	''' Must run before a check stores its messages, because the Store methods only fill empty
	''' slots. Without it, old messages would remain, and new ones would be dropped once the arrays
	''' fill up. Only index 1 and above is cleared, matching the slots the Store methods use.
	''' </summary>
	Public Sub ClearMessages()
		'de: Löscht die Meldungen der in den Ausgabefenster ausgegeben werden
		'en: Deletes messages that are sent to output window
		For i As Integer = 1 To _
		UBound(Utilities2.Headers)
			Utilities2.Headers(i) = String.Empty
		Next i
		For i As Integer = 1 To _
		UBound(Utilities2.Footers)
			Utilities2.Footers(i) = String.Empty
		Next i
	End Sub

	''' <summary>
	''' Refuses the double-quote (34) and single-quote (39) character codes and allows every other
	''' code.
	''' </summary>
	Public Function IsAllowedChar(ByVal charCode As Integer) As Boolean
		IsAllowedChar = True
		Select Case charCode
			Case 34, 39
				IsAllowedChar = False
		End Select
	End Function

	''' <summary>
	''' Allows backspace (8) and the digits 0 to 9 (48 to 57); every other key code gives False. No
	''' return type is declared, so the result is an Object.
	''' </summary>
	Public Function IsNumericKey(ByVal keyCode As Integer)
		'de: Lässt nur ganzzahlige Eingaben zu

		'en: Allows input of whole numbers
		IsNumericKey = True
		Select Case keyCode
			Case 8, 48 To 57
			Case Else
				IsNumericKey = False
		End Select
	End Function

	''' <summary>
	''' Key filter for decimal entry: backspace and digits pass, a comma (44) passes only while
	''' currentText holds no comma, and any other key is refused. Example: with currentText "12,5" a
	''' further comma finds one match and is refused, while with "125" it is accepted.
	''' </summary>
	Public Function IsValidCommaInput(ByVal keyCode As Integer, ByVal currentText As String)
		'de: Kommazahlen bzw. reelle Zahlen werden akzeptiert

		'en: Validates whether the input is a real or float number
		Dim separatorCount As Integer
		Dim position As Integer

		IsValidCommaInput = True
		Select Case keyCode
			Case 8, 48 To 57

			' A comma is accepted only while the text holds no comma; one match is enough to refuse
			' it.
			Case 44						'Kommazahlen/Reele Zahlen

				'Komma check
				separatorCount = 0
				position = 1
				' The loop stops at the second match or when no further comma is found; only whether
				' the count is above zero is used.
				Do While separatorCount <> 2
					If InStr(position, currentText, ",") > 0 Then
						position = InStr(position, currentText, ",") + 1
						separatorCount = separatorCount + 1
					Else
						Exit Do
					End If

				Loop
				'Komma check end

				If separatorCount > 0 Then
					IsValidCommaInput = False
				Else
					IsValidCommaInput = True
				End If

			Case Else
				IsValidCommaInput = False
		End Select

	End Function


	''' <summary>
	''' Extends the comma rule with the minus key (45). A minus is refused when currentText already
	''' holds one or when cursorPosition is above zero, so it can only be typed at the very start of
	''' a text that has none.
	''' </summary>
	Public Function IsValidSignedInput(ByVal keyCode As Integer, ByVal currentText As String, ByVal cursorPosition As Byte) As Object


		'Komma/Minus Check für die Funktion die Reelle Zahlen überprüft
		Dim separatorCount As Integer
		Dim position As Integer

		IsValidSignedInput = True
		Select Case keyCode
			Case 8, 48 To 57

			' Same rule as IsValidCommaInput: a comma is refused once the text holds a comma.
			Case 44						'Kommazahlen/Reele Zahlen

				'Komma check
				separatorCount = 0
				position = 1
				Do While separatorCount <> 2
					If InStr(position, currentText, ",") > 0 Then
						position = InStr(position, currentText, ",") + 1
						separatorCount = separatorCount + 1
					Else
						Exit Do
					End If

				Loop
				'Komma check end

				If separatorCount > 0 Then
					IsValidSignedInput = False
				Else
					IsValidSignedInput = True
				End If

			Case 45

				' Uses the same counting loop as the comma case, here on minus signs, and again a
				' single match is enough to refuse.
				separatorCount = 0
				position = 1
				Do While separatorCount <> 2
					If InStr(position, currentText, "-") > 0 Then
						position = InStr(position, currentText, "-") + 1
						separatorCount = separatorCount + 1
					Else
						Exit Do
					End If

				Loop
				' Example: with currentText "5" and cursorPosition 0 a minus is accepted, giving
				' "-5"; with cursorPosition 1, or with currentText "-5", it is refused.
				If separatorCount > 0 Then
					IsValidSignedInput = False
					Exit Function
				End If

				'Minus Check
				If cursorPosition > 0 Then
					IsValidSignedInput = False
					Exit Function
				Else
					IsValidSignedInput = True
				End If

			Case Else
				IsValidSignedInput = False
		End Select

	End Function

	''' <summary>
	''' Checks the FWaermeSynth form, counting one item each out of five: a selection in
	''' GetValueCombo, a non-negative number in SeasonLabel, an output value, a status text and a
	''' numeric temperature. On failure it opens the missing-items dialog and returns False; on
	''' success it returns True without calling ResetMainForm or ShowReadyState.
	''' </summary>
	Public Function ValidateSynthesisForm() As Boolean
		'de: Überprüfung der Eingaben die für eine Wärmepumpen-Synthese notwändig sind
		'en: Checks necessary inputs for heatpump synthesis
		'en: Displays messages if the inputs below do not met min or max values
		'de: Gibt Meldungen aus wenn die Eingaben nicht den Max bzw Min Wert entsprechen
		Call ClearMessages()

		Dim synthForm As FWaermeSynth = ApplicationHost.GetForms().FWaermeSynth
		Dim missingCount As Integer = 5
		' invalidCount is never raised in this method, so the outcome rests on missingCount alone.
		Dim invalidCount As Integer = 0

		With synthForm
			If .GetValueCombo.SelectedIndex > -1 Then
				missingCount = missingCount - 1
			Else
				Call FormValidation.StoreError(StringResources.SynthSelectionMessage(FormTextLoader.StepCounter))
			End If

			If .SeasonLabel.Text <> String.Empty Then
				If IsNumeric(.SeasonLabel.Text) Then
					' The label text is converted to a number, so zero passes and a negative value
					' stores its own message instead of the general value message.
					If .SeasonLabel.Text >= 0 Then
						missingCount = missingCount - 1
					Else
						Call FormValidation.StoreError(StringResources.SynthNegativeMessage(FormTextLoader.StepCounter))
					End If
				Else
					Call FormValidation.StoreError(StringResources.SynthValueMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreError(StringResources.SynthValueMessage(FormTextLoader.StepCounter))
			End If

			If .ManualRadio.Checked Then
				If .GetOutputText.Text <> String.Empty Then
					If IsNumeric(.GetOutputText.Text) Then
						missingCount = missingCount - 1
					Else
						Call FormValidation.StoreError(StringResources.SynthOutputMessage(FormTextLoader.StepCounter))
					End If
				Else
					Call FormValidation.StoreError(StringResources.SynthOutputMessage(FormTextLoader.StepCounter))
				End If
			Else
				' Unless manual entry is selected, the output text is overwritten with the fixed
				' value "0,15" and counted as present, so any value typed there earlier is
				' replaced.
				.GetOutputText.Text = "0,15"
				missingCount = missingCount - 1
			End If

			If .GetStatusOneLabel.Text <> String.Empty Then
				missingCount = missingCount - 1
			Else
				Call FormValidation.StoreError(StringResources.SynthStatusMessage(FormTextLoader.StepCounter))
			End If

			If .TemperatureBox.Text <> String.Empty Then
				If IsNumeric(.TemperatureBox.Text) Then
					missingCount = missingCount - 1
				Else
					Call FormValidation.StoreError(StringResources.SynthTemperatureMessage(FormTextLoader.StepCounter))
				End If
			Else
				Call FormValidation.StoreError(StringResources.SynthTemperatureMessage(FormTextLoader.StepCounter))
			End If

			' The form passes only when all five checks subtracted; for example, a missing
			' temperature leaves missingCount at 1 and the dialog opens.
			If missingCount <> 0 Or invalidCount <> 0 Then
				ValidateSynthesisForm = False
				ViewStateManager.ShowMissingItemsDialog()
			Else
				ValidateSynthesisForm = True
			End If

		End With
	End Function

	''' <summary>
	''' Requires at least two of the four check boxes on FProjektdaten to be ticked; otherwise it
	''' stores a message, opens the missing-items dialog and returns False.
	''' </summary>
	Public Function ValidateProjectData() As Boolean

		ClearMessages()
		' Each tick lowers the count by one, so three or four ticks take it below zero, which the
		' <= test still accepts. One tick leaves it at 1 and fails.
		Dim remainingCount As Integer = 2


		With ApplicationHost.GetForms().FProjektdaten
			If .GetCheckBox1.Checked = True Then remainingCount = remainingCount - 1
			If .GetCheckBox2.Checked = True Then remainingCount = remainingCount - 1
			If .GetCheckBox3.Checked = True Then remainingCount = remainingCount - 1
			If .GetCheckBox4.Checked = True Then remainingCount = remainingCount - 1

			If remainingCount <= 0 Then
				ValidateProjectData = True

			Else
				StoreError(StringResources.ProjectSelectionMessage(FormTextLoader.StepCounter))
				ViewStateManager.ShowMissingItemsDialog()
				ValidateProjectData = False
			End If
		End With
	End Function
End Module
