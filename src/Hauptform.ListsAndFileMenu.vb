' Event handlers for the main form's list views, input boxes, mode radio buttons and menus; most
' of them only read the control state and pass it to shared modules such as PlantRecordStore,
' ProfileStore, MaintenanceListModule, DatabaseExport, FormDataStore and PlantAnalysis. Key
' presses on number fields go through FormValidation, and a rejected key becomes
' ControlChars.NullChar so the box drops it. Several fields are refilled with a default string
' from StringTable2 when left empty. Selection-change handlers enable buttons, and the matching
' click handlers read SelectedItems(0) or SelectedIndices(0) without checking, so they depend on
' those buttons being enabled only after a selection. In the menu group, Click handlers set
' Checked, and the CheckedChanged handlers react by swapping PictureBox2's image and storing a
' number in DatabaseSettings.Settings.SelectedOption.
Partial Public Class Hauptform
    Inherits Form

    ''' <summary>
    ''' Takes the plant number from the first column of the selected SelectionListView row and uses
    ''' it as an index into MWP_Anlagen.HeatPumps. An empty slot adds the plant as a new heat pump.
    ''' An existing slot appends a copy of that pump. Either way, the user can then open the pump
    ''' editor for CALDEFEN_Waermepumpe.PumpCount. Nothing happens while PlantAnalysis._calculating
    ''' is set or when no row is selected.
    ''' </summary>
    Private Sub CopySelectedPlantToHeatPumps(sender As Object, e As EventArgs) Handles Button23.Click
        Dim temp As Integer
        ' Blocks changes to the heat pump data while a calculation is running.
        If Not PlantAnalysis._calculating Then
            If SelectionListView().SelectedItems.Count > 0 Then
                ' CInt throws if the first column does not hold numeric text, so that column must
                ' contain the plant number.
                temp = CInt(SelectionListView().SelectedItems(0).SubItems(0).Text)

                ' A projektnummer of -1 chooses the path that adds the plant through
                ' HeatPumpGridLoader. Any other value copies the existing pump, found by its
                ' nummerinwpeu, and then reapplies the grid filters.
                If MWP_Anlagen.HeatPumps(temp).projektnummer = -1 Then
                    HeatPumpGridLoader.AddPlantAsHeatPump(temp, False, False)
                Else
                    CALDEFEN_Waermepumpe.AppendPumpCopy(MWP_Anlagen.HeatPumps(temp).nummerinwpeu, True)
                    HeatPumpGridLoader.ApplyFilters()
                End If

                ' Every StringResources table in this file is indexed by
                ' FormTextLoader.StepCounter, so all user messages change together with that
                ' counter.
                If MsgBox(StringResources.StringTable215(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, Text) = MsgBoxResult.Yes Then
                    ' Tab indexes are zero-based, so CurrentStep is used as a one-based tab
                    ' number.
                    TabControl1().SelectedIndex = Utilities2.CurrentStep - 1
                    ' Opens the editor only after the tab switch above, passing PumpCount as the
                    ' pump to edit.
                    CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, CALDEFEN_Waermepumpe.PumpCount, False)
                End If
            End If
        End If
    End Sub

    Private Sub FilterKeyPressForFirstBox(sender As Object, e As KeyPressEventArgs) Handles NumberTextBox.KeyPress
        ' The check gets both the key code and the box's current text, so a key can be refused
        ' because of what is already typed. The caret position is not passed, unlike in
        ' FilterKeyPressAtCaret.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), NumberTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub ShowInfoMessage2(sender As Object, e As EventArgs) Handles button39.Click
        ' Builds one message from three localized parts joined by two fixed StringTable2 strings.
        MsgBox(StringResources.StringTable072(FormTextLoader.StepCounter) & StringTable2.GetString(643501351) & StringResources.StringTable073(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & StringResources.StringTable074(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
    End Sub

    Private Sub ExportIfAllowed(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires once, when the form is first displayed, so the hint appears at most once per
        ' form instance, and only if messages are switched on in the configuration.
        If ConfigManager.Config.ShowMessages Then
            HintStore.ShowHint(True, False)
        End If
    End Sub

    Private Sub CloseIfPending(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Runs on every size change, but applies _appState to the form only while _closeRequested
        ' is set.
        If _closeRequested Then
            _appState.ApplyTo(Me)
        End If
    End Sub

    Private Sub FilterKeyPressForSearchBox(sender As Object, e As KeyPressEventArgs) Handles ValueTextBox.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), ValueTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub SyncSliderValues(sender As Object, e As EventArgs) Handles dateTimePicker1.ValueChanged
        ' While CheckBox6 is unchecked, DateTimePicker2 follows dateTimePicker1. When it is
        ' checked, the second picker keeps its own value.
        If Not CheckBox6().Checked Then
            DateTimePicker2().Value = dateTimePicker1().Value
        End If

        ' Stores the new date in the first parameter record first, then selects the year item and
        ' updates the controls for the same date.
        FormDataStore.Parameters(0).StartDate = dateTimePicker1().Value
        FormDataStore.SelectYearItem()
        FormDataStore.UpdateControlsForYear(dateTimePicker1().Value)
    End Sub

    Private Sub FilterKeyPressForAmountBox(sender As Object, e As KeyPressEventArgs) Handles TextBox30.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox30().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FilterKeyPressDigitsOnly(sender As Object, e As KeyPressEventArgs) Handles textBox35.KeyPress
        ' Only the key code is checked here. Unlike the comma filters, the current text plays no
        ' part.
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs) Handles label78.Click
    End Sub

    Private Sub FilterKeyPressForCodeBox(sender As Object, e As KeyPressEventArgs) Handles textBox37.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub ExitApplication(sender As Object, e As EventArgs) Handles SchliessenToolStripMenuItem.Click
        ' Application.Exit closes every open form of the application, not just this one.
        Application.Exit()
    End Sub

    Private Sub UpdateButtonStates(sender As Object, e As EventArgs) Handles DetailListView.SelectedIndexChanged
        ' Selection rules: with one row selected, all four buttons are enabled; with, for example,
        ' three rows, Button20 and CopyButton stay enabled while EditButton and DeleteButton are
        ' disabled; with no rows, all four are disabled.
        If DetailListView().SelectedItems.Count > 0 Then
            Button20().Enabled = True
            EditButton().Enabled = True
            DeleteButton().Enabled = True
            CopyButton().Enabled = True
            ' Editing and deleting work on a single row, so they are switched off for
            ' multi-selection, while Button20 stays on in both branches.
            If DetailListView().SelectedIndices.Count > 1 Then
                Button20().Enabled = True
                EditButton().Enabled = False
                DeleteButton().Enabled = False
            Else
                Button20().Enabled = True
                EditButton().Enabled = True
                DeleteButton().Enabled = True
            End If
        Else
            Button20().Enabled = False
            EditButton().Enabled = False
            DeleteButton().Enabled = False
            CopyButton().Enabled = False
        End If
    End Sub

    Private Sub SortListByColumn2(sender As Object, e As ColumnClickEventArgs) Handles DetailListView.ColumnClick
        ' The clicked column index is passed as it is, so column 0 sorts by the first column.
        PlantRecordStore.SortByColumn(e.Column, False)
    End Sub

    Private Sub SyncListEnabledState(sender As Object, e As EventArgs) Handles DetailListView.EnabledChanged
        ' The two checks are exclusive. Enabling the list resets the main form, and disabling it
        ' sets the form status with an empty text.
        If DetailListView().Enabled Then
            Utilities2.ResetMainForm()
        End If

        If Not DetailListView().Enabled Then
            Utilities2.SetFormStatus(True, True, String.Empty)
        End If
    End Sub

    Private Sub OnListMouseActivity(sender As Object, e As MouseEventArgs) Handles DetailListView.MouseDoubleClick
    End Sub

    Private Sub FillEmptyFieldDefault1(sender As Object, e As EventArgs) Handles DescriptionTextBox.Leave
        ' Only an exactly empty text is replaced; a box holding spaces is kept. The same default
        ' string fills each of the boxes handled by the FillEmptyFieldDefault handlers.
        If DescriptionTextBox().Text = "" Then
            DescriptionTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault2(sender As Object, e As EventArgs) Handles NameTextBox2.Leave
        If NameTextBox2().Text = "" Then
            NameTextBox2().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault3(sender As Object, e As EventArgs) Handles TextBox31.Leave
        If TextBox31().Text = "" Then
            TextBox31().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault4(sender As Object, e As EventArgs) Handles NumberTextBox.Leave
        If NumberTextBox().Text = "" Then
            NumberTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault5(sender As Object, e As EventArgs) Handles PasswordTextBox.Leave
        If PasswordTextBox().Text = "" Then
            PasswordTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault6(sender As Object, e As EventArgs) Handles TextBox26.Leave
        If TextBox26().Text = "" Then
            TextBox26().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault7(sender As Object, e As EventArgs) Handles TextBox27.Leave
        If TextBox27().Text = "" Then
            TextBox27().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FilterKeyPressAtCaret(sender As Object, e As KeyPressEventArgs) Handles TextBox33.KeyPress
        ' The caret position is converted with CByte, which accepts only 0 to 255. A caret further
        ' right raises an OverflowException before the check runs.
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), TextBox33().Text, CByte(TextBox33().SelectionStart)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FillEmptyFieldDefault8(sender As Object, e As EventArgs) Handles TextBox33.Leave
        If TextBox33().Text = "" Then
            TextBox33().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub AddNewEntryToListTwo(sender As Object, e As EventArgs) Handles Button8.Click
        ' Passing True with position 0 opens the dialog for a new entry in list 2.
        MaintenanceListModule.ShowMaintenanceDialog(2, True, 0)
    End Sub

    Private Sub OpenListTwoSelected(sender As Object, e As EventArgs) Handles MaintenanceButton2.Click
        ' Existing entries use one-based positions: the first row, index 0, is passed as 1.
        ' SelectedIndices(0) throws when nothing is selected, so this depends on
        ' EnableListTwoButtons having enabled the button.
        MaintenanceListModule.ShowMaintenanceDialog(2, False, MaintenanceListView2().SelectedIndices(0) + 1)
    End Sub

    Private Sub AddNewEntryToListThree(sender As Object, e As EventArgs) Handles button28.Click
        MaintenanceListModule.ShowMaintenanceDialog(3, True, 0)
    End Sub

    Private Sub OpenListThreeSelected(sender As Object, e As EventArgs) Handles Button3.Click
        MaintenanceListModule.ShowMaintenanceDialog(3, False, MaintenanceListView3().SelectedIndices(0) + 1)
    End Sub

    Private Sub OpenListTwoByKey(sender As Object, e As EventArgs) Handles Button9.Click
        ' The key to remove is read from the fifth column (SubItems(4)) and converted with CLng,
        ' so that column must hold a whole number.
        MaintenanceListModule.RemoveHourItem(CLng(MaintenanceListView2().SelectedItems(0).SubItems(4).Text))
    End Sub

    Private Sub EnableListTwoButtons(sender As Object, e As EventArgs) Handles MaintenanceListView2.SelectedIndexChanged
        ' This handler only enables MaintenanceButton2 and Button9. It never disables them when
        ' the selection is cleared.
        If MaintenanceListView2().SelectedItems.Count > 0 Then
            MaintenanceButton2().Enabled = True
            Button9().Enabled = True
        End If
    End Sub

    Private Sub EnableListThreeButtons(sender As Object, e As EventArgs) Handles MaintenanceListView3.SelectedIndexChanged
        ' Same enabling-only rule for list 3's buttons.
        If MaintenanceListView3().SelectedItems.Count > 0 Then
            Button3().Enabled = True
            Button22().Enabled = True
        End If
    End Sub

    Private Sub EnableListFourButtons(sender As Object, e As EventArgs) Handles ListView10.SelectedIndexChanged
        ' Button4 is also switched by the mode radio buttons below, so its state depends on
        ' whichever handler ran last.
        If ListView10().SelectedItems.Count > 0 Then
            Button4().Enabled = True
            Button5().Enabled = True
        End If
    End Sub

    Private Sub OnListItemCheckedNoop(sender As Object, e As ItemCheckedEventArgs) Handles ListView10.ItemChecked
    End Sub

    Private Sub OpenListTwoOnMouse(sender As Object, e As MouseEventArgs) Handles MaintenanceListView2.MouseDoubleClick
        ' Double-click uses the same one-based position as OpenListTwoSelected, but checks the
        ' selection first.
        If MaintenanceListView2().SelectedItems.Count > 0 Then
            MaintenanceListModule.ShowMaintenanceDialog(2, False, MaintenanceListView2().SelectedIndices(0) + 1)
        End If
    End Sub

    Private Sub OnListTwoItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles MaintenanceListView2.ItemChecked
    End Sub

    Private Sub OpenListThreeOnMouse(sender As Object, e As MouseEventArgs) Handles MaintenanceListView3.MouseDoubleClick
        If MaintenanceListView3().SelectedItems.Count > 0 Then
            MaintenanceListModule.ShowMaintenanceDialog(3, False, MaintenanceListView3().SelectedIndices(0) + 1)
        End If
    End Sub

    Private Sub OnListThreeItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles MaintenanceListView3.ItemChecked
    End Sub

    Private Sub OpenListOneOnMouse(sender As Object, e As MouseEventArgs) Handles ListView10.MouseDoubleClick
        If ListView10().SelectedItems.Count > 0 Then
            ' List 1 uses ListView10, with the same one-based position as the other lists.
            MaintenanceListModule.ShowMaintenanceDialog(1, False, ListView10().SelectedIndices(0) + 1)
        End If
    End Sub

    Private Sub OpenListOneByKey(sender As Object, e As EventArgs) Handles Button5.Click
        ' The cost item key comes from the third column (SubItems(2)) and is converted with CLng.
        MaintenanceListModule.RemoveCostItem(CLng(ListView10().SelectedItems(0).SubItems(2).Text))
    End Sub

    Private Sub OpenListOneSelected(sender As Object, e As EventArgs) Handles Button4.Click
        MaintenanceListModule.ShowMaintenanceDialog(1, False, ListView10().SelectedIndices(0) + 1)
    End Sub

    Private Sub AddNewEntryToListOne(sender As Object, e As EventArgs) Handles Button6.Click
        MaintenanceListModule.ShowMaintenanceDialog(1, True, 0)
    End Sub

    Private Sub EnableListFiveButtons(sender As Object, e As EventArgs) Handles Gebaeudeliste.SelectedIndexChanged
        ' All four building-list buttons are enabled together and only become usable once a row is
        ' selected.
        If Gebaeudeliste().SelectedItems.Count > 0 Then
            button10().Enabled = True
            Button112().Enabled = True
            Button12().Enabled = True
            button14().Enabled = True
        End If
    End Sub

    Private Sub SortListFiveByColumn(sender As Object, e As ColumnClickEventArgs) Handles Gebaeudeliste.ColumnClick
        ' Sorting is delegated to ProfileStore with the clicked column index.
        ProfileStore.SortByColumn(e.Column, False)
    End Sub

    Private Sub OpenListFiveSelected(sender As Object, e As EventArgs) Handles button10.Click
        If Gebaeudeliste().SelectedItems.Count > 0 Then
            ' The row's Text, its first column, is the profile number and must convert with CInt.
            ProfileStore.SelectProfile(CInt(Gebaeudeliste().SelectedItems(0).Text), True, False)
        End If
    End Sub

    Private Sub OpenListFiveOnMouse(sender As Object, e As MouseEventArgs) Handles Gebaeudeliste.MouseDoubleClick
        If Gebaeudeliste().SelectedItems.Count > 0 Then
            ProfileStore.SelectProfile(CInt(Gebaeudeliste().SelectedItems(0).Text), True, False)
        End If
    End Sub

    Private Sub ApplyCurrentConfigValue(sender As Object, e As EventArgs) Handles speichernToolStripMenuItem.Click
        ' An ActiveRunId of 0 is treated as having nothing to save, so the save is skipped.
        If Not (FormDataStore.State.ActiveRunId = 0) Then
            FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
        End If
    End Sub

    Private Sub UpdateListFiveItem(sender As Object, e As EventArgs) Handles Button112.Click
        If Gebaeudeliste().SelectedItems.Count > 0 Then
            ' Passes the profile number and the third column's text to DeleteRecord.
            ProfileStore.DeleteRecord(CInt(Gebaeudeliste().SelectedItems(0).Text), Gebaeudeliste().SelectedItems(0).SubItems(2).Text)
        End If
    End Sub

    Private Sub ApplyListFiveEntry(sender As Object, e As EventArgs) Handles Button12.Click
        If Gebaeudeliste().SelectedItems.Count > 0 Then
            ' Passes the number plus the third and fourth column texts to the detail dialog.
            DetailDialogs.ShowDetailDialog(CInt(Gebaeudeliste().SelectedItems(0).Text), Gebaeudeliste().SelectedItems(0).SubItems(2).Text, Gebaeudeliste().SelectedItems(0).SubItems(3).Text)
        End If
    End Sub

    Private Sub ConfirmAndClearList(sender As Object, e As EventArgs) Handles toolStripMenuItem2.Click
        ' When a project is loaded, Yes saves and then clears IsLoaded, No clears it without
        ' saving, and Cancel leaves before the dialog opens. When no project is loaded, the dialog
        ' opens at once.
        If Utilities2.IsLoaded Then
            Select Case MsgBox(StringResources.StringTable067(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & ProjectForm.Data.Name & StringTable2.GetString(643501423) & StringResources.StringTable068(FormTextLoader.StepCounter), MsgBoxStyle.YesNoCancel, Text)
                Case MsgBoxResult.Yes
                    FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
                    Utilities2.IsLoaded = False
                Case MsgBoxResult.No
                    Utilities2.IsLoaded = False
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        ' Only reached after Yes, No or no loaded project. The dialog opens with number 0 and
        ' empty texts.
        DetailDialogs.ShowDetailDialog(0, String.Empty, String.Empty)
    End Sub

    Private Sub ReportPendingError(sender As Object, e As EventArgs) Handles speichernUnterToolStripMenuItem.Click
        ' Opens the detail dialog with number -1, a title built from a localized text and the
        ' project name, and the project location.
        DetailDialogs.ShowDetailDialog(-1, StringResources.StringTable075(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & ProjectForm.Data.Name, ProjectForm.Data.Location)
    End Sub

    Private Sub ConfirmAndResetState(sender As Object, e As EventArgs) Handles Button27.Click
        ' Same save prompt and dialog call as ConfirmAndClearList, triggered from Button27.
        If Utilities2.IsLoaded Then
            Select Case MsgBox(StringResources.StringTable067(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & ProjectForm.Data.Name & StringTable2.GetString(643501423) & StringResources.StringTable068(FormTextLoader.StepCounter), MsgBoxStyle.YesNoCancel, Text)
                Case MsgBoxResult.Yes
                    FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
                    Utilities2.IsLoaded = False
                Case MsgBoxResult.No
                    Utilities2.IsLoaded = False
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        DetailDialogs.ShowDetailDialog(0, String.Empty, String.Empty)
    End Sub

    Private Sub ResetSelectionAndInform(sender As Object, e As EventArgs) Handles Button105.Click
        ' Switches to the first tab before the information message appears.
        TabControl1().SelectedIndex = 0
        MsgBox(StringResources.StringTable076(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
    End Sub

    Private Sub SaveSnapshotToBitmap(sender As Object, e As EventArgs) Handles button36.Click
        ' The bitmap goes to the application's folder under a fixed file name from StringTable2,
        ' so each click targets the same path.
        Chart1().SaveImage(My.Application.Info.DirectoryPath & StringTable2.GetString(643501336), System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    Private Sub ToggleFormatFields(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        ' Index 0 sets TextBox30 to 100 and LimitTextBox to 10000000, each with its own
        ' StringTable2 format, and locks both boxes. Any other index unlocks them but keeps
        ' whatever text they hold.
        If ComboBox9().SelectedIndex = 0 Then
            TextBox30().Text = Format(100, StringTable2.GetString(643501319))
            TextBox30().Enabled = False
            LimitTextBox().Text = Format(10000000, StringTable2.GetString(643530951))
            LimitTextBox().Enabled = False
        Else
            TextBox30().Enabled = True
            LimitTextBox().Enabled = True
        End If
    End Sub

    Private Sub FilterKeyPressStrict(sender As Object, e As KeyPressEventArgs) Handles textBox36.KeyPress
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FilterKeyPressStrictAlt(sender As Object, e As KeyPressEventArgs) Handles textBox38.KeyPress
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub LoadItemDetails(sender As Object, e As EventArgs) Handles button14.Click
        ' No selection check here; a row must be selected, and its number and third-column text
        ' name the table to export.
        DatabaseExport.ExportTableToFile(CInt(Gebaeudeliste().SelectedItems(0).Text), Gebaeudeliste().SelectedItems(0).SubItems(2).Text)
    End Sub

    Private Sub ClearDetailsOne(sender As Object, e As EventArgs) Handles importierenToolStripMenuItem.Click
        ' Passes an empty path to ImportDataFile; ClearDetailsTwo makes exactly the same call.
        DatabaseExport.ImportDataFile(String.Empty)
    End Sub

    Private Sub ClearDetailsTwo(sender As Object, e As EventArgs) Handles button31.Click
        DatabaseExport.ImportDataFile(String.Empty)
    End Sub

    Private Sub LoadConfigDetails(sender As Object, e As EventArgs) Handles exportierenToolStripMenuItem.Click
        ' Exports the active run under the project's name.
        DatabaseExport.ExportTableToFile(FormDataStore.State.ActiveRunId, ProjectForm.Data.Name)
    End Sub

    Private Sub ShowItemInfo(sender As Object, e As EventArgs) Handles UpdateButton.Click
        If UpdateListView().SelectedItems.Count > 0 Then
            ' The record number is taken from the fourth column (SubItems(3)).
            DatabaseUpdater.ShowDetailDialog(CInt(UpdateListView().SelectedItems(0).SubItems(3).Text))
        End If
    End Sub

    Private Sub ShowItemInfoOnActivate(sender As Object, e As EventArgs) Handles UpdateListView.ItemActivate
        If UpdateListView().SelectedItems.Count > 0 Then
            DatabaseUpdater.ShowDetailDialog(CInt(UpdateListView().SelectedItems(0).SubItems(3).Text))
        End If
    End Sub

    Private Sub FocusSelectedItems(sender As Object, e As EventArgs) Handles UpdateListView.SelectedIndexChanged
        ' These list settings are reapplied on every selection change, so the selection stays
        ' drawn when the list loses focus.
        UpdateListView().FullRowSelect = True
        UpdateListView().HideSelection = False
        If UpdateListView().SelectedIndices.Count > 0 Then
            ' Only one item can hold focus in a ListView, so with several selected rows, focus
            ' ends on the last one in the loop.
            For Each item As ListViewItem In UpdateListView().SelectedItems
                item.Focused = True
            Next
            UpdateButton().Enabled = True
        Else
            UpdateButton().Enabled = False
        End If
    End Sub

    Private Sub OnSettingsChangedNoop(sender As Object, e As EventArgs) Handles checkBox17.CheckedChanged
    End Sub

    Private Sub ShowScaledValue(sender As Object, e As EventArgs) Handles trackBar1.ValueChanged
        ' The track bar holds tenths: a Value of 25 becomes 2.5 before formatting.
        label32().Text = Format(trackBar1().Value / 10, StringTable2.GetString(643515915))
    End Sub

    Private Sub ResetTrackValue(sender As Object, e As EventArgs) Handles button37.Click
        ' Setting a different Value raises ValueChanged, so ShowScaledValue refreshes label32. If
        ' the value is already 0, no event is raised.
        trackBar1().Value = 0
    End Sub

    Private Sub OpenReportOne(sender As Object, e As EventArgs) Handles button61.Click
        ' Refreshes the settings view, then shows the latest settings for report 1, then updates
        ' the import buttons. OpenReportTwo follows the same order for report 2.
        Scheduler.RefreshSettingsView()
        Scheduler.RefreshView(Scheduler.FindLatestSettings(1), False, False)
        FormValidation.UpdateImportButtons(False)
    End Sub

    Private Sub OpenReportTwo(sender As Object, e As EventArgs) Handles button86.Click
        Scheduler.RefreshSettingsView()
        Scheduler.RefreshView(Scheduler.FindLatestSettings(2), False, False)
        FormValidation.UpdateImportButtons(False)
    End Sub

    Private Sub DisableAllOptionsForModeOne(sender As Object, e As EventArgs) Handles OptionRadioButton1.CheckedChanged
        ' Each CheckedChanged fires on both check and uncheck, but the enable states are applied
        ' only for the radio button that became checked. Mode one disables all fourteen controls.
        If OptionRadioButton1().Checked Then
            OptionControl1().Enabled = False
            NumberTextBox().Enabled = False
            ' Button4 is shared with ListView10's selection handler, so this can override its
            ' selection-driven state.
            Button4().Enabled = False
            OptionControl2().Enabled = False
            OverrideCheckBox().Enabled = False
            OverrideTextBox().Enabled = False
            OptionControl3().Enabled = False
            OptionControl4().Enabled = False
            CheckBox1().Enabled = False
            AutoSaveCheckBox().Enabled = False
            ShowHiddenCheckBox().Enabled = False
            Panel2().Enabled = False
            panel1().Enabled = False
            OptionControl5().Enabled = False
        End If
    End Sub

    Private Sub EnableModeTwoOptions(sender As Object, e As EventArgs) Handles OptionRadioButton2.CheckedChanged
        ' Mode two enables only NumberTextBox, Button4 and panel1, and disables the other eleven
        ' controls.
        If OptionRadioButton2().Checked Then
            OptionControl1().Enabled = False
            NumberTextBox().Enabled = True
            Button4().Enabled = True
            OptionControl2().Enabled = False
            OverrideCheckBox().Enabled = False
            OverrideTextBox().Enabled = False
            OptionControl3().Enabled = False
            OptionControl4().Enabled = False
            CheckBox1().Enabled = False
            AutoSaveCheckBox().Enabled = False
            ShowHiddenCheckBox().Enabled = False
            Panel2().Enabled = False
            panel1().Enabled = True
            OptionControl5().Enabled = False
        End If
    End Sub

    Private Sub EnableModeOneOptions(sender As Object, e As EventArgs) Handles OptionRadioButton3.CheckedChanged
        ' Mode three is the reverse of mode two: it enables the eleven other controls and disables
        ' NumberTextBox, Button4 and panel1. OverrideTextBox is enabled without looking at
        ' OverrideCheckBox.
        If OptionRadioButton3().Checked Then
            OptionControl1().Enabled = True
            NumberTextBox().Enabled = False
            Button4().Enabled = False
            OptionControl2().Enabled = True
            OverrideCheckBox().Enabled = True
            OverrideTextBox().Enabled = True
            OptionControl3().Enabled = True
            OptionControl4().Enabled = True
            CheckBox1().Enabled = True
            AutoSaveCheckBox().Enabled = True
            ShowHiddenCheckBox().Enabled = True
            Panel2().Enabled = True
            panel1().Enabled = False
            OptionControl5().Enabled = True
        End If
        ' Outside the If, so the year-dependent controls are updated whenever OptionRadioButton3
        ' is checked or unchecked.
        FormDataStore.UpdateControlsForYear(dateTimePicker1().Value)
    End Sub

    Private Sub ShowViewSettings(sender As Object, e As EventArgs) Handles button59.Click
        DetailsModule.ShowDetails()
    End Sub

    Private Sub SortByComboSelection(sender As Object, e As EventArgs) Handles EntryComboBox.SelectedIndexChanged
        ' Loads the entries for the chosen combo index before refreshing the list view, which then
        ' shows them.
        PlantRecordStore.LoadEntries(EntryComboBox().SelectedIndex)
        PlantRecordStore.RefreshListView()
    End Sub

    Private Sub ReloadSessionState(sender As Object, e As EventArgs) Handles button60.Click
        PlantAnalysis.RunCalculation(False, True)
    End Sub

    Private Sub OnNoopTick(sender As Object, e As EventArgs) Handles checkBox24.CheckedChanged
    End Sub

    Private Sub SyncOptionalPanelVisibility(sender As Object, e As EventArgs) Handles SecondCheckBox.CheckedChanged
        ' Label3 and ComboBox2 are shown or hidden together, following the check box.
        Label3().Visible = SecondCheckBox().Checked
        ComboBox2().Visible = SecondCheckBox().Checked
    End Sub

    Private Sub SyncDependentEnabled(sender As Object, e As EventArgs) Handles OverrideCheckBox.CheckedChanged
        ' The check box turns the text box off: when it is checked, OverrideTextBox is disabled.
        OverrideTextBox().Enabled = Not OverrideCheckBox().Checked
    End Sub

    Private Sub FilterKeyPressForDecimalBox(sender As Object, e As KeyPressEventArgs) Handles LimitTextBox.KeyPress
        ' Same comma-aware filter as the other decimal boxes, checked against LimitTextBox's
        ' current text.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), LimitTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FillEmptyFieldDefault9(sender As Object, e As EventArgs) Handles LimitTextBox.Leave
        If LimitTextBox().Text = "" Then
            LimitTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub ShowRowOperationPrompt(sender As Object, e As EventArgs) Handles Button20.Click
        ' UpdateButtonStates enables Button20 for any selection. So with more than one row
        ' selected, the details view is filled, and with exactly one row, the user gets an
        ' information message.
        If DetailListView().SelectedIndices.Count > 1 Then
            MaintenanceSheet.FillDetailsView(False)
        Else
            MsgBox(StringResources.StringTable077(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & StringResources.StringTable078(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & StringResources.StringTable079(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
        End If
    End Sub

    Private Sub OnNoopClickTwo(sender As Object, e As EventArgs) Handles Button22.Click
    End Sub

    Private Sub ReloadOnModeFive(sender As Object, e As EventArgs) Handles TemplatesCheckBox.CheckedChanged
        ' The calculation reruns only while the tab with index 5 is showing. ProjectsCheckBox and
        ' CheckBox42 follow the same rule.
        If TabControl1().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub ReloadOnModeFiveAlt(sender As Object, e As EventArgs) Handles ProjectsCheckBox.CheckedChanged
        If TabControl1().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub ReloadOnModeFiveThird(sender As Object, e As EventArgs) Handles CheckBox42.CheckedChanged
        If TabControl1().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub OnNoopLoadA(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
    End Sub

    Private Sub OnNoopLoadB(sender As Object, e As EventArgs) Handles OptionenMenuItem.Click
    End Sub

    Private Sub OnNoopLoadC(sender As Object, e As EventArgs) Handles HilfeToolStripMenuItem.Click
    End Sub

    Private Sub ShowAboutDialog(sender As Object, e As EventArgs) Handles VersionToolStripMenuItem.Click
        ' Shown modally, so the main form waits until the dialog closes.
        My.Forms.AboutDialog.ShowDialog()
    End Sub

    Private Sub OnNoopLoadD(sender As Object, e As EventArgs) Handles BerichtsspracheToolStripMenuItem.Click
    End Sub

    Private Sub ShowIconStyleZero(sender As Object, e As EventArgs) Handles MenuItem03.CheckedChanged
        ' Setting Checked in the Click handlers raises this event. For example, clicking
        ' MenuItem03 while it is unchecked shows its bitmap and stores SelectedOption 0. Clicking
        ' an item that is already checked changes nothing.
        If MenuItem03().Checked Then
            PictureBox2().Image = AppResources.GetBitmap46()
            DatabaseSettings.Settings.SelectedOption = 0
        End If
    End Sub

    Private Sub SelectIconStyleZero(sender As Object, e As EventArgs) Handles MenuItem03.Click
        ' Makes style zero the only checked item of the three. Unlike styles one and two, it
        ' leaves polnischToolStripMenuItem, frenchToolStripMenuItem and tschechischToolStripMenuItem unchanged.
        If Not MenuItem03().Checked Then
            DeutschToolStripMenuItem().Checked = False
            EnglischToolStripMenuItem().Checked = False
            MenuItem03().Checked = True
        End If
    End Sub

    Private Sub ShowIconStyleOne(sender As Object, e As EventArgs) Handles DeutschToolStripMenuItem.CheckedChanged
        ' Style one stores SelectedOption 1 when DeutschToolStripMenuItem becomes checked.
        If DeutschToolStripMenuItem().Checked Then
            PictureBox2().Image = AppResources.GetBitmap34()
            DatabaseSettings.Settings.SelectedOption = 1
        End If
    End Sub

    Private Sub SelectIconStyleOne(sender As Object, e As EventArgs) Handles DeutschToolStripMenuItem.Click
        ' Makes style one the only checked style and also clears polnischToolStripMenuItem, frenchToolStripMenuItem and
        ' the status item.
        If Not DeutschToolStripMenuItem().Checked Then
            EnglischToolStripMenuItem().Checked = False
            MenuItem03().Checked = False
            DeutschToolStripMenuItem().Checked = True
            polnischToolStripMenuItem().Checked = False
            frenchToolStripMenuItem().Checked = False
            tschechischToolStripMenuItem().Checked = False
        End If
    End Sub

    Private Sub ShowIconStyleTwo(sender As Object, e As EventArgs) Handles EnglischToolStripMenuItem.CheckedChanged
        ' Style two stores SelectedOption 2 when EnglischToolStripMenuItem becomes checked.
        If EnglischToolStripMenuItem().Checked Then
            PictureBox2().Image = AppResources.GetBitmap76()
            DatabaseSettings.Settings.SelectedOption = 2
        End If
    End Sub

    Private Sub SelectIconStyleTwo(sender As Object, e As EventArgs) Handles EnglischToolStripMenuItem.Click
        ' Like style one, this clears the other two styles and the polnisch, french and
        ' tschechisch items. The clearing happens only when the item was unchecked at click time.
        If Not EnglischToolStripMenuItem().Checked Then
            MenuItem03().Checked = False
            DeutschToolStripMenuItem().Checked = False
            EnglischToolStripMenuItem().Checked = True
            polnischToolStripMenuItem().Checked = False
            frenchToolStripMenuItem().Checked = False
            tschechischToolStripMenuItem().Checked = False
        End If
    End Sub

    Private Sub ShowIconStyleThree(sender As Object, e As EventArgs) Handles polnischToolStripMenuItem.CheckedChanged
        ' Style three stores SelectedOption 3 and shows its own bitmap when
        ' polnischToolStripMenuItem becomes checked.
        If polnischToolStripMenuItem().Checked Then
            PictureBox2().Image = AppResources.GetBitmap65()
            DatabaseSettings.Settings.SelectedOption = 3
        End If
    End Sub

End Class
