' Main window partial class that connects the form's controls to shared program modules. On load
' it hides itself behind a splash, runs the startup sequence, and then restores its position, size
' and state from slot 1 of the config arrays; on closing it may save the active run, then writes
' settings, window geometry and hint counts back. Tab navigation goes through
' `Utilities2.CurrentStep`, and the `Selecting` handler lets `ViewStateManager.ChangeStep` refuse
' a step. `KeyPress` handlers drop rejected keys by clearing `e.KeyChar`, and `Leave` handlers
' refill emptied boxes with a fixed text. Checkbox and list handlers rerun
' `PlantAnalysis.RunCalculation` or redraw the chart, but only while the control raising the event
' is enabled.
Partial Public Class Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewCheckBoxColumn8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn

    Private Sub HandleNoOpEvent1(sender As Object, e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub

    'Hauptform wird geschlossen
    Private Sub SaveWindowStateOnClose(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Schliessen verhindern, User fragen!
        If Not MySqlHelper.IsConnected Then
            ' The prompt appears only when `MySqlHelper.IsConnected` is false. Yes saves and
            ' closes, No closes without saving, and Cancel keeps the form open. Nothing exits the
            ' handler after Cancel, so the settings, profile state and window geometry below are
            ' still written on every close attempt.
            Select Case MsgBox(StringResources.StringTable067(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & ProjectForm.Data.Name & StringTable2.GetString(643501423) & StringResources.StringTable068(FormTextLoader.StepCounter), MsgBoxStyle.YesNoCancel, Text)
                Case MsgBoxResult.Yes
                    ' Inputs are saved only for a nonzero `ActiveRunId`. The second argument is
                    ' passed as False here.
                    If FormDataStore.State.ActiveRunId <> 0 Then FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
                    e.Cancel = False
                Case MsgBoxResult.No
                    e.Cancel = False
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If

        ' This runs whether or not the prompt above was shown, so database settings are persisted
        ' on every close.
        DatabaseSettings.SaveSettings()

        ' `ActiveRunId` is passed as it stands, so this call also runs when the id is 0.
        ProfileStore.SetActiveState(FormDataStore.State.ActiveRunId, True)

        'Werte speichern (Position und Grösse) und Datei abspeichern 
        ConfigManager.Config.FirstValues(1) = Me.Location.X
        ConfigManager.Config.SecondValues(1) = Me.Location.Y
        ' `WindowState` is stored as its integer value: Normal is 0, Minimized is 1 and Maximized
        ' is 2. Loading treats a stored 1 as a request to maximize.
        ConfigManager.Config.ThirdValues(1) = Me.WindowState
        ConfigManager.Config.FourthValues(1) = Me.Size.Width
        ConfigManager.Config.FifthValues(1) = Me.Size.Height
        ' The five slot-1 values must be set before this call, because `SaveConfig` persists what
        ' `ConfigManager.Config` holds at that moment.
        ConfigManager.SaveConfig()

        HintStore.UpdateHintViewCounts()

    End Sub

    'Hauptform wird geladen
    Private Sub LoadWindowStateOnShow(sender As Object, e As System.EventArgs) Handles MyBase.Load

        'Splash zeigen
        Me.Hide()
        ' The main form hides before the splash appears, so only the splash is visible while
        ' startup work runs.
        ApplicationHost.GetForms().SplashForm.SplashLabel.Text = StringTable2.GetString(643501414)
        ApplicationHost.GetForms().SplashForm.Show()
        ' `DoEvents` processes pending messages so the splash can paint before
        ' `RunStartupSequence` occupies the UI thread.
        System.Windows.Forms.Application.DoEvents()

        ' Startup runs synchronously here, so the geometry below is applied only after it returns
        ' and the splash has closed.
        StartupModule.RunStartupSequence()

        'Splash schliessen
        ApplicationHost.GetForms().SplashForm.Close()

        'Fensterposition und -grösse Hauptform aus Dateieinstellungen lesen
        Dim windowPosition As Point
        Dim windowSize As Size
        Try
            ' These reads use the same slot 1 that `SaveWindowStateOnClose` writes, so each window
            ' position and size round-trips between sessions.
            windowPosition.X = ConfigManager.Config.FirstValues(1)
            windowPosition.Y = ConfigManager.Config.SecondValues(1)
            Me.Location = windowPosition
            ' VB `Or` evaluates every operand. A zero stored width or height (for example an empty
            ' config) maximizes the window, and so does a stored state of 1 (closed while
            ' minimized).
            If ConfigManager.Config.FourthValues(1) = 0 Or ConfigManager.Config.FifthValues(1) = 0 Or ConfigManager.Config.ThirdValues(1) = 1 Then
                Me.WindowState = FormWindowState.Maximized
                ' Only the minimized case also moves the window to 0,0. A zero width or height
                ' keeps the stored position.
                If ConfigManager.Config.ThirdValues(1) = 1 Then
                    windowPosition.X = 0
                    windowPosition.Y = 0
                    Me.Location = windowPosition
                End If
            Else
                ' `Math.Max` never restores a size smaller than the form's current size. For
                ' example, a stored width of 800 against a current width of 1024 gives 1024, while
                ' 1300 stays 1300.
                windowSize.Width = Math.Max(ConfigManager.Config.FourthValues(1), Me.Width)
                windowSize.Height = Math.Max(ConfigManager.Config.FifthValues(1), Me.Height)
                Me.Size = windowSize
                ' In this branch the stored state is anything but 1. A stored 2 maximizes the
                ' window, and a stored 0 leaves it normal at the restored size.
                Me.WindowState = ConfigManager.Config.ThirdValues(1)
            End If
            'Falls keiner Bildschirm
            If windowPosition.X > (ApplicationHost.GetProject().Screen.WorkingArea.Width - 100) Or windowPosition.X < 0 Then windowPosition.X = 0
            ' Each coordinate is clamped on its own to the project screen's working area less 100
            ' pixels. With a working height of 1040, a stored Y of 1000 exceeds 940 and is reset
            ' to 0, and any negative value is reset to 0 as well. The position is applied even
            ' when the window is maximized.
            If windowPosition.Y > (ApplicationHost.GetProject().Screen.WorkingArea.Height - 100) Or windowPosition.Y < 0 Then windowPosition.Y = 0
            Me.Location = windowPosition
        Catch ex As Exception
            ' An exception from reading or applying the config is only shown as a message.
            ' Execution continues to `Me.Show()`, so the form still appears with whatever geometry
            ' was already set.
            MsgBox(ex.Message)
        End Try
        Me.Show()

    End Sub

    Private Sub HandleNoOpKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub OnMouseClickAction(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        ' A mouse click on the list opens the price table edit dialog without checking the
        ' selection count first.
        PriceTable.ShowEditDialog()
    End Sub

    Private Sub ApplyFilterChecks(sender As Object, e As System.EventArgs) Handles ChkSimpleView.CheckedChanged
        ' The first argument is the inverse of the simple-view box. Changes made while
        ' `ChkSimpleView` is disabled leave the chart as it is.
        If ChkSimpleView.Enabled Then ChartRenderer.ConfigureLineChart(Not ChkSimpleView.Checked, OptionCheckBox.Checked, checkBox4.Checked, FirstCheckBox.Checked, Chart1)
    End Sub

    Private Sub UpdateToggleText(sender As Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            ' The caption is taken from a string table indexed by `FormTextLoader.StepCounter`, so
            ' the text depends on that counter as well as on `Checked`.
            RadioButton1.Text = StringResources.StringTable069(FormTextLoader.StepCounter)
        Else
            RadioButton1.Text = StringResources.StringTable070(FormTextLoader.StepCounter)
        End If
    End Sub

    Private Sub RefreshWithControlsLocked(sender As Object, e As System.EventArgs) Handles button34.Click
        ' The calculation buttons are disabled and `RadioButton1` is shown only for the duration
        ' of the synchronous `RunCalculation` call. They are restored afterwards, in the reverse
        ' of this setup.
        button32.Enabled = False
        Button22.Enabled = False
        RadioButton1.Visible = True
        ' Unchecking raises `CheckedChanged` if the value actually changes, and `UpdateToggleText`
        ' then sets the caption. The assignment below sets the same caption in every case.
        RadioButton1.Checked = False
        CalculationControl.Enabled = False
        RadioButton1.Text = StringResources.StringTable070(FormTextLoader.StepCounter)
        ' This handler differs from `RefreshWithoutFlag` only in passing True as the first
        ' argument.
        PlantAnalysis.RunCalculation(True, False)
        button32.Enabled = True
        Button22.Enabled = True
        RadioButton1.Visible = False
        CalculationControl.Enabled = True
    End Sub

    Private Sub RefreshWithoutFlag(sender As Object, e As System.EventArgs) Handles CalculationControl.Click
        button32.Enabled = False
        Button22.Enabled = False
        RadioButton1.Visible = True
        RadioButton1.Checked = False
        CalculationControl.Enabled = False
        RadioButton1.Text = StringResources.StringTable070(FormTextLoader.StepCounter)
        ' Same sequence as `RefreshWithControlsLocked`, but with False as the first argument.
        PlantAnalysis.RunCalculation(False, False)
        button32.Enabled = True
        Button22.Enabled = True
        RadioButton1.Visible = False
        CalculationControl.Enabled = True
    End Sub

#Region "Haupttaskleiste"

    Private Sub SortListByColumn(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles SelectionListView.ColumnClick
        ' Sorting is skipped on an empty list. The clicked column index is passed straight to
        ' `PlantAnalysis`.
        If SelectionListView.Items.Count > 0 Then PlantAnalysis.SortByColumn(e.Column, False)
    End Sub

    Private Sub OpenSelectedItemDialog(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles SelectionListView.MouseDoubleClick
        ' The first column of the first selected row is parsed as the plant index. This handler
        ' reads `SelectedItems(0)` without the count check that `OpenSelectedItemDialogIfAny`
        ' performs.
        PlantAnalysis.SelectedPlantIndex = CInt(SelectionListView.SelectedItems(0).SubItems(0).Text)
        ' The order matters: the annual balance is simulated (full mode when simple view is
        ' unchecked, using that plant's `fuehrungsart`), then the details are filled from it, and
        ' only then is the dialog shown modally.
        PlantEnergyCalculator.SimulateAnnualBalance(PlantAnalysis.SelectedPlantIndex, Not ChkSimpleView.Checked, False, MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fuehrungsart)
        BoilerPlantReport.ShowPlantDetails(PlantAnalysis.SelectedPlantIndex, True)
        ApplicationHost.GetForms().DetailsForm.ShowDialog()
    End Sub

    Private Sub OpenHelpLink(sender As Object, e As System.EventArgs) Handles HilfeToolStripMenuItem1.Click
        ' `Process.Start` with a single string lets the shell open the target using its default
        ' handler.
        System.Diagnostics.Process.Start(StringTable2.GetString(643501397))
    End Sub

    Private Sub SelectPreviousPage(sender As Object, e As System.EventArgs) Handles Button25.Click
        ' Navigation is relative to CurrentStep, not to the tab control's current index. Setting
        ' SelectedIndex raises Selecting, so ValidateTabSelection can still refuse the change.
        TabControl1.SelectedIndex = Utilities2.CurrentStep - 1
    End Sub

    Private Sub SelectNextPage(sender As Object, e As System.EventArgs) Handles Button24.Click
        ' For example, with `CurrentStep` at 2 this requests tab index 3. `ValidateTabSelection`
        ' can still cancel the change.
        TabControl1.SelectedIndex = Utilities2.CurrentStep + 1
    End Sub

    Private Sub FilterNumericInput(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox17.KeyPress
        ' `Asc` passes the character code together with the current text. Setting `KeyChar` to
        ' `Nothing` turns it into character 0, which the text box does not insert, so the key is
        ' dropped.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox17.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub RestoreDefaultTextIfEmpty1(sender As Object, e As System.EventArgs) Handles TextBox17.Leave
        ' Leaving the box empty restores the fixed default text, so the field never stays blank
        ' after focus moves away.
        If TextBox17.Text = String.Empty Then TextBox17.Text = StringTable2.GetString(643547201)
    End Sub

    Private Sub FilterTextInput2(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox18.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox18.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub RestoreDefaultTextIfEmpty2(sender As Object, e As System.EventArgs) Handles TextBox18.Leave
        If TextBox18.Text = String.Empty Then TextBox18.Text = StringTable2.GetString(643547201)
    End Sub

    Private Sub HandleNoOpEvent2(sender As Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    Private Sub HandleNoOpEvent3(sender As Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub HandleNoOpEvent4(sender As Object, e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

    End Sub

    Private Sub HandleNoOpEvent5(sender As Object, e As System.EventArgs) Handles TextBox17.TextChanged

    End Sub

    Private Sub HandleNoOpEvent6(sender As Object, e As System.EventArgs) Handles TextBox18.TextChanged

    End Sub

    Private Sub HandleNoOpEvent7(sender As Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub ValidateTabSelection(sender As Object, e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' The wait cursor covers the possibly slow `ChangeStep` call and is reset to the arrow
        ' afterwards.
        Cursor.Current = Cursors.WaitCursor
        ' VB `Or` does not short-circuit, so `ChangeStep` runs even when `ControlBox` is false,
        ' and the change is still cancelled. A false result from `ChangeStep` also vetoes the tab
        ' switch.
        If Not Me.ControlBox Or Not ViewStateManager.ChangeStep(TabControl1.SelectedIndex) Then e.Cancel = True
        Cursor.Current = Cursors.Arrow
    End Sub

    Private Sub ToggleFirstSectionFields(sender As Object, e As System.EventArgs) Handles CheckBox32.CheckedChanged
        ' Checking forces both combo boxes to index 0 and locks them. Unchecking only unlocks
        ' them; the earlier selections are not restored. The next two handlers apply the same rule
        ' to their own combo pairs.
        If CheckBox32.Checked Then
            ComboBox1.SelectedIndex = 0
            ComboBox1.Enabled = False
            ComboBox2.SelectedIndex = 0
            ComboBox2.Enabled = False
        Else
            ComboBox1.Enabled = True
            ComboBox2.Enabled = True
        End If
    End Sub

    Private Sub ToggleSecondSectionFields(sender As Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            ComboBox3.SelectedIndex = 0
            ComboBox3.Enabled = False
            ComboBox4.SelectedIndex = 0
            ComboBox4.Enabled = False
        Else
            ComboBox3.Enabled = True
            ComboBox4.Enabled = True
        End If
    End Sub

    Private Sub ToggleThirdSectionFields(sender As Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            ComboBox5.SelectedIndex = 0
            ComboBox5.Enabled = False
            ComboBox6.SelectedIndex = 0
            ComboBox6.Enabled = False
        Else
            ComboBox5.Enabled = True
            ComboBox6.Enabled = True
        End If
    End Sub

    Private Sub FocusSelectedListItems(sender As Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Full-row selection and visible selection are set again on every selection change.
        ' `Button7` is enabled only while at least one row is selected.
        ListView1.FullRowSelect = True
        ListView1.HideSelection = False
        If ListView1.SelectedIndices.Count > 0 Then
            For Each it As System.Windows.Forms.ListViewItem In ListView1.SelectedItems
                it.Focused = True
            Next it
            Button7.Enabled = True
        Else
            Button7.Enabled = False
        End If
    End Sub

    Private Sub OnListSelectionChanged(sender As Object, e As System.EventArgs) Handles ListView1.ItemActivate
        ' Activating a selected row opens the edit dialog.
        If ListView1.SelectedItems.Count > 0 Then PriceTable.ShowEditDialog()
    End Sub

    Private Sub HandleNoOpEvent8(sender As Object, e As System.EventArgs) Handles CheckBox25.CheckedChanged

    End Sub

    Private Sub FilterTextInput3(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox5.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInputWithSelection(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        ' The caret position is passed as a `Byte`, so `CByte` accepts positions 0 to 255 and
        ' throws `OverflowException` above that.
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), TextBox6.Text, CByte(TextBox6.SelectionStart)) Then e.KeyChar = Nothing
    End Sub

    Private Sub ResetEmptyTextBox1(sender As Object, e As System.EventArgs) Handles TextBox6.Leave
        ' Both `TextBox5` and `TextBox6` fall back to the same default text when left empty.
        If TextBox6.Text = String.Empty Then TextBox6.Text = StringTable2.GetString(643547201)
    End Sub

    Private Sub ResetEmptyTextBox2(sender As Object, e As System.EventArgs) Handles TextBox5.Leave
        If TextBox5.Text = String.Empty Then TextBox5.Text = StringTable2.GetString(643547201)
    End Sub

    Private Sub FocusSelectedListItemsAndEnable(sender As Object, e As System.EventArgs) Handles SelectionListView.SelectedIndexChanged
        SelectionListView.FullRowSelect = True
        SelectionListView.HideSelection = False
        If SelectionListView.SelectedIndices.Count > 0 Then
            For Each it As System.Windows.Forms.ListViewItem In SelectionListView.SelectedItems
                it.Focused = True
            Next it
            ' `ConfirmButton` and `Button23` are enabled together only while the list has a
            ' selection.
            ConfirmButton.Enabled = True
            Button23.Enabled = True
        Else
            ConfirmButton.Enabled = False
            Button23.Enabled = False
        End If
    End Sub

    Private Sub OpenSelectedItemDialogIfAny(sender As Object, e As System.EventArgs) Handles ConfirmButton.Click
        ' This is the same chain as the double-click handler, guarded by the selection count, so a
        ' click with no selection does nothing.
        If SelectionListView.SelectedItems.Count > 0 Then
            PlantAnalysis.SelectedPlantIndex = CInt(SelectionListView.SelectedItems(0).SubItems(0).Text)
            PlantEnergyCalculator.SimulateAnnualBalance(PlantAnalysis.SelectedPlantIndex, Not ChkSimpleView.Checked, False, MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fuehrungsart)
            BoilerPlantReport.ShowPlantDetails(PlantAnalysis.SelectedPlantIndex, True)
            ApplicationHost.GetForms().DetailsForm.ShowDialog()
        End If
    End Sub

    Private Sub ShowInfoMessage(sender As Object, e As System.EventArgs) Handles button38.Click
        MsgBox(StringResources.StringTable071(FormTextLoader.StepCounter) & StringTable2.GetString(643501361), MsgBoxStyle.Information, Text)
    End Sub

    Private Sub HandleNoOpEvent9(sender As Object, e As System.EventArgs) Handles pictureBox16.Click

    End Sub

    Private Sub ResetDataOnRequest(sender As Object, e As System.EventArgs) Handles Button21.Click
        FormDataStore.LoadFormFields()
    End Sub
#End Region

#Region "Controltaskleiste"

    Private Sub RefreshOnItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles listView2.ItemChecked
        ' Changes made while `listView2` is disabled are ignored. Otherwise the checked items are
        ' read before the recalculation (False, True), and the column refresh comes last, after
        ' the results are computed.
        If listView2.Enabled Then
            PlantAnalysis.ReadCheckedItems()
            PlantAnalysis.RunCalculation(False, True)
            AnlagenView.RefreshUnberechnetColumn()
        End If
    End Sub

    Private Sub UpdateVisibilityOnCheck1(sender As Object, e As System.EventArgs) Handles OptionCheckBox.CheckedChanged
        If OptionCheckBox.Enabled Then
            ' `ChkSimpleView` is hidden when none of the three series boxes is checked. The chart
            ' is reconfigured in every case while this box is enabled.
            If Not OptionCheckBox.Checked And Not checkBox4.Checked And Not FirstCheckBox.Checked Then
                ChkSimpleView.Visible = False
            Else
                ChkSimpleView.Visible = True
            End If
            ChartRenderer.ConfigureLineChart(Not ChkSimpleView.Checked, OptionCheckBox.Checked, checkBox4.Checked, FirstCheckBox.Checked, Chart1)
        End If
    End Sub

    Private Sub UpdateVisibilityOnCheck2(sender As Object, e As System.EventArgs) Handles checkBox4.CheckedChanged
        If checkBox4.Enabled Then
            If Not OptionCheckBox.Checked And Not checkBox4.Checked And Not FirstCheckBox.Checked Then
                ChkSimpleView.Visible = False
            Else
                ChkSimpleView.Visible = True
            End If
            ChartRenderer.ConfigureLineChart(Not ChkSimpleView.Checked, OptionCheckBox.Checked, checkBox4.Checked, FirstCheckBox.Checked, Chart1)
        End If
    End Sub

    Private Sub HandleNoOpEvent10(sender As Object, e As System.EventArgs) Handles Chart1.Click

    End Sub

    Private Sub FilterTextInput4(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles DescriptionTextBox.KeyPress
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), DescriptionTextBox.Text, CByte(DescriptionTextBox.SelectionStart)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInput5(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NameTextBox2.KeyPress
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), NameTextBox2.Text, CByte(NameTextBox2.SelectionStart)) Then e.KeyChar = Nothing
    End Sub

    Private Sub SortListByDefaultColumn(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewHersteller.ColumnClick
        ' Column 0 is always used, whichever header was clicked.
        ManufacturerList.SortListByColumn(0, False)
    End Sub

    Private Sub RefreshOnItemChecked2(sender As Object, e As ItemCheckedEventArgs) Handles ListViewHersteller.ItemChecked
        If ListViewHersteller.Enabled Then
            ' The checked manufacturers are stored before the recalculation, as in
            ' `RefreshOnItemChecked`.
            ManufacturerList.StoreCheckedItems()
            PlantAnalysis.RunCalculation(False, True)
            AnlagenView.RefreshUnberechnetColumn()
        End If
    End Sub

    Private Sub HandleNoOpEvent11(sender As Object, e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub HandleNoOpEvent12(sender As Object, e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub BeginSelectionEdit(sender As Object, e As System.EventArgs) Handles DeleteButton.Click
        Utilities2.SetFormStatus(True, False, String.Empty)
        ' `CurrentId` is updated only when a row is selected; otherwise it keeps its previous
        ' value.
        If DetailListView.SelectedItems.Count > 0 Then PlantRecordStore.CurrentId = CLng(DetailListView.SelectedItems(0).Text)
        ' `RowCount` is set to 3 before any deletion. `EndEditIfValid` later passes this value to
        ' `ValidateAndSave`.
        PlantRecordStore.RowCount = 3
        ' Exactly one selected row is deleted directly with True as the second argument. Several
        ' selected rows go through `MaintenanceSheet` instead, and no selection deletes nothing.
        If DetailListView.SelectedIndices.Count = 1 Then
            PlantRecordStore.DeleteEntry(CInt(PlantRecordStore.CurrentId), True)
        ElseIf DetailListView.SelectedIndices.Count > 1 Then
            MaintenanceSheet.ConfirmAndProcessSelected()
        End If
        ' The list is reloaded for the current `EntryComboBox` index and redrawn whatever path was
        ' taken above.
        PlantRecordStore.LoadEntries(EntryComboBox.SelectedIndex)
        PlantRecordStore.RefreshListView()
        Utilities2.ResetMainForm()
    End Sub

    Private Sub EndEditIfValid(sender As Object, e As System.EventArgs) Handles Button18.Click
        ' The form is reset and the add controls are unlocked only when validation succeeds. On
        ' failure everything stays as it is so the user can correct the input.
        If PlantRecordStore.ValidateAndSave(PlantRecordStore.RowCount) Then
            Utilities2.ResetMainForm()
            AddButton.Enabled = True
            EntryComboBox.Enabled = True
        End If
    End Sub

    Private Sub CompleteSelectionEdit(sender As Object, e As System.EventArgs) Handles Button19.Click
        ' Only when `RowCount` is 1 is the current entry deleted (with False) before the form is
        ' cleared. Any other value just clears it and returns to the list panel.
        If PlantRecordStore.RowCount = 1 Then PlantRecordStore.DeleteEntry(CInt(PlantRecordStore.CurrentId), False)
        PlantRecordStore.ClearForm()
        PlantRecordStore.ShowListPanel()
        Utilities2.ResetMainForm()
        AddButton.Enabled = True
        EntryComboBox.Enabled = True
    End Sub

    Private Sub FilterTextInput6(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles HostTextBox.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), HostTextBox.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInput7(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles PortTextBox.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), PortTextBox.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInput8(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox33.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox33.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInput9(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox27.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterAsciiInput1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox47.KeyPress
        ' `IsNumericKey` receives only the key code, not the current text, so the decision cannot
        ' depend on what is already typed.
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterAsciiInput2(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox29.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterAsciiInput3(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox28.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterAsciiInput4(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textBox19.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterAsciiInput5(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textBox20.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInput10(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox21.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox21.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub HandleNoOpEvent13(sender As Object, e As System.EventArgs) Handles TextBox21.TextChanged

    End Sub

    Private Sub SyncEnabledWithCheckbox(sender As Object, e As System.EventArgs) Handles FirstRadioButton.CheckedChanged
        ' `Panel2` and its child controls are usable only while `FirstRadioButton` is checked.
        Panel2.Enabled = FirstRadioButton.Checked
    End Sub

    Private Sub FilterAsciiInput6(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textBox34.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Nothing
    End Sub

    Private Sub FilterTextInput11(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox27.Text) Then e.KeyChar = Nothing
    End Sub

    Private Sub ApplyActionOne(sender As Object, e As System.EventArgs) Handles Button44.Click
        ManufacturerList.CheckAllItems()
    End Sub

    Private Sub ApplyActionTwo(sender As Object, e As System.EventArgs) Handles Button45.Click
        ManufacturerList.UncheckAllItems()
    End Sub

    Private Sub ApplyActionThree(sender As Object, e As System.EventArgs) Handles Button46.Click
        ManufacturerList.CheckItemsWith37()
    End Sub

    Private Sub ApplyActionFour(sender As Object, e As System.EventArgs) Handles Button47.Click
        AnlagenView.CheckAllItems()
    End Sub

    Private Sub ApplyActionFive(sender As Object, e As System.EventArgs) Handles Button48.Click
        AnlagenView.UncheckAllItems()
    End Sub

    ' Imports a measured load profile and shows the summed profiles, as the demand dialog does.
    Private Sub ImportMeasuredProfile(sender As Object, e As System.EventArgs) Handles ImportButton.Click
        MLastgangimport.ImportFile()
        MSenken.OpenProfileEditor()
    End Sub

#End Region

End Class
