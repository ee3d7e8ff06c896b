' Keeps the form's paired input boxes in sync, filters their keystrokes, and reruns the financing
' calculation or rebuilds charts when inputs, lists or options change. Mirrored pairs copy text
' only when it differs, so setting one box fires the partner's handler once, which then finds
' equal text and stops. Two handlers keep running totals: the sum of TextBox01 and EighthTextBox
' goes to SeventhTextBox, and the sum of their mirrors goes to TextBox06. The window position,
' size and state are saved into slot 2 of the config arrays on closing and restored from that slot
' on load.
Partial Public Class DetailsForm
    Inherits Form

    Private Sub OnItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemList.SelectedIndexChanged
        If ItemList.SelectedItems.Count > 0 Then
            ' The list index is zero-based and the chart call takes one-based numbers, so the
            ' first row passes 1; CByte overflows for index 255 or higher.
            ChartRenderer.BuildSavingsBarChart(CByte(ItemList.SelectedItems(0).Index + 1))
        End If
    End Sub

    Private Sub OnBackClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOne.Click
        ' The project form is shown before the report export runs.
        ProjectForm.ShowProjectForm(True, False)
        InstallationReportWriter.ExportReport(2)
    End Sub

    Private Sub OnFormClosingSaveLayout(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Slot 2 of each array holds this form's layout; the load handler reads the same slots
        ' back.
        ConfigManager.Config.FirstValues(2) = Me.Location.X
        ConfigManager.Config.SecondValues(2) = Me.Location.Y
        ConfigManager.Config.ThirdValues(2) = Me.WindowState
        ConfigManager.Config.FourthValues(2) = Me.Size.Width
        ConfigManager.Config.FifthValues(2) = Me.Size.Height
    End Sub

    Private Sub OnKeyPressFilterFirst(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SixthTextBox.KeyPress
        ' Setting KeyChar to Chr(0) discards the keystroke. The current text is passed so the
        ' check can depend on what is already typed.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), SixthTextBox.Text) Then e.KeyChar = Chr(0)
    End Sub

    Private Sub OnNoOpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    'Enter Nur Ganze Zahlen Reinlassen
    Private Sub OnDigitKeyPressFirst(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EighthTextBox.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub

    Private Sub OnSyncTextFromSecond(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EighthTextBox.TextChanged
        ' Mirrors into TextBox07, whose own handler copies back only on a difference, so the pair
        ' settles after one round trip.
        If TextBox07.Text <> EighthTextBox.Text Then
            TextBox07.Text = EighthTextBox.Text
        End If

        If EighthTextBox.Enabled Then
            ' A string compared with Nothing in VB matches an empty box. Refilling it raises this
            ' handler again inside itself, so the financing calculation then runs twice for that
            ' edit.
            If EighthTextBox.Text = Nothing Then
                EighthTextBox.Text = StringTable2.GetText(643547201)
            End If
            ' Runs only while the box is enabled, so text set programmatically on a disabled box
            ' stays mirrored but does not recalculate.
            BoilerPlantReport.CalculateFinancing(PlantAnalysis.SelectedPlantIndex)
        End If
    End Sub

    Private Sub OnDigitKeyPressSecond(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SeventhTextBox.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub

    Private Sub OnSyncTextFromSecondAlt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeventhTextBox.TextChanged
        If TextBox06.Text <> SeventhTextBox.Text Then
            TextBox06.Text = SeventhTextBox.Text
        End If

        If SeventhTextBox.Enabled Then
            ' Same refill-and-recalculate rule as EighthTextBox. This box is also written by the
            ' sum handler, so a changed sum recalculates financing here.
            If SeventhTextBox.Text = Nothing Then
                SeventhTextBox.Text = StringTable2.GetText(643547201)
            End If
            BoilerPlantReport.CalculateFinancing(PlantAnalysis.SelectedPlantIndex)
        End If
    End Sub

    Private Sub OnBoundedKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox03.KeyPress
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), TextBox03.Text) Then e.KeyChar = Chr(0)
    End Sub

    Private Sub OnValidateAndCopyText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox03.TextChanged
        If TextBox03.Enabled Then
            If TextBox03.Text = Nothing Then
                TextBox03.Text = StringTable2.GetText(643547201)
            End If
            ' Here recalculation comes before the mirror copy into SecondTextBox, the reverse of
            ' the handlers above.
            BoilerPlantReport.CalculateFinancing(PlantAnalysis.SelectedPlantIndex)
        End If
        If SecondTextBox.Text <> TextBox03.Text Then
            SecondTextBox.Text = TextBox03.Text
        End If
    End Sub

    Private Sub OnDigitKeyPressThird(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox05.KeyPress
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub

    Private Sub OnEnabledCopyText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox05.TextChanged
        If TextBox05.Enabled Then
            ' No empty-text refill happens for this box; only enabled changes recalculate.
            BoilerPlantReport.CalculateFinancing(PlantAnalysis.SelectedPlantIndex)
        End If
        If FourthTextBox.Text <> TextBox05.Text Then
            FourthTextBox.Text = TextBox05.Text
        End If
    End Sub

    Private Sub OnToggleVisibilityByText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox04.TextChanged
        ' Text equal to this table entry clears the second option flag and hides both panels; any
        ' other text, including an empty box, sets the flag and shows them.
        If TextBox04.Text = StringTable2.GetText(643547201) Then
            BoilerPlantReport.IsSecondOptionSet = False
            Panel01.Visible = False
            Panel03.Visible = False
        Else
            BoilerPlantReport.IsSecondOptionSet = True
            Panel01.Visible = True
            Panel03.Visible = True
        End If
        If ThirdTextBox.Text <> TextBox04.Text Then
            ThirdTextBox.Text = TextBox04.Text
        End If
    End Sub

    Private Sub OnApplyOptionsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox01.CheckedChanged
        ' Each branch passes its own radio state (True inside the branch) and differs only in the
        ' final argument. SecondCombo must have a selection, since an index of -1 fails the CByte
        ' conversion.
        If SecondRadio.Checked Then
            Call ChartRenderer.BuildHeatingStackChart(Not My.Forms.Hauptform.ChkSimpleView.Checked, SecondRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex,
                        FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
        End If
        If ThirdRadio.Checked Then
            Call ChartRenderer.BuildHeatingStackChart(Not My.Forms.Hauptform.ChkSimpleView.Checked, ThirdRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex,
                        FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
        End If
    End Sub

    Private Sub OnSumTextValues(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox01.TextChanged, EighthTextBox.TextChanged
        Try
            ' Option Strict Off lets the Long sum be assigned to Text. Example: TextBox01 "3" and
            ' EighthTextBox "4" give "7". Text that does not convert throws and the sum box keeps
            ' its old value.
            SeventhTextBox.Text = CType(TextBox01.Text, Long) + CType(EighthTextBox.Text, Long)
        Catch ex As Exception

        End Try
    End Sub

#Region "Inputs"

    Private Sub OnMouseDownSetFlag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar01.MouseDown
        ' The flag is set on press and is not cleared by the matching mouse-up handler.
        BoilerPlantReport.IsFirstOptionSet = True
    End Sub
    Private Sub OnMouseUpNoOp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar01.MouseUp

    End Sub
    Private Sub OnMouseEnterSetFlag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar02.MouseDown
        BoilerPlantReport.IsFirstOptionSet = True
    End Sub
    Private Sub OnMouseLeaveNoOp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar02.MouseUp

    End Sub

#End Region

    Private Sub OnPlaceholderClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub OnResetProgressOne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button02.Click
        ' Resets only the slider position; the option flag set on mouse-down stays as it was.
        TrackBar01.Value = 0
    End Sub
    Private Sub OnResetProgressTwo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button03.Click
        TrackBar02.Value = 0
    End Sub
    Private Sub OnBlankEventOne(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub OnBlankEventTwo(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub OnBlankEventThree(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnRefreshStateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondButton.Click
        ExcelExport.ExportDiagrams()
    End Sub

    Private Sub OnApplyPresetClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button05.Click
        ChartExport.SaveChartImage(ChartFive)
    End Sub

    Private Sub OnCopyFirstFromSecond(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox08.TextChanged
        ' TextBox01 and TextBox08 mirror each other in both directions. The inequality checks in
        ' this handler and the next stop the pair from updating each other endlessly.
        If TextBox01.Text <> TextBox08.Text Then
            TextBox01.Text = TextBox08.Text
        End If
    End Sub
    Private Sub OnCopySecondFromFirst(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox01.TextChanged
        If TextBox08.Text <> TextBox01.Text Then
            TextBox08.Text = TextBox01.Text
        End If
    End Sub
    Private Sub OnCopyTextBackward(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox07.TextChanged
        ' Completes the EighthTextBox and TextBox07 mirror. Because of it, the two sum handlers
        ' see matching inputs and write the same total.
        If EighthTextBox.Text <> TextBox07.Text Then

            EighthTextBox.Text = TextBox07.Text
        End If

    End Sub
    Private Sub OnDigitKeyPressFourth(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox07.KeyPress
        ' Same digit filter as EighthTextBox, so either box of the pair accepts the same keys.
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then e.KeyChar = Chr(0)
    End Sub
    Private Sub OnBlankClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub OnSyncLabelFromTarget(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox02.TextChanged
        ' TextBox02 and FifthTextBox form another two-way mirror, guarded the same way.
        If FifthTextBox.Text <> TextBox02.Text Then
            FifthTextBox.Text = TextBox02.Text

        End If
    End Sub
    Private Sub OnSyncTargetFromLabel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthTextBox.TextChanged
        If TextBox02.Text <> FifthTextBox.Text Then

            TextBox02.Text = FifthTextBox.Text

        End If
    End Sub

    Private Sub OnSumTextValuesAlt(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox08.TextChanged, TextBox07.TextChanged
        Try

            ' Inputs are the mirrors of TextBox01 and EighthTextBox, so the result matches the
            ' value written to SeventhTextBox, which is also mirrored into TextBox06.
            TextBox06.Text = CType(TextBox08.Text, Long) + CType(TextBox07.Text, Long)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnBlankLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub OnBlankShown(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnViewModeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageComboBox.SelectedIndexChanged
        ' Index 0 shows ListViewThree and index 1 shows ItemsListView. Any other index, such as -1
        ' with no selection, leaves visibility unchanged. Selecting the first row raises that
        ' list's SelectedIndexChanged event, so for ItemsListView the price chart is built at
        ' once.
        Select Case PageComboBox.SelectedIndex
            Case 0
                ItemsListView.Visible = False
                ListViewThree.Visible = True
                If ListViewThree.Items.Count > 0 Then
                    ListViewThree.Items(0).Selected = True
                End If
            Case 1
                ListViewThree.Visible = False
                ItemsListView.Visible = True
                If ItemsListView.Items.Count > 0 Then
                    ItemsListView.Items(0).Selected = True
                End If
        End Select
    End Sub

    Private Sub OnSelectedItemApply(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemsListView.SelectedIndexChanged
        If ItemsListView.SelectedItems.Count > 0 Then
            ' Passes a one-based row number, with the same CByte limit as the savings chart.
            ChartRenderer.BuildListPriceBarChart(CByte(ItemsListView.SelectedItems(0).Index + 1), ChartFour, ItemsListView)
        End If
    End Sub

    Private Sub OnAutoSaveCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortCheckBox.CheckedChanged
        ' The sort choice is stored before the repopulate step, so a rebuilt cost list uses it.
        FormDataStore.Parameters(0).SortEnabled = SortCheckBox.Checked
        ' The cost list is repopulated only while the calculation is not marked done.
        If Not BoilerPlantReport.CalculationDone Then BoilerPlantReport.PopulateCostList(PlantAnalysis.SelectedPlantIndex)
    End Sub

    Private Sub OnFormLoadRestoreLayout(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim tempo As Point
            tempo.X = ConfigManager.Config.FirstValues(2)
            tempo.Y = ConfigManager.Config.SecondValues(2)
            Me.Location = tempo

            ' A zero saved width or height, or a saved state of 1, maximizes the form instead of
            ' restoring a size. With state 1 the position is also reset to the origin.
            If ConfigManager.Config.FourthValues(2) = 0 Or ConfigManager.Config.FifthValues(2) = 0 Or ConfigManager.Config.ThirdValues(2) = 1 Then
                Me.WindowState = FormWindowState.Maximized
                If ConfigManager.Config.ThirdValues(2) = 1 Then
                    tempo.X = 0
                    tempo.Y = 0
                    Me.Location = tempo
                End If
            Else
                Dim tempsize As Size
                ' Max keeps the form at least its design size. Example: saved 800x600 with a
                ' design size of 1000x500 gives 1000x600.
                tempsize.Width = Math.Max(ConfigManager.Config.FourthValues(2), Me.Width)
                tempsize.Height = Math.Max(ConfigManager.Config.FifthValues(2), Me.Height)
                Me.Size = tempsize
                Me.WindowState = ConfigManager.Config.ThirdValues(2)

            End If
            ' A left edge within 100 pixels of the working area's right side, or a negative one,
            ' is moved to 0. Example: a width of 1920 allows X up to 1820.
            If tempo.X > My.Computer.Screen.WorkingArea.Width - 100 Or tempo.X < 0 Then
                tempo.X = 0
            End If
            If tempo.Y > My.Computer.Screen.WorkingArea.Height - 100 Or tempo.Y < 0 Then
                tempo.Y = 0
            End If
            ' Any exception in this block leaves whatever layout steps ran before it.
            Me.Location = tempo
        Catch

        End Try

    End Sub
    Private Sub OnShowAdvancedOptions(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdRadio.CheckedChanged
        If ThirdRadio.Checked Then
            ' Pending window messages are processed first, only when simple view is off, before
            ' the chart is built.
            If Not My.Forms.Hauptform.ChkSimpleView.Checked Then Application.DoEvents()
            FirstCheck.Visible = True
            SecondCheck.Visible = True
            ' Only the third check is hidden for this view, while its current state is still
            ' passed to the chart builder below.
            ThirdCheck.Visible = False
            CheckBox01.Visible = True
            Call ChartRenderer.BuildHeatingStackChart(Not My.Forms.Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)

        End If
    End Sub
End Class
