' Redraws the form's charts whenever a list, combo box, radio button or check box changes, and
' filters keystrokes in four text boxes. The handlers keep no state of their own. Every redraw of
' ChartFive reads the current combo indices, the four check boxes,
' PlantAnalysis.SelectedPlantIndex and the main form's ChkSimpleView box, and passes them to
' ChartRenderer.BuildHeatingStackChart. Which of FirstRadio, SecondRadio or ThirdRadio is checked
' picks the mode flags of that call, and a change in SecondCombo rebuilds the day list in
' ThirdCombo. Two list views drive separate bar charts, and two buttons lead to report export
' through InstallationReportWriter.
Partial Class DetailsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so a Handles clause in the class can subscribe to their
    ''' events; the handlers below attach to other controls of the form.
    ''' </summary>
    Friend WithEvents SetContentPanel As System.Windows.Forms.Panel
    Friend WithEvents GetOptionOneRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SetOptionTwoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetPageComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GetItemsListView As System.Windows.Forms.ListView
    Friend WithEvents GetHeaderColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents GetDetailsListView As System.Windows.Forms.ListView
    Friend WithEvents GetOptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GetSelectionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GetSummaryListView As System.Windows.Forms.ListView
    Friend WithEvents GetSummaryGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents GetCountLabel As System.Windows.Forms.Label
    Friend WithEvents GetSortCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents tt3 As System.Windows.Forms.Label
    Friend WithEvents GetThirdRadio As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Setting DialogResult before Close lets a caller that opened this form with ShowDialog read
    ''' OK once that call returns.
    ''' </summary>
    Private Sub OnOkClick(sender As Object, e As System.EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' This follows the same pattern as OnOkClick, but the caller sees Cancel.
    ''' </summary>
    Private Sub OnCancelClick(sender As Object, e As System.EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub OnFirstListSelectionApplied(sender As Object, e As System.EventArgs) Handles ListViewTwo.SelectedIndexChanged
        ' SelectedIndexChanged also fires while a selection is being cleared, so when no item is
        ' selected there is nothing to chart and the handler does nothing.
        If ListViewTwo.SelectedItems.Count > 0 Then
            ' The row is passed 1-based as a Byte: selecting the third row (Index 2) passes 3.
            ' CByte accepts at most 255, so this holds only for rows up to Index 254.
            ChartRenderer.BuildPriceBarChart(CByte(ListViewTwo.SelectedItems(0).Index + 1), ChartThree)
        End If
    End Sub

    Private Sub OnSecondListSelectionApplied(sender As Object, e As System.EventArgs) Handles ListViewThree.SelectedIndexChanged
        If ListViewThree.SelectedItems.Count > 0 Then
            ' This uses the same 1-based row number as the handler above, drawn into ChartFour,
            ' and the list view itself is also handed to the renderer.
            ChartRenderer.BuildListPriceBarChart(CByte(ListViewThree.SelectedItems(0).Index + 1), ChartFour, ListViewThree)
        End If
    End Sub

    Private Sub OnSettingsClick(sender As Object, e As System.EventArgs) Handles ThirdButton.Click
        ' The saved image is loaded and the slots are shown in the order one, three, two, all
        ' before the selection dialog opens.
        ImageFileManager.LoadSavedImage()
        ImageFileManager.ShowSlotOneImage()
        ImageFileManager.ShowSlotThreeImage()
        ImageFileManager.ShowSlotTwoImage()
        ' ShowDialog blocks until the selection form closes, so the DialogResult checked below
        ' reflects what the user chose there.
        ApplicationHost.GetForms().FBerichtAuswahl.ShowDialog()
        If ApplicationHost.GetForms().FBerichtAuswahl.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' Only an OK result exports; this button passes 0, while OnCloseClick passes 1.
            InstallationReportWriter.ExportReport(0)
        End If
    End Sub

    Private Sub OnPreviewChecked(sender As Object, e As System.EventArgs) Handles SecondRadio.CheckedChanged
        ' CheckedChanged fires both when the radio becomes checked and when it loses its check, so
        ' only the newly checked side redraws.
        If SecondRadio.Checked Then
            ' DoEvents lets pending window messages, such as repaints, run before the chart is
            ' rebuilt; in simple view this step is skipped.
            If Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked Then
                System.Windows.Forms.Application.DoEvents()
            End If
            ' In this mode three of the four check boxes are offered and ThirdCheck stays hidden.
            FirstCheck.Visible = True
            SecondCheck.Visible = True
            ThirdCheck.Visible = False
            CheckBox01.Visible = True
            ' The flags True, False select this radio's chart. FirstCombo's index is shifted to
            ' start at 1, so index 0 passes 1 and no selection (-1) passes 0. SecondCombo's index
            ' is passed unshifted.
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
        End If
    End Sub

    Private Sub OnPreviewUnchecked(sender As Object, e As System.EventArgs) Handles FirstRadio.CheckedChanged
        If FirstRadio.Checked Then
            If Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked Then
                System.Windows.Forms.Application.DoEvents()
            End If
            ' This mode offers none of the check boxes, which is why the check box handlers have
            ' no FirstRadio branch.
            FirstCheck.Visible = False
            SecondCheck.Visible = False
            ThirdCheck.Visible = False
            CheckBox01.Visible = False
            ' This is the same call as in OnPreviewChecked with the second flag False; the check
            ' box values are still passed even though the boxes are hidden.
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, False, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
        End If
    End Sub

    Private Sub OnApplyAllClick(sender As Object, e As System.EventArgs) Handles ThirdCombo.SelectedIndexChanged
        ' Both combos must hold items before their indices are used; if either is empty, nothing
        ' is redrawn.
        If FirstCombo.Items.Count > 0 And SecondCombo.Items.Count > 0 Then
            ' The three radios map to flag pairs: SecondRadio gives True, False; FirstRadio gives
            ' False, False; ThirdRadio gives True, True. Each branch is tested on its own.
            If SecondRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
            End If
            If FirstRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, False, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
            End If
            ' ThirdRadio is the only mode that sets the last flag.
            If ThirdRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
            End If
        End If
    End Sub

    Private Sub OnAboutClick(sender As Object, e As System.EventArgs)
        ' The information box appears only when DeleteTempFile returns True, and it is titled with
        ' the main form's text.
        If InstallationReportWriter.DeleteTempFile() Then
            MsgBox(StringTable2.GetText(643547540), MsgBoxStyle.Information, ApplicationHost.GetForms().Hauptform.Text)
        End If
    End Sub

    Private Sub OnComboSelectionChanged(sender As Object, e As System.EventArgs) Handles SecondCombo.SelectedIndexChanged
        Dim selectedMonth, dayNumber As Byte
        Dim combo As System.Windows.Forms.ComboBox
        ' A new month always resets the day list to its first entry below, so the chart is drawn
        ' for the whole month (day 0), not for the old month's day.
        If FirstCombo.Items.Count > 0 And SecondCombo.Items.Count > 0 Then
            If SecondRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), 0, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
            End If
            If FirstRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, False, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), 0, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
            End If
            If ThirdRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), 0, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
            End If
        End If
        ' Index 0 of SecondCombo gets no day list, and any other index is treated as the month
        ' number used by the tests against 2 and 1, 3, 5, 7, 8, 10, 12 below.
        selectedMonth = CByte(SecondCombo.SelectedIndex)
        combo = ThirdCombo
        ' With index 0, the day combo is reset to its first entry and hidden along with its label,
        ' so the chart keeps receiving day 0.
        If selectedMonth = 0 Then
            If combo.Items.Count > 0 Then
                combo.SelectedIndex = 0
            End If
            combo.Visible = False
            ThirdLabel.Visible = False
        Else
            If selectedMonth <> 0 Then
                combo.Visible = True
                ThirdLabel.Visible = True
                ' The list is rebuilt from scratch on every month change, so entries left from a
                ' longer month never remain.
                combo.Items.Clear()
                ' Entry 0 is a text taken from StringTable011, and entries 1 to 28 are day numbers
                ' equal to their own index.
                combo.Items.Add(StringResources.StringTable011(FormTextLoader.StepCounter))
                For dayNumber = 1 To 28
                    combo.Items.Add(CStr(dayNumber))
                Next
            End If
            ' Every month except 2 gets two more entries, and the seven months in the next test
            ' get a third.
            If selectedMonth <> 2 Then
                combo.Items.Add(StringTable2.GetText(643547228))
                combo.Items.Add(StringTable2.GetText(643547223))
            End If
            ' As a worked count, month 2 gives 1 + 28 = 29 entries, month 4 gives 31 and month 12
            ' gives 32.
            If selectedMonth = 1 Or selectedMonth = 3 Or selectedMonth = 5 Or selectedMonth = 7 Or selectedMonth = 8 Or selectedMonth = 10 Or selectedMonth = 12 Then
                combo.Items.Add(StringTable2.GetText(643547214))
            End If
            ' Matching MaxDropDownItems to the item count lets the whole list drop down without
            ' scrolling.
            combo.MaxDropDownItems = combo.Items.Count
            ' Selecting entry 0 matches the day 0 that the chart above was drawn with. The index
            ' change raises ThirdCombo.SelectedIndexChanged, so OnApplyAllClick draws the chart
            ' again from the rebuilt list.
            combo.SelectedIndex = 0
            ' Only the local reference is cleared; ThirdCombo itself is untouched.
            combo = Nothing
        End If
    End Sub

    Private Sub OnRunAllClick(sender As Object, e As System.EventArgs) Handles FirstCombo.SelectedIndexChanged
        ' This uses the same guard and three-way redraw as OnApplyAllClick. Here ThirdCombo's
        ' current index is passed, so a day chosen earlier is kept when FirstCombo changes.
        If FirstCombo.Items.Count > 0 And SecondCombo.Items.Count > 0 Then
            If SecondRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
            End If
            If FirstRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, False, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
            End If
            If ThirdRadio.Checked Then
                ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, True, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
            End If
        End If
    End Sub

    Private Sub OnOptionOneChecked(sender As Object, e As System.EventArgs) Handles FirstCheck.CheckedChanged
        ' The second flag is read from SecondRadio.Checked, which is True inside this branch, so
        ' the call equals the one in OnPreviewChecked with the new check box state.
        If SecondRadio.Checked Then
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, SecondRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
        End If
        ' ThirdRadio mode redraws with both flags True; there is no FirstRadio branch because that
        ' mode hides the check boxes.
        If ThirdRadio.Checked Then
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, ThirdRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
        End If
    End Sub

    Private Sub OnOptionTwoChecked(sender As Object, e As System.EventArgs) Handles SecondCheck.CheckedChanged
        ' This is identical to OnOptionOneChecked; the redraw reads all four check boxes, so which
        ' one changed makes no difference.
        If SecondRadio.Checked Then
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, SecondRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
        End If
        If ThirdRadio.Checked Then
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, ThirdRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
        End If
    End Sub

    Private Sub OnOptionThreeChecked(sender As Object, e As System.EventArgs) Handles ThirdCheck.CheckedChanged
        ' The same redraw runs again, this time for ThirdCheck.
        If SecondRadio.Checked Then
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, SecondRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, False)
        End If
        If ThirdRadio.Checked Then
            ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked, ThirdRadio.Checked, CByte(FirstCombo.SelectedIndex + 1), CByte(SecondCombo.SelectedIndex), ThirdCombo.SelectedIndex, PlantAnalysis.SelectedPlantIndex, FirstCheck.Checked, SecondCheck.Checked, ThirdCheck.Checked, CheckBox01.Checked, ChartFive, True)
        End If
    End Sub

    Private Sub OnCloseClick(sender As Object, e As System.EventArgs) Handles Button04.Click
        ' ShowProjectForm runs first, and then the report is exported with 1, unlike
        ' OnSettingsClick, which passes 0 after its dialog.
        ProjectForm.ShowProjectForm(False, False)
        InstallationReportWriter.ExportReport(1)
    End Sub

    Private Sub OnOkKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles FirstTextBox.KeyPress
        ' IsValidCommaInput gets the key code and the text already typed, so a key can be accepted
        ' or refused depending on the current contents.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), FirstTextBox.Text) Then
            ' Replacing the character with Chr(0) keeps the text box from inserting the refused
            ' key.
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub OnTitleChanged(sender As Object, e As System.EventArgs) Handles FirstTextBox.TextChanged
    End Sub

    Private Sub OnFilterKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles SecondTextBox.KeyPress
        ' This is the same filter as for FirstTextBox, applied to SecondTextBox's own text.
        If Not FormValidation.IsValidCommaInput(Asc(e.KeyChar), SecondTextBox.Text) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub OnCountChanged(sender As Object, e As System.EventArgs) Handles SecondTextBox.TextChanged
    End Sub

    Private Sub OnNumberKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles FourthTextBox.KeyPress
        ' IsNumericKey sees only the key code, so unlike the comma filter the existing text plays
        ' no part.
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub OnStatusChanged(sender As Object, e As System.EventArgs) Handles FourthTextBox.TextChanged
    End Sub

    Private Sub OnAltNumberKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox06.KeyPress
        ' This is the same numeric filter as for FourthTextBox.
        If Not FormValidation.IsNumericKey(Asc(e.KeyChar)) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub OnNoteChanged(sender As Object, e As System.EventArgs) Handles TextBox06.TextChanged
    End Sub
End Class
