Partial Public Class Hauptform
    Inherits Form

    Private Sub DeleteSelectedPlant(sender As Object, e As EventArgs)
        Dim temp As Integer
        ' Copies the plant in the first selected row into the heat pump list, then offers to
        ' open the pump editor. Does nothing while PlantAnalysis is calculating or when no row
        ' is selected.
        If Not PlantAnalysis._calculating Then
            If GetSelectionListView().SelectedItems.Count > 0 Then
                ' The first column holds the plant index into MWP_Anlagen.HeatPumps. CInt
                ' throws if that text is not a number.
                temp = CInt(GetSelectionListView().SelectedItems(0).SubItems(0).Text)

                ' A projektnummer of -1 adds the plant as a new heat pump. Any other value
                ' appends a copy of the pump at nummerinwpeu and reapplies the grid filters.
                If MWP_Anlagen.HeatPumps(temp).projektnummer = -1 Then
                    HeatPumpGridLoader.AddPlantAsHeatPump(temp, False, False)
                Else
                    CALDEFEN_Waermepumpe.AppendPumpCopy(MWP_Anlagen.HeatPumps(temp).nummerinwpeu, True)
                    HeatPumpGridLoader.ApplyFilters()
                End If

                If MsgBox(StringResources.StringTable215(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, Text) = MsgBoxResult.Yes Then
                    ' Tab indexes are zero-based, so ModeCode is used as a one-based tab
                    ' number.
                    GetMainTabControl().SelectedIndex = Utilities2.ModeCode - 1
                    ' PumpCount is read after the add or copy above, so it already includes
                    ' the new entry.
                    CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, CALDEFEN_Waermepumpe.PumpCount, False)
                End If
            End If
        End If
    End Sub

    Private Sub FilterKeyPressForFirstBox(sender As Object, e As KeyPressEventArgs)
        ' KeyPress fires before the character reaches the box, so the check sees the text as
        ' it was before this key.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetNumberTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub ShowInfoMessage2(sender As Object, e As EventArgs)
        MsgBox(StringResources.StringTable072(FormTextLoader.StepCounter) & StringTable2.GetString(643501351) & StringResources.StringTable073(FormTextLoader.StepCounter) & StringTable2.GetString(643553676) & StringResources.StringTable074(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
    End Sub

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed, so hints appear at most once
    ''' per form instance.
    ''' </summary>
    Private Sub ExportIfAllowed(sender As Object, e As EventArgs) Handles Me.Shown
        If ConfigManager.Config.ShowMessages Then
            HintStore.ShowHint(True, False)
        End If
    End Sub

    Private Sub CloseIfPending(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Runs on every resize. The stored state is reapplied only while _closeRequested is
        ' set.
        If _closeRequested Then
            _appState.ApplyTo(Me)
        End If
    End Sub

    Private Sub FilterKeyPressForSearchBox(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetValueTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub SyncSliderValues(sender As Object, e As EventArgs)
        ' While the checkbox is cleared, the second picker is kept equal to the first one.
        If Not EnabledCheckBox().Checked Then
            DatePicker().Value = GetDatePicker().Value
        End If

        ' Only the first parameter set receives the new start date.
        FormDataStore.Parameters(0).StartDate = GetDatePicker().Value
        FormDataStore.SelectYearItem()
        FormDataStore.UpdateControlsForYear(GetDatePicker().Value)
    End Sub

    Private Sub FilterKeyPressForAmountBox(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), AmountTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FilterKeyPressDigitsOnly(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub FilterKeyPressForCodeBox(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub ExitApplication(sender As Object, e As EventArgs)
        Application.Exit()
    End Sub

    Private Sub UpdateButtonStates(sender As Object, e As EventArgs)
        ' Browse and Copy work on any selection. Edit and Delete need exactly one selected
        ' row. All four are disabled when nothing is selected.
        If GetDetailListView().SelectedItems.Count > 0 Then
            GetBrowseButton().Enabled = True
            GetEditButton().Enabled = True
            GetDeleteButton().Enabled = True
            GetCopyButton().Enabled = True
            If GetDetailListView().SelectedIndices.Count > 1 Then
                GetBrowseButton().Enabled = True
                GetEditButton().Enabled = False
                GetDeleteButton().Enabled = False
            Else
                GetBrowseButton().Enabled = True
                GetEditButton().Enabled = True
                GetDeleteButton().Enabled = True
            End If
        Else
            GetBrowseButton().Enabled = False
            GetEditButton().Enabled = False
            GetDeleteButton().Enabled = False
            GetCopyButton().Enabled = False
        End If
    End Sub

    Private Sub SortListByColumn2(sender As Object, e As ColumnClickEventArgs)
        PlantRecordStore.SortByColumn(e.Column, False)
    End Sub

    Private Sub SyncListEnabledState(sender As Object, e As EventArgs)
        ' These are two separate checks, not an If/Else. The second one reads Enabled again
        ' after ResetMainForm, so both calls run if the reset disables the list.
        If GetDetailListView().Enabled Then
            Utilities2.ResetMainForm()
        End If

        If Not GetDetailListView().Enabled Then
            Utilities2.SetFormStatus(True, True, String.Empty)
        End If
    End Sub

    Private Sub OnListMouseActivity(sender As Object, e As MouseEventArgs)
    End Sub

    Private Sub FillEmptyFieldDefault1(sender As Object, e As EventArgs)
        ' An empty field gets the shared default text, so it is never left blank after this
        ' handler. The same default is used by all FillEmptyFieldDefault handlers.
        If GetDescriptionTextBox().Text = "" Then
            GetDescriptionTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault2(sender As Object, e As EventArgs)
        If GetNameTextBox2().Text = "" Then
            GetNameTextBox2().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault3(sender As Object, e As EventArgs)
        If EmailTextBox().Text = "" Then
            EmailTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault4(sender As Object, e As EventArgs)
        If GetNumberTextBox().Text = "" Then
            GetNumberTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault5(sender As Object, e As EventArgs)
        If GetPasswordTextBox().Text = "" Then
            GetPasswordTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault6(sender As Object, e As EventArgs)
        If InputTextBox().Text = "" Then
            InputTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FillEmptyFieldDefault7(sender As Object, e As EventArgs)
        If SearchTextBox().Text = "" Then
            SearchTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub FilterKeyPressAtCaret(sender As Object, e As KeyPressEventArgs)
        ' The caret position is passed as a Byte, so CByte raises an OverflowException once
        ' the caret is past position 255.
        If Not FormValidation.IsValidSignedInput(Asc(e.KeyChar), FilterTextBox().Text, CByte(FilterTextBox().SelectionStart)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FillEmptyFieldDefault8(sender As Object, e As EventArgs)
        If FilterTextBox().Text = "" Then
            FilterTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub AddNewEntryToListTwo(sender As Object, e As EventArgs)
        ' New entries pass True with position 0. Existing rows pass False with their one-based
        ' position, for example the third row gives 3.
        MaintenanceListModule.ShowMaintenanceDialog(2, True, 0)
    End Sub

    Private Sub OpenListTwoSelected(sender As Object, e As EventArgs)
        ' Requires a selection. SelectedIndices(0) throws when the list has no selected row.
        MaintenanceListModule.ShowMaintenanceDialog(2, False, GetMaintenanceListView2().SelectedIndices(0) + 1)
    End Sub

    Private Sub AddNewEntryToListThree(sender As Object, e As EventArgs)
        MaintenanceListModule.ShowMaintenanceDialog(3, True, 0)
    End Sub

    Private Sub OpenListThreeSelected(sender As Object, e As EventArgs)
        MaintenanceListModule.ShowMaintenanceDialog(3, False, GetMaintenanceListView3().SelectedIndices(0) + 1)
    End Sub

    Private Sub OpenListTwoByKey(sender As Object, e As EventArgs)
        ' The key of the hour item is in the fifth column. Its text must parse as a Long, and
        ' a row must be selected.
        MaintenanceListModule.RemoveHourItem(CLng(GetMaintenanceListView2().SelectedItems(0).SubItems(4).Text))
    End Sub

    Private Sub EnableListTwoButtons(sender As Object, e As EventArgs)
        ' This handler only enables the buttons. Nothing here disables them again when the
        ' selection becomes empty.
        If GetMaintenanceListView2().SelectedItems.Count > 0 Then
            GetMaintenanceButton2().Enabled = True
            GetButton09().Enabled = True
        End If
    End Sub

    Private Sub EnableListThreeButtons(sender As Object, e As EventArgs)
        If GetMaintenanceListView3().SelectedItems.Count > 0 Then
            GetButton03().Enabled = True
            GetButton022().Enabled = True
        End If
    End Sub

    Private Sub EnableListFourButtons(sender As Object, e As EventArgs)
        If ItemListView().SelectedItems.Count > 0 Then
            GetButton04().Enabled = True
            GetButton05().Enabled = True
        End If
    End Sub

    Private Sub OnListItemCheckedNoop(sender As Object, e As ItemCheckedEventArgs)
    End Sub

    Private Sub OpenListTwoOnMouse(sender As Object, e As MouseEventArgs)
        ' The selection check keeps a click on empty space from indexing an empty selection.
        If GetMaintenanceListView2().SelectedItems.Count > 0 Then
            MaintenanceListModule.ShowMaintenanceDialog(2, False, GetMaintenanceListView2().SelectedIndices(0) + 1)
        End If
    End Sub

    Private Sub OnListTwoItemChecked(sender As Object, e As ItemCheckedEventArgs)
    End Sub

    Private Sub OpenListThreeOnMouse(sender As Object, e As MouseEventArgs)
        If GetMaintenanceListView3().SelectedItems.Count > 0 Then
            MaintenanceListModule.ShowMaintenanceDialog(3, False, GetMaintenanceListView3().SelectedIndices(0) + 1)
        End If
    End Sub

    Private Sub OnListThreeItemChecked(sender As Object, e As ItemCheckedEventArgs)
    End Sub

    Private Sub OpenListOneOnMouse(sender As Object, e As MouseEventArgs)
        If ItemListView().SelectedItems.Count > 0 Then
            MaintenanceListModule.ShowMaintenanceDialog(1, False, ItemListView().SelectedIndices(0) + 1)
        End If
    End Sub

    Private Sub OpenListOneByKey(sender As Object, e As EventArgs)
        ' The key of the cost item is in the third column. Its text must parse as a Long.
        MaintenanceListModule.RemoveCostItem(CLng(ItemListView().SelectedItems(0).SubItems(2).Text))
    End Sub

    Private Sub OpenListOneSelected(sender As Object, e As EventArgs)
        MaintenanceListModule.ShowMaintenanceDialog(1, False, ItemListView().SelectedIndices(0) + 1)
    End Sub

    Private Sub AddNewEntryToListOne(sender As Object, e As EventArgs)
        MaintenanceListModule.ShowMaintenanceDialog(1, True, 0)
    End Sub

    Private Sub EnableListFiveButtons(sender As Object, e As EventArgs)
        If GetListView01().SelectedItems.Count > 0 Then
            GetButton10().Enabled = True
            GetButton112().Enabled = True
            GetButton12().Enabled = True
            GetButton14().Enabled = True
        End If
    End Sub

    Private Sub SortListFiveByColumn(sender As Object, e As ColumnClickEventArgs)
        ProfileStore.SortByColumn(e.Column, False)
    End Sub

    Private Sub OpenListFiveSelected(sender As Object, e As EventArgs)
        If GetListView01().SelectedItems.Count > 0 Then
            ' The first column holds the profile id.
            ProfileStore.SelectProfile(CInt(GetListView01().SelectedItems(0).Text), True, False)
        End If
    End Sub

    Private Sub OpenListFiveOnMouse(sender As Object, e As MouseEventArgs)
        If GetListView01().SelectedItems.Count > 0 Then
            ProfileStore.SelectProfile(CInt(GetListView01().SelectedItems(0).Text), True, False)
        End If
    End Sub

    Private Sub ApplyCurrentConfigValue(sender As Object, e As EventArgs)
        ' A CurrentId of 0 skips saving.
        If Not (FormDataStore.State.ActiveRunId = 0) Then
            FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
        End If
    End Sub

    Private Sub UpdateListFiveItem(sender As Object, e As EventArgs)
        If GetListView01().SelectedItems.Count > 0 Then
            ' Passes the id from the first column and the text of the third column, the same
            ' values used by the detail dialog and the export.
            ProfileStore.DeleteRecord(CInt(GetListView01().SelectedItems(0).Text), GetListView01().SelectedItems(0).SubItems(2).Text)
        End If
    End Sub

    Private Sub ApplyListFiveEntry(sender As Object, e As EventArgs)
        If GetListView01().SelectedItems.Count > 0 Then
            DetailDialogs.ShowDetailDialog(CInt(GetListView01().SelectedItems(0).Text), GetListView01().SelectedItems(0).SubItems(2).Text, GetListView01().SelectedItems(0).SubItems(3).Text)
        End If
    End Sub

    Private Sub ConfirmAndClearList(sender As Object, e As EventArgs)
        If Utilities2.IsLoaded Then
            ' Yes saves and then unloads. No unloads without saving. Cancel leaves the loaded
            ' data as it is and does not open the dialog. When nothing is loaded, the dialog
            ' opens straight away.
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
        ' Id 0 with empty texts opens the dialog without an existing record.
        DetailDialogs.ShowDetailDialog(0, String.Empty, String.Empty)
    End Sub

    Private Sub ReportPendingError(sender As Object, e As EventArgs)
        ' Id -1 opens the dialog with the current project name and note filled in.
        DetailDialogs.ShowDetailDialog(-1, StringResources.StringTable075(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & ProjectForm.Data.Name, ProjectForm.Data.Location)
    End Sub

    Private Sub ConfirmAndResetState(sender As Object, e As EventArgs)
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

    Private Sub ResetSelectionAndInform(sender As Object, e As EventArgs)
        GetMainTabControl().SelectedIndex = 0
        MsgBox(StringResources.StringTable076(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
    End Sub

    Private Sub SaveSnapshotToBitmap(sender As Object, e As EventArgs)
        ' The file part is appended directly to the application directory, with no separator
        ' added in between.
        GetResultChart().SaveImage(My.Application.Info.DirectoryPath & StringTable2.GetString(643501336), System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    Private Sub ToggleFormatFields(sender As Object, e As EventArgs)
        ' Category 0 fixes the amount to 100 and the limit to 10000000 and locks both boxes.
        ' Other categories unlock the boxes but keep whatever text they hold.
        If CategoryComboBox().SelectedIndex = 0 Then
            AmountTextBox().Text = Format(100, StringTable2.GetString(643501319))
            AmountTextBox().Enabled = False
            GetLimitTextBox().Text = Format(10000000, StringTable2.GetString(643530951))
            GetLimitTextBox().Enabled = False
        Else
            AmountTextBox().Enabled = True
            GetLimitTextBox().Enabled = True
        End If
    End Sub

    Private Sub FilterKeyPressStrict(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FilterKeyPressStrictAlt(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsAllowedChar(Asc(e.KeyChar)) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub LoadItemDetails(sender As Object, e As EventArgs)
        ' Requires a selected row. The id comes from the first column and the name from the
        ' third.
        DatabaseExport.ExportTableToFile(CInt(GetListView01().SelectedItems(0).Text), GetListView01().SelectedItems(0).SubItems(2).Text)
    End Sub

    Private Sub ClearDetailsOne(sender As Object, e As EventArgs)
        DatabaseExport.ImportDataFile(String.Empty)
    End Sub

    Private Sub ClearDetailsTwo(sender As Object, e As EventArgs)
        DatabaseExport.ImportDataFile(String.Empty)
    End Sub

    Private Sub LoadConfigDetails(sender As Object, e As EventArgs)
        DatabaseExport.ExportTableToFile(FormDataStore.State.ActiveRunId, ProjectForm.Data.Name)
    End Sub

    Private Sub ShowItemInfo(sender As Object, e As EventArgs)
        If GetUpdateListView().SelectedItems.Count > 0 Then
            ' The id of the update entry is in the fourth column.
            DatabaseUpdater.ShowDetailDialog(CInt(GetUpdateListView().SelectedItems(0).SubItems(3).Text))
        End If
    End Sub

    Private Sub ShowItemInfoOnActivate(sender As Object, e As EventArgs)
        If GetUpdateListView().SelectedItems.Count > 0 Then
            DatabaseUpdater.ShowDetailDialog(CInt(GetUpdateListView().SelectedItems(0).SubItems(3).Text))
        End If
    End Sub

    Private Sub FocusSelectedItems(sender As Object, e As EventArgs)
        GetUpdateListView().FullRowSelect = True
        GetUpdateListView().HideSelection = False
        If GetUpdateListView().SelectedIndices.Count > 0 Then
            ' Only one ListView item can be focused, so with several rows selected the last
            ' one in the loop keeps the focus.
            For Each item As ListViewItem In GetUpdateListView().SelectedItems
                item.Focused = True
            Next
            GetUpdateButton().Enabled = True
        Else
            GetUpdateButton().Enabled = False
        End If
    End Sub

    Private Sub OnSettingsChangedNoop(sender As Object, e As EventArgs)
    End Sub

    Private Sub ShowScaledValue(sender As Object, e As EventArgs)
        ' / is floating-point division, so a track value of 37 is shown as 3.7 before
        ' formatting.
        GetLabel032().Text = Format(GetTrackBar01().Value / 10, StringTable2.GetString(643515915))
    End Sub

    Private Sub ResetTrackValue(sender As Object, e As EventArgs)
        GetTrackBar01().Value = 0
    End Sub

    Private Sub OpenReportOne(sender As Object, e As EventArgs)
        Scheduler.RefreshSettingsView()
        Scheduler.RefreshView(Scheduler.FindLatestSettings(1), False, False)
        FormValidation.UpdateImportButtons(False)
    End Sub

    Private Sub OpenReportTwo(sender As Object, e As EventArgs)
        Scheduler.RefreshSettingsView()
        Scheduler.RefreshView(Scheduler.FindLatestSettings(2), False, False)
        FormValidation.UpdateImportButtons(False)
    End Sub

    Private Sub DisableAllOptionsForModeOne(sender As Object, e As EventArgs)
        ' Each mode handler acts only when its own radio button is checked, so a call for the
        ' button being cleared changes nothing. Mode one disables every option control.
        If GetOptionRadioButton1().Checked Then
            GetOptionControl1().Enabled = False
            GetNumberTextBox().Enabled = False
            GetButton4().Enabled = False
            GetOptionControl2().Enabled = False
            GetOverrideCheckBox().Enabled = False
            GetOverrideTextBox().Enabled = False
            GetOptionControl3().Enabled = False
            GetOptionControl4().Enabled = False
            GetCheckBox01().Enabled = False
            GetAutoSaveCheckBox().Enabled = False
            GetShowHiddenCheckBox().Enabled = False
            GetPanel02().Enabled = False
            GetPanel1().Enabled = False
            GetOptionControl5().Enabled = False
        End If
    End Sub

    Private Sub EnableModeTwoOptions(sender As Object, e As EventArgs)
        ' Mode two enables only the number box, Button4 and Panel1.
        If GetOptionRadioButton2().Checked Then
            GetOptionControl1().Enabled = False
            GetNumberTextBox().Enabled = True
            GetButton4().Enabled = True
            GetOptionControl2().Enabled = False
            GetOverrideCheckBox().Enabled = False
            GetOverrideTextBox().Enabled = False
            GetOptionControl3().Enabled = False
            GetOptionControl4().Enabled = False
            GetCheckBox01().Enabled = False
            GetAutoSaveCheckBox().Enabled = False
            GetShowHiddenCheckBox().Enabled = False
            GetPanel02().Enabled = False
            GetPanel1().Enabled = True
            GetOptionControl5().Enabled = False
        End If
    End Sub

    Private Sub EnableModeOneOptions(sender As Object, e As EventArgs)
        ' This mode is the reverse of mode two: everything except the number box, Button4 and
        ' Panel1 is enabled.
        If GetOptionRadioButton3().Checked Then
            GetOptionControl1().Enabled = True
            GetNumberTextBox().Enabled = False
            GetButton4().Enabled = False
            GetOptionControl2().Enabled = True
            GetOverrideCheckBox().Enabled = True
            GetOverrideTextBox().Enabled = True
            GetOptionControl3().Enabled = True
            GetOptionControl4().Enabled = True
            GetCheckBox01().Enabled = True
            GetAutoSaveCheckBox().Enabled = True
            GetShowHiddenCheckBox().Enabled = True
            GetPanel02().Enabled = True
            GetPanel1().Enabled = False
            GetOptionControl5().Enabled = True
        End If
        ' Runs on every call, whether or not the radio button is checked, and after the
        ' enabled states have been set.
        FormDataStore.UpdateControlsForYear(GetDatePicker().Value)
    End Sub

    Private Sub ShowViewSettings(sender As Object, e As EventArgs)
        DetailsModule.ShowDetails()
    End Sub

    Private Sub SortByComboSelection(sender As Object, e As EventArgs)
        ' Entries are reloaded in the chosen sort order before the list view is redrawn.
        PlantRecordStore.LoadEntries(GetSortComboBox().SelectedIndex)
        PlantRecordStore.RefreshListView()
    End Sub

    Private Sub ReloadSessionState(sender As Object, e As EventArgs)
        PlantAnalysis.RunCalculation(False, True)
    End Sub

    Private Sub OnNoopTick(sender As Object, e As EventArgs)
    End Sub

    Private Sub SyncOptionalPanelVisibility(sender As Object, e As EventArgs)
        ' The label and the combo box are shown only while the checkbox is checked.
        GetFirstLabel().Visible = GetSecondCheckBox().Checked
        GetFirstComboBox().Visible = GetSecondCheckBox().Checked
    End Sub

    Private Sub SyncDependentEnabled(sender As Object, e As EventArgs)
        ' The override value can be typed only while the override checkbox is cleared.
        GetOverrideTextBox().Enabled = Not GetOverrideCheckBox().Checked
    End Sub

    Private Sub FilterKeyPressForDecimalBox(sender As Object, e As KeyPressEventArgs)
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), GetLimitTextBox().Text) Then
            e.KeyChar = ControlChars.NullChar    'unterdrückt Eingabe
        End If
    End Sub

    Private Sub FillEmptyFieldDefault9(sender As Object, e As EventArgs)
        If GetLimitTextBox().Text = "" Then
            GetLimitTextBox().Text = StringTable2.GetString(643547201)
        End If
    End Sub

    Private Sub ShowRowOperationPrompt(sender As Object, e As EventArgs)
        ' Needs more than one selected row. With a single row or no row selected, only the
        ' information message is shown.
        If GetDetailListView().SelectedIndices.Count > 1 Then
            MaintenanceSheet.FillDetailsView(False)
        Else
            MsgBox(StringResources.StringTable077(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & StringResources.StringTable078(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & StringResources.StringTable079(FormTextLoader.StepCounter), MsgBoxStyle.Information, Text)
        End If
    End Sub

    Private Sub OnNoopClickTwo(sender As Object, e As EventArgs)
    End Sub

    Private Sub ReloadOnModeFive(sender As Object, e As EventArgs)
        ' Recalculates only while the sixth tab (index 5) is active.
        If GetMainTabControl().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub ReloadOnModeFiveAlt(sender As Object, e As EventArgs)
        If GetMainTabControl().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub ReloadOnModeFiveThird(sender As Object, e As EventArgs)
        If GetMainTabControl().SelectedIndex = 5 Then
            PlantAnalysis.RunCalculation(False, True)
        End If
    End Sub

    Private Sub OnNoopLoadA(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnNoopLoadB(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnNoopLoadC(sender As Object, e As EventArgs)
    End Sub

    Private Sub ShowAboutDialog(sender As Object, e As EventArgs)
        My.Forms.AboutDialog.ShowDialog()
    End Sub

    Private Sub OnNoopLoadD(sender As Object, e As EventArgs)
    End Sub

    Private Sub ShowIconStyleZero(sender As Object, e As EventArgs)
        ' Each Show handler acts only for a checked item. It sets the picture and stores the
        ' style number, 0 to 3.
        If GetMenuItem03().Checked Then
            GetIconPictureBox().Image = AppResources.GetBitmap46()
            DatabaseSettings.Settings.SelectedOption = 0
        End If
    End Sub

    Private Sub SelectIconStyleZero(sender As Object, e As EventArgs)
        ' Makes style zero the only checked item of the three. Unlike styles one and two, it
        ' leaves MenuItem08, MenuItem09 and the status item unchanged.
        If Not GetMenuItem03().Checked Then
            GetIconStyleMenuItem1().Checked = False
            GetIconStyleMenuItem2().Checked = False
            GetMenuItem03().Checked = True
        End If
    End Sub

    Private Sub ShowIconStyleOne(sender As Object, e As EventArgs)
        If GetIconStyleMenuItem1().Checked Then
            GetIconPictureBox().Image = AppResources.GetBitmap34()
            DatabaseSettings.Settings.SelectedOption = 1
        End If
    End Sub

    Private Sub SelectIconStyleOne(sender As Object, e As EventArgs)
        ' Makes style one the only checked style and also clears MenuItem08, MenuItem09 and
        ' the status item.
        If Not GetIconStyleMenuItem1().Checked Then
            GetIconStyleMenuItem2().Checked = False
            GetMenuItem03().Checked = False
            GetIconStyleMenuItem1().Checked = True
            GetMenuItem08().Checked = False
            GetMenuItem09().Checked = False
            GetStatusMenuItem().Checked = False
        End If
    End Sub

    Private Sub ShowIconStyleTwo(sender As Object, e As EventArgs)
        If GetIconStyleMenuItem2().Checked Then
            GetIconPictureBox().Image = AppResources.GetBitmap76()
            DatabaseSettings.Settings.SelectedOption = 2
        End If
    End Sub

    Private Sub SelectIconStyleTwo(sender As Object, e As EventArgs)
        If Not GetIconStyleMenuItem2().Checked Then
            GetMenuItem03().Checked = False
            GetIconStyleMenuItem1().Checked = False
            GetIconStyleMenuItem2().Checked = True
            GetMenuItem08().Checked = False
            GetMenuItem09().Checked = False
            GetStatusMenuItem().Checked = False
        End If
    End Sub

    Private Sub ShowIconStyleThree(sender As Object, e As EventArgs)
        If GetMenuItem08().Checked Then
            GetIconPictureBox().Image = AppResources.GetBitmap65()
            DatabaseSettings.Settings.SelectedOption = 3
        End If
    End Sub

End Class
