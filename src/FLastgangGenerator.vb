Imports System.Math

Partial Public Class FLastgangGenerator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the settings dialog and does nothing else on this form.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        SettingsDialogHelper.ShowSettingsDialog()
    End Sub

    ''' <summary>
    ''' Only reachable while ListView5 has a selection, because ListView5_SelectedIndexChanged
    ''' enables this button just then, so SelectedItems(0) exists. With several rows selected, only
    ''' the first is copied.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Sub-item 1 holds the entry's index in Scheduler._savedSettings.
        Scheduler.CopySettings(CInt(ListView5.SelectedItems(0).SubItems(1).Text), True)
    End Sub

    ''' <summary>
    ''' The id is parsed with CInt from the first selected row, under the same selection rule as
    ''' Button8.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The item text is the settings id.
        Scheduler.RefreshView(CInt(ListView5.SelectedItems(0).Text), True, False)
    End Sub

    ''' <summary>
    ''' Both buttons share one rule: they are enabled when one or more rows are selected and
    ''' disabled when none are.
    ''' </summary>
    Private Sub ListView5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView5.SelectedIndexChanged
        Button8.Enabled = ListView5.SelectedItems.Count > 0
        Button9.Enabled = ListView5.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' Forwards the clicked column's index, with False, to Scheduler.SortList.
    ''' </summary>
    Private Sub ListView5_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView5.ColumnClick
        Scheduler.SortList(e.Column, False)
    End Sub

    ''' <summary>
    ''' Continues only while Scheduler._updatingUi is True; when it is False the year change is
    ''' ignored and nothing is refreshed.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        If Not Scheduler._updatingUi Then Exit Sub
        ' The year is applied before RefreshPeriodList runs, so the refresh happens after the
        ' session holds the new year.
        Scheduler.ApplyYear(CInt(ComboBox12.Text), True)
        Scheduler.RefreshPeriodList()
    End Sub

    ''' <summary>
    ''' For example, the first list entry (SelectedIndex 0) loads region 1. If nothing is selected,
    ''' SelectedIndex is -1, so 0 would be passed.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Not Scheduler._updatingUi Then Exit Sub
        ' The region index is 1-based, the list 0-based.
        Scheduler.LoadHolidays(ComboBox2.SelectedIndex + 1, True)
        ' Holidays are loaded first, so the status update runs after the new region's holidays are
        ' in place.
        Scheduler.UpdateStatus()
    End Sub

    ''' <summary>
    ''' One handler serves four controls; any of their changes only recomputes the status.
    ''' </summary>
    Private Sub InputChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged, CheckBox1.CheckedChanged, TrackBar6.ValueChanged, ListView4.ItemChecked
        Scheduler.UpdateStatus()
    End Sub

    ''' <summary>
    ''' TrackBar6 and its label are usable only while this box is checked. TrackBar6's own value
    ''' changes also reach InputChanged.
    ''' </summary>
    Private Sub CheckBoxSlot60_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSlot60.CheckedChanged
        TrackBar6.Enabled = CheckBoxSlot60.Checked
        Label13.Enabled = CheckBoxSlot60.Checked
        Scheduler.UpdateStatus()
    End Sub

    ''' <summary>
    ''' Edit and remove for vacation periods both need a selected row in ListView7.
    ''' </summary>
    Private Sub ListView7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView7.SelectedIndexChanged
        Button53.Enabled = ListView7.SelectedItems.Count > 0
        Button4.Enabled = ListView7.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' The dialog is opened for the year held by the current session.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Scheduler.ShowDateRangeDialog(Scheduler._session.Year)
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        ' Periods are 1-based, list items 0-based.
        Scheduler.EditPeriod(ListView7.SelectedIndices(0) + 1, Scheduler._session.Year)
    End Sub

    ''' <summary>
    ''' Uses the same mapping as Button53: the first row removes period 1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Scheduler.RemoveVacationPeriod(ListView7.SelectedIndices(0) + 1)
    End Sub

    ''' <summary>
    ''' Button3 edits and Button22 deletes, so both need a selected row in ListView1.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Button3.Enabled = ListView1.SelectedItems.Count > 0
        Button22.Enabled = ListView1.SelectedItems.Count > 0
    End Sub

    Private Sub ListView6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView6.SelectedIndexChanged
        Button42.Enabled = ListView6.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' Opens the plan editor on a fresh Scheduler.Profile with index 0.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        WeekPlanHelpers.ShowPlanEditor(New Scheduler.Profile, 0, True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The item text is the entry's index in the session.
        Dim index As Integer = CInt(ListView1.SelectedItems(0).Text)
        ' Looks up the entry in Scheduler._session.Regions by the index parsed from the row text.
        WeekPlanHelpers.ShowPlanEditor(Scheduler._session.Regions(index), index, True)
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Deletes by the same index that Button3 reads from the item text.
        WeekPlanHelpers.DeleteListEntry(CInt(ListView1.SelectedItems(0).Text))
    End Sub

    ''' <summary>
    ''' The source plan comes from Scheduler._session.Profiles, indexed by the selected ListView6
    ''' row's text.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        ' Index -1 loads the generated plan and stores it as a new entry.
        WeekPlanHelpers.ShowPlanEditor(Scheduler._session.Profiles(CInt(ListView6.SelectedItems(0).Text)), -1, True)
    End Sub

    ''' <summary>
    ''' Button2 edits and Button1 removes, so both need a selected row in ListView3.
    ''' </summary>
    Private Sub ListView3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView3.SelectedIndexChanged
        Button2.Enabled = ListView3.SelectedItems.Count > 0
        Button1.Enabled = ListView3.SelectedItems.Count > 0
    End Sub

    Private Sub ListView22_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView22.SelectedIndexChanged
        Button52.Enabled = ListView22.SelectedItems.Count > 0
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' Opens the settings panel on a fresh Scheduler.RuleGroup with index 0.
        GeneratorPanel.ShowSettings(New Scheduler.RuleGroup, 0, True)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The item text is the rule group's index in the session.
        Dim index As Integer = CInt(ListView3.SelectedItems(0).Text)
        ' Looks up the group in Scheduler._session.Groups by the index parsed from the row text.
        GeneratorPanel.ShowSettings(Scheduler._session.Groups(index), index, True)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Removes by the same index that Button2 reads from the item text.
        GeneratorPanel.RemoveSetting(CInt(ListView3.SelectedItems(0).Text))
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        ' Index -1 loads the added rule group and stores it as a new one.
        GeneratorPanel.ShowSettings(Scheduler._session.RuleGroups(CInt(ListView22.SelectedItems(0).Text)), -1, True)
    End Sub

    ''' <summary>
    ''' Twelve sliders share this handler. A slider's position in the array gives its month, so
    ''' TrackBarSlot58 is month 1 and TrackBar1 is month 12.
    ''' </summary>
    Private Sub MonthSlider_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarSlot58.ValueChanged, TrackBarSlot47.ValueChanged, TrackBarSlot40.ValueChanged, TrackBarSlot33.ValueChanged, TrackBarSlot26.ValueChanged, TrackBarSlot19.ValueChanged, TrackBarSlot14.ValueChanged, TrackBarSlot09.ValueChanged, TrackBar4.ValueChanged, TrackBar32.ValueChanged, TrackBar22.ValueChanged, TrackBar1.ValueChanged
        ' The sliders and their lock boxes, January to December.
        Dim sliders() As TrackBar = {TrackBarSlot58, TrackBarSlot47, TrackBarSlot40, TrackBarSlot33, TrackBarSlot26, TrackBarSlot19, TrackBarSlot14, TrackBarSlot09, TrackBar4, TrackBar32, TrackBar22, TrackBar1}
        ' locks(i) is the lock box for sliders(i); the two arrays must keep the same order.
        Dim locks() As CheckBox = {CheckBoxSlot52, CheckBoxSlot42, CheckBoxSlot35, CheckBoxSlot28, CheckBoxSlot21, CheckBoxSlot15, CheckBoxSlot12, CheckBoxSlot03, CheckBox4, CheckBox3, CheckBox2, CheckBox12}
        ' Every handled slider is in the array, so the result is always between 1 and 12.
        Dim month As Integer = Array.IndexOf(sliders, sender) + 1
        ' Only the slider the user moves rebalances; BalanceMonthlyShares sets the others.
        If sliders(month - 1).Focused Then
            ' The moved month is locked first. Then BalanceMonthlyShares receives that month and
            ' the total parsed from TextBox22.
            locks(month - 1).Checked = True
            Scheduler.BalanceMonthlyShares(month, CDbl(TextBox22.Text))
        End If
    End Sub

    Private Sub TextBox22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox22.TextChanged
        ' Exits when _updatingUi is False or the text is not numeric, so CDbl on the next line
        ' only sees numeric text.
        If Not Scheduler._updatingUi Or Not IsNumeric(TextBox22.Text) Then Exit Sub
        ' A new total always rebalances starting from month 1.
        Scheduler.BalanceMonthlyShares(1, CDbl(TextBox22.Text))
    End Sub

    Private Sub CheckBox32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        ' Panel1 follows CheckBox32. Panel2 and Panel5 take the opposite state, so Panel1 is never
        ' enabled at the same time as the other two.
        Panel1.Enabled = CheckBox32.Checked
        Panel2.Enabled = Not Panel1.Enabled
        Panel5.Enabled = Not Panel1.Enabled
        Scheduler.UpdateStatus()
    End Sub

    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        If Not Scheduler._updatingUi Then Exit Sub
        ' The text is trimmed first, so leading or trailing spaces do not change the lookup. This
        ' runs on every keystroke while _updatingUi is True.
        Scheduler.LookupLocation(Trim(TextBox12.Text))
        Scheduler.UpdateStatus()
    End Sub

    ''' <summary>
    ''' Five sliders share this handler. Any change rewrites all five labels, not only the moved
    ''' slider's.
    ''' </summary>
    Private Sub ShareSlider_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar42.ValueChanged, TrackBar5.ValueChanged, TrackBar14.ValueChanged
        If Not Scheduler._updatingUi Then Exit Sub
        ' Label2 and Label10 use one suffix from StringTable2, and the other three labels use
        ' another.
        Label2.Text = CStr(TrackBar2.Value) & StringTable2.GetText(643547678)
        Label8.Text = CStr(TrackBar3.Value) & StringTable2.GetText(643529929)
        Label92.Text = CStr(TrackBar42.Value) & StringTable2.GetText(643529929)
        Label10.Text = CStr(TrackBar5.Value) & StringTable2.GetText(643547678)
        Label112.Text = CStr(TrackBar14.Value) & StringTable2.GetText(643529929)
        Scheduler.UpdateStatus()
    End Sub

    Private Sub ChartRangeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, ComboBox22.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, ComboBox1.SelectedIndexChanged
        ' The panel states and the day list are updated before the _updatingUi check, so they
        ' change even when no chart is drawn.
        Panel3.Enabled = RadioButton1.Checked
        Panel4.Enabled = RadioButton2.Checked
        ' The day list is rebuilt only when ComboBox22 itself raised the event.
        If sender Is ComboBox22 Then ChartReportBuilder.PopulateDayList(ComboBox22.SelectedIndex)
        If Not Scheduler._updatingUi Then Exit Sub
        ' The chart receives the session's variant and year, the selected indices of ComboBox22,
        ' ComboBox1 and ComboBox3, and whether RadioButton2 is checked.
        ChartReportBuilder.PlotHourlyChart(Scheduler._session.[Variant], Scheduler._session.Year, ComboBox22.SelectedIndex, ComboBox1.SelectedIndex, ComboBox3.SelectedIndex, RadioButton2.Checked)
    End Sub

    ''' <summary>
    ''' Button62 and Button14 both save with the same arguments.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click, Button14.Click
        Scheduler.SaveSchedule(True, False)
    End Sub

End Class
