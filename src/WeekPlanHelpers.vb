''' <summary>
''' Edits weekly plans on the FLastgangGeneratorWochen form and keeps them in Scheduler._session:
''' user entries in Regions (1-based, upper bound ProfileCount) and generated default plans in
''' Profiles (1-based, upper bound ReservedIndex). ShowPlanEditor loads an entry or new-plan
''' defaults into the form, and BalanceSliders keeps the seven weekday sliders summing to 1000 and
''' rewrites the percentage, kWh, price and deposit labels from them. StorePlanFromForm reads the
''' form back into a Profile, appends or replaces it in Regions, and calls RefreshEntryList. That
''' call rebuilds the entry list and then RefreshResultList, whose GenerateSchedules call creates
''' default plans for months no entry covers. Label15 is shared state: while it is disabled,
''' UpdatePlanTitle does nothing, and its text holds the index of the entry being edited, which
''' DisableTakenDays reads to lock months other entries already use.
''' </summary>
Module WeekPlanHelpers

    ''' <summary>
    ''' Redistributes the seven weekday shares so they total 1000, moving unlocked sliders one unit
    ''' at a time, then shows each share as a percentage and as kWh of annualKwh. The index slider
    ''' absorbs any difference that the unlocked sliders cannot. Finally the slider range is reset
    ''' and the price and deposit labels are recomputed.
    ''' </summary>
    Public Sub BalanceSliders(index As Integer, annualKwh As Double)

        ' Shares and lock flags use indexes 1 to 7 for the weekdays; element 0 is never used.
        Dim shares(7) As Integer
        Dim locked(7) As Boolean

        Dim pick As Integer
        Dim total As Integer
        Dim pickValue As Integer

        Dim sliders As Control()
        Dim boxes As Control()
        Dim focused As Control()
        Dim labels As Control()
        Dim bars As Control()

        Dim i As Integer

        sliders = New Control(0) {}
        boxes = New Control(0) {}
        focused = New Control(0) {}
        labels = New Control(0) {}
        bars = New Control(0) {}

        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        'Zwischensumme berechnen
        For i = 1 To 7
            ' Controls.Find searches nested containers by name, and only the first match is used,
            ' so each TrackBarN and CheckBoxN name is expected to exist exactly once.
            sliders = objLastgangGeneratorWochen.Controls.Find("TrackBar" & i, True)
            boxes = objLastgangGeneratorWochen.Controls.Find("CheckBox" & i, True)
            shares(i) = DirectCast(sliders(0), TrackBar).Value
            total = total + shares(i)
            ' A checked day box locks its slider, so the loops below never pick that day.
            locked(i) = DirectCast(boxes(0), CheckBox).Checked
        Next

        'Werte begrenzen und auf 1000 auffüllen
        If total > 1000 Then
            Do While total > 1000
                pick = 0
                For i = 1 To 7
                    If (locked(i) = False And shares(i) > 0) Then
                        If pick = 0 Then
                            pick = i
                            pickValue = shares(i)
                        Else
                            If pickValue < shares(i) Then
                                pick = i
                                pickValue = shares(i)
                            End If
                        End If

                    End If
                Next
                ' No unlocked share is above zero, so the loop stops with the total still over
                ' 1000 and the correction below takes over.
                If pick = 0 Then Exit Do

                shares(pick) = shares(pick) - 1
                total = total - 1
                If total = 1000 Then Exit Do
            Loop
        Else
            ' At or under 1000: each pass raises the smallest unlocked share that is still below
            ' the slider maximum. A total of exactly 1000 skips the loop.
            Do While total < 1000
                pick = 0
                For i = 1 To 7
                    ' TrackBar1.Maximum serves as the cap for every day, because all seven sliders
                    ' are given the same maximum further down.
                    If (locked(i) = False And shares(i) < objLastgangGeneratorWochen.TrackBar1.Maximum) Then
                        If pick = 0 Then
                            pick = i
                            pickValue = shares(i)
                        Else
                            If pickValue > shares(i) Then
                                pick = i
                                pickValue = shares(i)
                            End If
                        End If

                    End If
                Next
                If pick = 0 Then Exit Do

                shares(pick) = shares(pick) + 1
                total = total + 1
                If total = 1000 Then Exit Do
            Loop
        End If

        ' Reached only when every day was locked or capped. The index slider takes the whole
        ' difference: seven locked shares of 150 (total 1050) with index 1 leave day 1 at 100.
        If total <> 1000 Then
            objLastgangGeneratorWochen.Label301.Focus()
            shares(index) = shares(index) - (total - 1000)

            ' Focus moves to Label301 and then back to the slider at index, the one just
            ' corrected.
            focused = objLastgangGeneratorWochen.Controls.Find("TrackBar" & index, True)
            DirectCast(focused(0), TrackBar).Focus()
        End If

        For i = 1 To 7
            ' Label201 to Label207 show each share in percent: 143 of 1000 is displayed as "14.3",
            ' which StorePlanFromForm later reads back.
            labels = objLastgangGeneratorWochen.Controls.Find("Label2" & Format(i, "00"), True)
            labels(0) = DirectCast(labels(0), Label)
            labels(0).Text = Format(shares(i) / 10, "0.0")


            labels = objLastgangGeneratorWochen.Controls.Find("Label3" & Format(i, "00"), True)
            labels(0) = DirectCast(labels(0), Label)
            ' Label301 to Label307 show the day's part of the annual amount: share 143 with
            ' annualKwh 2100 gives 143 × 2100 / 1000 = 300.3.
            Dim kwh As Double = shares(i) * annualKwh / 1000
            ' Decimals follow the magnitude: three below 10, two from 10, none from 100, one from
            ' 1000 and none again from 10000. The 300.3 above is therefore shown as "300".
            If kwh >= 10000 Then
                labels(0).Text = Format(shares(i) * annualKwh / 1000, "#######0")
            ElseIf (kwh >= 1000) Then
                labels(0).Text = Format(shares(i) * annualKwh / 1000, "#####0.0")
            ElseIf (kwh >= 100) Then
                labels(0).Text = Format(shares(i) * annualKwh / 1000, "#######0")
            ElseIf (kwh >= 10) Then
                labels(0).Text = Format(shares(i) * annualKwh / 1000, "##0.00")
            Else
                labels(0).Text = Format(shares(i) * annualKwh / 1000, "#0.000")
            End If
        Next

        ' Compares each share with the running maximum, which already includes the 100 added for
        ' an earlier day, capped at 1000. Shares 300 and 350 give 400, because 350 is not above
        ' 400. Shares 300 and 450 give 550.
        Dim maxValue As Integer = 0
        For i = 1 To 7
            If maxValue < shares(i) Then
                maxValue = Math.Min(shares(i) + 100, 1000)
            End If
        Next
        ' The result is rounded up to a whole hundred, so 143 + 100 = 243 becomes 300. Any share
        ' of 1000 or less therefore stays within the range.
        maxValue = CInt(Math.Ceiling(maxValue / 100) * 100)

        For i = 1 To 7
            bars = objLastgangGeneratorWochen.Controls.Find("TrackBar" & i, True)
            ' Maximum is set before Value, so a new value above the old maximum is never assigned
            ' while the old range is still in force.
            DirectCast(bars(0), TrackBar).Maximum = maxValue
            DirectCast(bars(0), TrackBar).Value = shares(i)
        Next

        objLastgangGeneratorWochen = Nothing
        ' These read back the Label301-307 texts written above, so they must run after the label loop.
        UpdatePriceLabel()
        UpdateDepositLabel()
    End Sub

    ''' <summary>
    ''' Fills the editor with new-plan defaults when index is 0, or with profile otherwise. It then
    ''' records index in Label15, locks months used by other entries, disables three buttons on the
    ''' main generator form and, if openDialog is set, shows the editor modally.
    ''' </summary>
    Public Sub ShowPlanEditor(profile As Scheduler.Profile, index As Integer, openDialog As Boolean)

        Dim maxValue As Integer

        Dim boxes As Control()
        Dim bars As Control()

        boxes = New Control(0) {}
        bars = New Control(0) {}

        Dim i As Integer

        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        ' While Label15 is disabled, UpdatePlanTitle returns immediately, so no title is built
        ' from a half-filled form.
        objLastgangGeneratorWochen.Label15.Enabled = False

        Select Case index
            ' New plan: both combo boxes select their seventh option, the amount is 1000, the plan
            ' is active, TrackBar8 is 100 (Rate 1 when stored), and no month is selected.
            Case 0
                objLastgangGeneratorWochen.Text = StringResources.NewPlanTitle(FormTextLoader.StepCounter)
                objLastgangGeneratorWochen.ComboBox3.Items.Clear()
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption1(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption2(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption3(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption4(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption5(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption6(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption7(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.SelectedIndex = 6
                objLastgangGeneratorWochen.ComboBox1.Items.Clear()
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption1(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption2(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption3(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption4(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption5(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption6(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption7(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.SelectedIndex = 6
                objLastgangGeneratorWochen.TextBox1.Text = "1000"
                objLastgangGeneratorWochen.CheckBox25.Checked = True
                objLastgangGeneratorWochen.TrackBar8.Value = 100

                For i = 1 To 12
                    boxes = objLastgangGeneratorWochen.Controls.Find("CheckBox2" & Format(i, "00"), True)
                    DirectCast(boxes(0), CheckBox).Checked = False
                Next

                For i = 1 To 7
                    bars = objLastgangGeneratorWochen.Controls.Find("TrackBar" & i, True)
                    ' Seven sliders at 143 total 1001. The BalanceSliders call below brings this
                    ' to 1000 by lowering the first unlocked day to 142.
                    DirectCast(bars(0), TrackBar).Value = 143
                Next
                ' Runs while CheckBox1 to CheckBox7 still hold their earlier state; they are
                ' cleared only in the loop that follows.
                BalanceSliders(1, CDbl(objLastgangGeneratorWochen.TextBox1.Text))

                For i = 1 To 7
                    boxes = objLastgangGeneratorWochen.Controls.Find("CheckBox" & i, True)
                    Dim tips As ToolTip = ApplicationHost.GetForms().FLastgangGeneratorWochen.ToolTip1
                    ' The tooltip names the weekday, with Monday as day 1 so that it matches
                    ' slider numbering.
                    tips.SetToolTip(DirectCast(boxes(0), CheckBox), StringResources.DayTooltipPrefix(FormTextLoader.StepCounter) & " " & WeekdayName(i, False, FirstDayOfWeek.Monday) & " " & StringResources.DayTooltipSuffix(FormTextLoader.StepCounter))
                    DirectCast(boxes(0), CheckBox).Checked = False
                Next

            ' Existing entry: Category and Kind are stored 1-based, so they are lowered by one to
            ' become combo box positions.
            Case Else
                objLastgangGeneratorWochen.Text = StringResources.EditPlanTitle(FormTextLoader.StepCounter)
                objLastgangGeneratorWochen.ComboBox3.Items.Clear()
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption1(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption2(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption3(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption4(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption5(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption6(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.Items.Add(StringResources.ProfileOption7(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox3.SelectedIndex = profile.Category - 1
                objLastgangGeneratorWochen.ComboBox1.Items.Clear()
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption1(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption2(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption3(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption4(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption5(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption6(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.Items.Add(StringResources.ProfileOption7(FormTextLoader.StepCounter))
                objLastgangGeneratorWochen.ComboBox1.SelectedIndex = profile.Kind - 1
                objLastgangGeneratorWochen.TextBox1.Text = CStr(profile.Count)

                For i = 1 To 7
                    ' Factors are fractions of 1, so × 1000 turns them into slider units. The
                    ' maximum is found the same way as in BalanceSliders, so the slider values fit
                    ' inside the range set below.
                    If maxValue < CInt(profile.Factors(i) * 1000) Then
                        maxValue = Math.Min(CInt(profile.Factors(i) * 1000) + 100, 1000)
                    End If
                Next
                maxValue = CInt(Math.Ceiling(maxValue / 100) * 100)
                objLastgangGeneratorWochen.TextBox2.Text = profile.Code
                objLastgangGeneratorWochen.CheckBox25.Checked = profile.IsActive
                ' Rate and Percent are stored as fractions of the slider value: Rate 1.5 puts
                ' TrackBar8 at 150.
                objLastgangGeneratorWochen.TrackBar8.Value = CInt(profile.Rate * 100)
                objLastgangGeneratorWochen.TrackBar9.Value = CInt(profile.Percent * 100)

                For i = 1 To 7
                    bars = objLastgangGeneratorWochen.Controls.Find("TrackBar" & i, True)
                    DirectCast(bars(0), TrackBar).Maximum = maxValue
                    DirectCast(bars(0), TrackBar).Value = CInt(profile.Factors(i) * 1000)
                Next

                ' Normalises the loaded factors to 1000 and fills all derived labels. DayMask is
                ' applied to the lock boxes only afterwards.
                BalanceSliders(1, CDbl(objLastgangGeneratorWochen.TextBox1.Text))

                For i = 1 To 7
                    boxes = objLastgangGeneratorWochen.Controls.Find("CheckBox" & i, True)
                    ApplicationHost.GetForms().FLastgangGeneratorWochen.ToolTip1.SetToolTip(DirectCast(boxes(0), CheckBox), StringResources.DayTooltipPrefix(FormTextLoader.StepCounter) & WeekdayName(i, False, FirstDayOfWeek.Monday) & StringResources.DayTooltipSuffix(FormTextLoader.StepCounter))
                    DirectCast(boxes(0), CheckBox).Checked = profile.DayMask(i)
                Next

                For i = 1 To 12
                    boxes = ApplicationHost.GetForms().FLastgangGeneratorWochen.Controls.Find("CheckBox2" & Format(i, "00"), True)
                    ' MonthMask is read at indexes 1 to 12, which StorePlanFromForm and
                    ' GenerateSchedules size for.
                    DirectCast(boxes(0), CheckBox).Checked = profile.MonthMask(i)
                Next
        End Select

        ' Label15 gets the edited index before DisableTakenDays reads it; index 0 means no entry
        ' is excluded, so every used month is locked.
        objLastgangGeneratorWochen.Label15.Enabled = True
        objLastgangGeneratorWochen.Label15.Text = CStr(index)
        DisableTakenDays()
        ApplicationHost.GetForms().FLastgangGenerator.Button3.Enabled = False
        ApplicationHost.GetForms().FLastgangGenerator.Button22.Enabled = False
        ApplicationHost.GetForms().FLastgangGenerator.Button42.Enabled = False

        ' RefreshEntryList passes False, loading an entry without showing the form just so
        ' UpdatePlanTitle can rebuild its title.
        If openDialog = True Then
            objLastgangGeneratorWochen.ShowDialog()
        End If

        objLastgangGeneratorWochen = Nothing
    End Sub

    ''' <summary>
    ''' Builds a Profile from the editor and stores it in Regions: index -1 or 0 appends and any
    ''' other index replaces that entry. It then closes the editor and refreshes the lists. If no
    ''' enabled month is checked, it shows an error and returns with the form still open and nothing
    ''' stored.
    ''' </summary>
    Public Sub StorePlanFromForm(index As Integer)
        Dim i As Integer

        Dim found As Control()

        Dim plan As New Scheduler.Profile
        ' The arrays are sized for 1-based use: months 1 to 12, factors 1 to 7 and days 1 to 7.
        ReDim plan.MonthMask(12)
        ReDim plan.Factors(9)
        ReDim plan.DayMask(7)

        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        plan.Code = objLastgangGeneratorWochen.TextBox2.Text
        plan.IsActive = objLastgangGeneratorWochen.CheckBox25.Checked

        Dim isEnabled As Boolean
        Dim anyMonth As Boolean

        For i = 1 To 12
            found = objLastgangGeneratorWochen.Controls.Find("CheckBox2" & Format(i, "00"), True)
            isEnabled = DirectCast(found(0), CheckBox).Enabled

            ' Months disabled by DisableTakenDays belong to other entries and stay False here, so
            ' a month cannot be saved into two entries through this form.
            If isEnabled = True Then
                plan.MonthMask(i) = DirectCast(found(0), CheckBox).Checked
                If anyMonth = False Then anyMonth = plan.MonthMask(i)
            End If
        Next

        If anyMonth = False Then
            MsgBox(StringResources.NoMonthSelected(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            Exit Sub
        End If

        'Füllt die kurzen Felder aus (z.B. 2,2%)
        For i = 1 To 7
            found = objLastgangGeneratorWochen.Controls.Find("Label2" & Format(i, "00"), True)
            found(0) = DirectCast(found(0), Label)
            ' Converts the percentage label back to a fraction: "14.3" becomes 0.143. The seven
            ' factors total 1 because the sliders were balanced to 1000.
            plan.Factors(i) = CDbl(found(0).Text) / 100
        Next

        For i = 1 To 7
            found = objLastgangGeneratorWochen.Controls.Find("CheckBox" & i, True)
            isEnabled = DirectCast(found(0), CheckBox).Enabled
            ' Only enabled day boxes are copied; days with a disabled box stay False.
            If isEnabled = True Then
                plan.DayMask(i) = DirectCast(found(0), CheckBox).Checked
            End If
        Next

        ' CDbl accepts decimal text, and CLng then rounds to the nearest whole number, with ties
        ' going to the even number: "2100.5" becomes 2100.
        plan.Count = CLng(CDbl(objLastgangGeneratorWochen.TextBox1.Text))
        plan.Code = objLastgangGeneratorWochen.TextBox2.Text
        ' These are the inverses of the conversions in ShowPlanEditor: combo box position + 1, and
        ' slider value / 100.
        plan.Category = objLastgangGeneratorWochen.ComboBox3.SelectedIndex + 1
        plan.Rate = objLastgangGeneratorWochen.TrackBar8.Value / 100
        plan.Kind = objLastgangGeneratorWochen.ComboBox1.SelectedIndex + 1
        plan.Percent = objLastgangGeneratorWochen.TrackBar9.Value / 100

        Select Case index
            ' Both -1 and 0 append. Regions is 1-based, so ProfileCount is also the index of the
            ' last entry.
            Case -1, 0
                Scheduler._session.ProfileCount += 1
                ReDim Preserve Scheduler._session.Regions(Scheduler._session.ProfileCount)
                Scheduler._session.Regions(Scheduler._session.ProfileCount) = plan
            Case Else
                ' Overwrites the entry at index in place; index must already lie within 1 to
                ' ProfileCount.
                Scheduler._session.Regions(index) = plan
        End Select


        ' The form is closed before RefreshEntryList runs, because that call reloads entries into
        ' this same form.
        objLastgangGeneratorWochen.Close()
        RefreshEntryList()
        objLastgangGeneratorWochen = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the description in TextBox2 from the enabled, checked month boxes. It returns early
    ''' while Label15 is disabled or when CheckBox25 is unchecked, leaving the text unchanged. It
    ''' uses the same collapsing rules as DescribeSelectedDays.
    ''' </summary>
    Public Sub UpdatePlanTitle()
        Dim prefix As String
        Dim title As String

        If ApplicationHost.GetForms().FLastgangGeneratorWochen.Label15.Enabled = False Then Exit Sub
        ' Disabled boxes are skipped below, so months taken by other entries must be disabled
        ' before the title is built.
        DisableTakenDays()

        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        'Schonmal checken, ob eine Berechnung stattfindet
        If objLastgangGeneratorWochen.CheckBox25.Checked = False Then Exit Sub

        prefix = String.Empty
        title = String.Empty

        ' Each checked month adds its short text followed by a Chr(34) separator. December is
        ' followed by a space instead, which the winter replacement below relies on.
        If objLastgangGeneratorWochen.CheckBox201.Enabled And objLastgangGeneratorWochen.CheckBox201.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 1) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox202.Enabled And objLastgangGeneratorWochen.CheckBox202.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 2) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox203.Enabled And objLastgangGeneratorWochen.CheckBox203.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 3) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox204.Enabled And objLastgangGeneratorWochen.CheckBox204.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 4) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox205.Enabled And objLastgangGeneratorWochen.CheckBox205.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 5) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox206.Enabled And objLastgangGeneratorWochen.CheckBox206.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 6) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox207.Enabled And objLastgangGeneratorWochen.CheckBox207.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 7) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox208.Enabled And objLastgangGeneratorWochen.CheckBox208.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 8) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox209.Enabled And objLastgangGeneratorWochen.CheckBox209.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 9) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox210.Enabled And objLastgangGeneratorWochen.CheckBox210.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 10) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox211.Enabled And objLastgangGeneratorWochen.CheckBox211.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 11) & Chr(34)
        If objLastgangGeneratorWochen.CheckBox212.Enabled And objLastgangGeneratorWochen.CheckBox212.Checked Then title = title & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 12) & " "

        ' Three consecutive months collapse into one season text. Months 3, 4, 5 and 7 build the
        ' short texts for 3, 4, 5 and 7, each with a separator; the first three become
        ' SecondaryGrid entry 1 followed by a separator, so the result is that entry, then month
        ' 7, then a trailing separator.
        title = Replace(title, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 3) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 4) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 5) & Chr(34), TextTables.SecondaryGrid(FormTextLoader.StepCounter, 1) & Chr(34))
        title = Replace(title, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 6) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 7) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 8) & Chr(34), TextTables.SecondaryGrid(FormTextLoader.StepCounter, 2) & Chr(34))
        title = Replace(title, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 9) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 10) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 11) & Chr(34), TextTables.SecondaryGrid(FormTextLoader.StepCounter, 3) & Chr(34))

        ' Winter wraps the year: January and February sit at the start of the string and December
        ' at the end. The first two are removed and December is replaced, which puts the winter
        ' text last, after spring, summer and autumn.
        If objLastgangGeneratorWochen.CheckBox212.Checked And objLastgangGeneratorWochen.CheckBox201.Checked And objLastgangGeneratorWochen.CheckBox202.Checked Then
            title = Replace(title, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 1) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 2) & Chr(34), String.Empty)
            title = Replace(title, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 12) & " ", TextTables.SecondaryGrid(FormTextLoader.StepCounter, 4))
        End If

        ' With all four seasons present in that order, they become the whole-year text.
        title = Replace(title, TextTables.SecondaryGrid(FormTextLoader.StepCounter, 1) & Chr(34) & TextTables.SecondaryGrid(FormTextLoader.StepCounter, 2) & Chr(34) & TextTables.SecondaryGrid(FormTextLoader.StepCounter, 3) & Chr(34) & TextTables.SecondaryGrid(FormTextLoader.StepCounter, 4), StringResources.WholeYearText(FormTextLoader.StepCounter))
        title = RTrim(title)
        ' Removes the separator left after the last name, unless December's trailing space was the
        ' final character, which RTrim removes.
        If Right(title, 1) = Chr(34) Then title = Left(title, Len(title) - 1)

        If title <> String.Empty Then
            title = StringResources.DescriptionPrefix(FormTextLoader.StepCounter) & title
        End If
        ' prefix is always empty here, so only the title is written.
        objLastgangGeneratorWochen.TextBox2.Text = prefix & title
        objLastgangGeneratorWochen = Nothing

    End Sub

    ''' <summary>
    ''' Computes Label19 as the kWh label selected by ComboBox3 multiplied by TrackBar8 / 100, and
    ''' mirrors the raw slider value in Label20.
    ''' </summary>
    Public Sub UpdatePriceLabel()
        Dim i As Integer
        Dim value As Double
        Dim result As Double

        Dim found As Control()
        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        ' ComboBox3 positions 0 to 6 select labels Label301 to Label307. With no selection the index
        ' becomes 0, and Label300 is not found.
        i = objLastgangGeneratorWochen.ComboBox3.SelectedIndex + 1

        found = New Control(0) {}
        found = objLastgangGeneratorWochen.Controls.Find("Label3" & Format(i, "00"), True)
        found(0) = DirectCast(found(0), Label)
        value = CDbl(found(0).Text)

        ' Example: Label303 showing "300" with TrackBar8 at 50 gives 150, formatted as "150".
        result = value * objLastgangGeneratorWochen.TrackBar8.Value / 100

        Select Case result
            Case Is >= 10000
                objLastgangGeneratorWochen.Label19.Text = Format(result, "#######0")
            Case Is >= 1000
                objLastgangGeneratorWochen.Label19.Text = Format(result, "#####0.0")
            Case Is >= 100
                objLastgangGeneratorWochen.Label19.Text = Format(result, "#######0")
            Case Is >= 10
                objLastgangGeneratorWochen.Label19.Text = Format(result, "##0.00")
            Case Else
                objLastgangGeneratorWochen.Label19.Text = Format(result, "#0.000")
        End Select

        objLastgangGeneratorWochen.Label20.Text = CStr(objLastgangGeneratorWochen.TrackBar8.Value)
        objLastgangGeneratorWochen = Nothing

    End Sub

    ''' <summary>
    ''' Does the same for the deposit: the kWh label selected by ComboBox1, times TrackBar9 / 100,
    ''' goes into Label25, and the raw slider value goes into Label1.
    ''' </summary>
    Public Sub UpdateDepositLabel()
        Dim i As Integer
        Dim value As Double
        Dim result As Double

        Dim found As Control()
        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        ' Same mapping as in UpdatePriceLabel, but from ComboBox1: positions 0 to 6 select
        ' Label301 to Label307.
        i = objLastgangGeneratorWochen.ComboBox1.SelectedIndex + 1

        found = New Control(0) {}
        found = objLastgangGeneratorWochen.Controls.Find("Label3" & Format(i, "00"), True)
        found(0) = DirectCast(found(0), Label)
        value = CDbl(found(0).Text)

        result = value * objLastgangGeneratorWochen.TrackBar9.Value / 100

        Select Case result
            Case Is >= 10000
                objLastgangGeneratorWochen.Label25.Text = Format(result, "#######0")
            Case Is >= 1000
                objLastgangGeneratorWochen.Label25.Text = Format(result, "#####0.0")
            Case Is >= 100
                objLastgangGeneratorWochen.Label25.Text = Format(result, "#######0")
            Case Is >= 10
                objLastgangGeneratorWochen.Label25.Text = Format(result, "##0.00")
            Case Else
                objLastgangGeneratorWochen.Label25.Text = Format(result, "#0.000")
        End Select

        objLastgangGeneratorWochen.Label1.Text = CStr(objLastgangGeneratorWochen.TrackBar9.Value)
        objLastgangGeneratorWochen = Nothing

    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 on the main generator form with one row per entry in Regions, showing its
    ''' number and Code. It then rebuilds the generated-plan list and leaves Button3, Button22 and
    ''' Button42 disabled.
    ''' </summary>
    Public Sub RefreshEntryList()

        Dim entryList As ListView
        entryList = ApplicationHost.GetForms().FLastgangGenerator.ListView1
        entryList.Clear()
        entryList.Columns.Clear()
        entryList.CheckBoxes = False
        entryList.AllowColumnReorder = True
        entryList.FullRowSelect = True
        entryList.View = View.Details
        entryList.MultiSelect = False
        entryList.GridLines = True
        entryList.Columns.Add(StringResources.ColumnNumber(FormTextLoader.StepCounter))
        entryList.Columns.Add(StringResources.ColumnDescription(FormTextLoader.StepCounter))
        entryList.Columns(0).TextAlign = HorizontalAlignment.Left
        entryList.Columns(1).TextAlign = HorizontalAlignment.Left

        Dim entry As ListViewItem
        Dim i As Integer
        For i = 1 To Scheduler._session.ProfileCount
            ' When ModeCount differs from StepCounter, each active entry is loaded into the editor
            ' without a dialog. ShowPlanEditor enables Label15 and sets CheckBox25 from IsActive
            ' (True here), so UpdatePlanTitle runs, and its new text replaces the stored Code.
            ' This also leaves the editor holding the last such entry.
            If Scheduler._session.ModeCount <> FormTextLoader.StepCounter And Scheduler._session.Regions(i).IsActive = True Then
                Call ShowPlanEditor(Scheduler._session.Regions(i), i, False)
                UpdatePlanTitle()
                Scheduler._session.Regions(i).Code = ApplicationHost.GetForms().FLastgangGeneratorWochen.TextBox2.Text
            End If

            entry = entryList.Items.Add(CStr(i))
            entry.SubItems.Add(Scheduler._session.Regions(i).Code)
            entry = Nothing
        Next

        ' A width of -2 tells the ListView to size the column automatically.
        entryList.Columns(0).Width = -2
        entryList.Columns(1).Width = -2

        If entryList.Items.Count > 0 Then entryList.Items(0).Selected = True

        ApplicationHost.GetForms().FLastgangGenerator.Button3.Enabled = False
        ApplicationHost.GetForms().FLastgangGenerator.Button22.Enabled = False
        entryList = Nothing

        ' RefreshResultList regenerates Profiles from the entries as they now stand; the buttons
        ' are disabled again afterwards.
        Call RefreshResultList()
        ApplicationHost.GetForms().FLastgangGenerator.Button3.Enabled = False
        ApplicationHost.GetForms().FLastgangGenerator.Button22.Enabled = False
        ApplicationHost.GetForms().FLastgangGenerator.Button42.Enabled = False
        Call Scheduler.UpdateStatus()

    End Sub

    ''' <summary>
    ''' Asks for confirmation and then removes the entry at index from Regions, moving later entries
    ''' down one slot and shrinking the array by one, before refreshing the lists.
    ''' </summary>
    Public Sub DeleteListEntry(index As Integer)

        Dim i As Integer
        Dim question As String

        Dim parts(4) As String

        ' The question wraps the entry's Code in double quotes between the two localised parts.
        parts(0) = StringResources.DeleteQuestionStart(FormTextLoader.StepCounter)
        parts(1) = """"
        parts(2) = Scheduler._session.Regions(index).Code
        parts(3) = """" & " "
        parts(4) = StringResources.DeleteQuestionEnd(FormTextLoader.StepCounter)

        question = String.Concat(parts)

        ' Only a No answer cancels; Yes continues with the deletion.
        If MsgBox(question, MsgBoxStyle.YesNo + MsgBoxStyle.Question, ApplicationHost.GetForms().Hauptform().Text) = MsgBoxResult.No Then Exit Sub

        'Wenn einfach eine Seite gelöscht wird, die nicht die Letzte ist,
        'Werden alle Zeilen, die nicht mehr vorhanden sein sollen, hochgeschoben.
        If index < Scheduler._session.ProfileCount Then
            ' Entries from index onwards move down one slot. Index must lie between 1 and
            ' ProfileCount.
            For i = index To Scheduler._session.ProfileCount - 1
                Scheduler._session.Regions(i) = Scheduler._session.Regions(i + 1)
            Next
        End If

        'Die letzte wird in jedem Fall gelöscht, ob umgeschoben oder einfach in der Seitengröße verkleinert
        Scheduler._session.ProfileCount -= 1
        ' Shrinks the array so its upper bound matches ProfileCount again.
        ReDim Preserve Scheduler._session.Regions(Scheduler._session.ProfileCount)

        ' Refreshing also rebuilds Profiles, so months freed by the deletion get default plans.
        RefreshEntryList()

    End Sub

    ''' <summary>
    ''' Fills Profiles with default plans for months no entry covers: the whole year if nothing is
    ''' covered, otherwise whole seasons, then single months.
    ''' </summary>
    Public Sub GenerateSchedules()

        Dim season As Integer
        Dim m As Integer
        ' Rows 1 to 4 hold the three months of each season; row and column 0 are unused.
        Dim seasonMonths(4, 3) As Integer

        Dim isCovered As Boolean
        ' covered(m) is True once any entry or generated plan includes month m; index 0 is unused.
        Dim covered(12) As Boolean

        Dim i As Integer
        Dim d As Integer

        ' Profiles is rebuilt from scratch on every call; slot 0 stays empty so plans start at 1.
        Scheduler._session.ReservedIndex = 0
        ReDim Scheduler._session.Profiles(0)

        ' Every entry counts here, whether or not it is active.
        For i = 1 To Scheduler._session.ProfileCount
            For m = 1 To 12
                isCovered = Scheduler._session.Regions(i).MonthMask(m)
                If isCovered = True Then covered(m) = True
            Next
        Next

        ' NoDaysChecked returns True only when all twelve months are covered.
        isCovered = NoDaysChecked(covered)
        ' When every month is covered by an entry, no default plan is needed and Profiles stays
        ' empty.
        If isCovered = True Then Exit Sub

        ' Any covered month skips the whole-year plan and goes straight to the season rules.
        For m = 1 To 12
            isCovered = covered(m)
            If isCovered = True Then GoTo SeasonRules
        Next

        ' No entry covers any month, so a single plan covers the whole year.
        Scheduler._session.ReservedIndex += 1
        ReDim Preserve Scheduler._session.Profiles(Scheduler._session.ReservedIndex)
        ReDim Scheduler._session.Profiles(Scheduler._session.ReservedIndex).MonthMask(12)

        For m = 1 To 12
            Scheduler._session.Profiles(Scheduler._session.ReservedIndex).MonthMask(m) = True
        Next

        ' All months are now marked, so the first season pass jumps to Finish.
        For m = 1 To 12
            covered(m) = True
        Next

SeasonRules:
        'Ausnahmeregeln - (Winter = 12, 1, 2)
        seasonMonths(1, 1) = 3
        seasonMonths(1, 2) = 4
        seasonMonths(1, 3) = 5

        seasonMonths(2, 1) = 6
        seasonMonths(2, 2) = 7
        seasonMonths(2, 3) = 8

        seasonMonths(3, 1) = 9
        seasonMonths(3, 2) = 10
        seasonMonths(3, 3) = 11

        seasonMonths(4, 1) = 12
        seasonMonths(4, 2) = 1
        seasonMonths(4, 3) = 2

        Dim allCovered As Boolean

        For season = 1 To 4

            'Bei Winter, Frühjahr etc. suchen
            allCovered = NoDaysChecked(covered)
            If allCovered = True Then GoTo Finish

            ' A season that has even one covered month gets no season plan; its free months are
            ' handled one by one below.
            For m = 1 To 3
                isCovered = covered(seasonMonths(season, m))
                If isCovered = True Then GoTo NextSeason
            Next

            Scheduler._session.ReservedIndex += 1

            ReDim Preserve Scheduler._session.Profiles(Scheduler._session.ReservedIndex)
            ReDim Scheduler._session.Profiles(Scheduler._session.ReservedIndex).MonthMask(12)
            For m = 1 To 3
                Scheduler._session.Profiles(Scheduler._session.ReservedIndex).MonthMask(seasonMonths(season, m)) = True
            Next

            For m = 1 To 3
                covered(seasonMonths(season, m)) = True
            Next
            '--MERKE DIE SCHLEIFE GEHT NUR BIS 4

NextSeason:
        Next

        ' Each remaining free month gets its own plan. Entries covering months 1 and 6 give spring
        ' and autumn plans, and then single plans for months 2, 7, 8 and 12: six plans in total.
        For m = 1 To 12

            allCovered = NoDaysChecked(covered)
            If allCovered = True Then Exit For
            isCovered = covered(m)
            If isCovered = True Then GoTo NextMonth
            Scheduler._session.ReservedIndex += 1
            ReDim Preserve Scheduler._session.Profiles(Scheduler._session.ReservedIndex)
            ReDim Scheduler._session.Profiles(Scheduler._session.ReservedIndex).MonthMask(12)
            Scheduler._session.Profiles(Scheduler._session.ReservedIndex).MonthMask(m) = True
            covered(m) = True
NextMonth:
        Next

Finish:
        ' Each generated plan gets the new-plan defaults: active, a description built from its
        ' months, seven factors of 0.143 × 6 + 0.142 = 1.000, amount 2100, Rate 1, Percent 0, and
        ' the seventh option (value 7) for Category and Kind.
        For i = 1 To Scheduler._session.ReservedIndex
            Scheduler._session.Profiles(i).IsActive = True
            Scheduler._session.Profiles(i).Code = DescribeSelectedDays(Scheduler._session.Profiles(i))
            ' ProfileId -1 is the only value written here; no code in this module reads it back.
            Scheduler._session.Profiles(i).ProfileId = -1
            ReDim Scheduler._session.Profiles(i).Factors(7)
            For d = 1 To 6
                Scheduler._session.Profiles(i).Factors(d) = 0.143
            Next
            For d = 7 To 7
                Scheduler._session.Profiles(i).Factors(d) = 0.142
            Next
            ' A fresh ReDim leaves all seven days False.
            ReDim Scheduler._session.Profiles(i).DayMask(7)
            Scheduler._session.Profiles(i).Count = 2100
            Scheduler._session.Profiles(i).Rate = 1
            Scheduler._session.Profiles(i).Percent = 0
            Scheduler._session.Profiles(i).Category = 7
            Scheduler._session.Profiles(i).Kind = 7
        Next

    End Sub

    ''' <summary>
    ''' Returns True only when elements 1 to 12 are all True; element 0 is ignored, so the array
    ''' needs an upper bound of at least 12.
    ''' </summary>
    Public Function NoDaysChecked(months As Boolean()) As Boolean

        NoDaysChecked = True
        Dim i As Integer
        For i = 1 To 12
            If months(i) = False Then
                NoDaysChecked = False
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Builds a plan description from MonthMask, with the same separators and season collapsing as
    ''' UpdatePlanTitle, and DescriptionPrefix placed in front of any non-empty result.
    ''' </summary>
    Public Function DescribeSelectedDays(profile As Scheduler.Profile) As String

        Dim prefix As String
        Dim description As String
        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        prefix = String.Empty
        description = String.Empty

        ' MonthMask must have indexes 1 to 12.
        If profile.MonthMask(1) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 1) & Chr(34)
        If profile.MonthMask(2) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 2) & Chr(34)
        If profile.MonthMask(3) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 3) & Chr(34)
        If profile.MonthMask(4) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 4) & Chr(34)
        If profile.MonthMask(5) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 5) & Chr(34)
        If profile.MonthMask(6) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 6) & Chr(34)
        If profile.MonthMask(7) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 7) & Chr(34)
        If profile.MonthMask(8) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 8) & Chr(34)
        If profile.MonthMask(9) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 9) & Chr(34)
        If profile.MonthMask(10) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 10) & Chr(34)
        If profile.MonthMask(11) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 11) & Chr(34)
        If profile.MonthMask(12) = True Then description = description & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 12) & " "

        description = Replace(description, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 3) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 4) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 5) & Chr(34), TextTables.SecondaryGrid(FormTextLoader.StepCounter, 1) & Chr(34))
        description = Replace(description, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 6) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 7) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 8) & Chr(34), TextTables.SecondaryGrid(FormTextLoader.StepCounter, 2) & Chr(34))
        description = Replace(description, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 9) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 10) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 11) & Chr(34), TextTables.SecondaryGrid(FormTextLoader.StepCounter, 3) & Chr(34))

        ' Winter is collapsed only when December, January and February are all set.
        If profile.MonthMask(12) = True And profile.MonthMask(1) = True And profile.MonthMask(2) = True Then
            description = Replace(description, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 1) & Chr(34) & TextTables.ShortTextGrid(FormTextLoader.StepCounter, 2) & Chr(34), String.Empty)
            description = Replace(description, TextTables.ShortTextGrid(FormTextLoader.StepCounter, 12) & " ", TextTables.SecondaryGrid(FormTextLoader.StepCounter, 4))
        End If

        description = Replace(description, TextTables.SecondaryGrid(FormTextLoader.StepCounter, 1) & Chr(34) & TextTables.SecondaryGrid(FormTextLoader.StepCounter, 2) & Chr(34) & TextTables.SecondaryGrid(FormTextLoader.StepCounter, 3) & Chr(34) & TextTables.SecondaryGrid(FormTextLoader.StepCounter, 4), StringResources.WholeYearText(FormTextLoader.StepCounter))
        description = RTrim(description)
        If Right(description, 1) = Chr(34) Then description = Left(description, Len(description) - 1)

        If description <> String.Empty Then
            description = StringResources.DescriptionPrefix(FormTextLoader.StepCounter) & description
        End If

        DescribeSelectedDays = prefix & description
    End Function

    ''' <summary>
    ''' Regenerates Profiles and lists them in ListView6. Button42 is left disabled, and Button13 is
    ''' enabled only when the list has rows.
    ''' </summary>
    Public Sub RefreshResultList()
        ' Profiles are rebuilt from the entries before they are listed.
        GenerateSchedules()

        Dim i As Integer

        Dim resultList As ListView
        resultList = ApplicationHost.GetForms().FLastgangGenerator.ListView6
        resultList.Clear()
        resultList.Columns.Clear()
        resultList.CheckBoxes = False
        resultList.AllowColumnReorder = True
        resultList.FullRowSelect = True
        resultList.View = View.Details
        resultList.MultiSelect = False
        resultList.GridLines = True
        resultList.Columns.Add(StringResources.ColumnNumber(FormTextLoader.StepCounter))
        resultList.Columns.Add(StringResources.ColumnDescription(FormTextLoader.StepCounter))
        resultList.Columns(0).TextAlign = HorizontalAlignment.Left
        resultList.Columns(1).TextAlign = HorizontalAlignment.Left

        Dim entry As ListViewItem
        For i = 1 To Scheduler._session.ReservedIndex
            entry = resultList.Items.Add(CStr(i))
            entry.SubItems.Add(Scheduler._session.Profiles(i).Code)
            entry = Nothing
        Next

        resultList.Columns(0).Width = -2
        resultList.Columns(1).Width = -2

        ApplicationHost.GetForms().FLastgangGenerator.Button42.Enabled = False
        ' Button13 is enabled only when the list has rows.
        If ApplicationHost.GetForms().FLastgangGenerator.ListView6.Items.Count > 0 Then ApplicationHost.GetForms().FLastgangGenerator.Button13.Enabled = True Else ApplicationHost.GetForms().FLastgangGenerator.Button13.Enabled = False
        resultList = Nothing

    End Sub

    ''' <summary>
    ''' Unchecks and disables every month box whose month belongs to an entry other than the one
    ''' whose index is in Label15; all other month boxes are enabled again.
    ''' </summary>
    Public Sub DisableTakenDays()

        Dim current As Integer
        Dim m As Integer
        Dim taken(12) As Boolean

        Dim boxes As Control()
        Dim i As Integer

        'Prüft erstmal, welche Monate noch aktiv sein können
        current = CInt(ApplicationHost.GetForms().FLastgangGeneratorWochen.Label15.Text)

        ' The entry being edited is skipped, so its own months stay selectable.
        For i = 1 To Scheduler._session.ProfileCount
            If i <> current Then
                For m = 1 To 12
                    If Scheduler._session.Regions(i).MonthMask(m) = True Then taken(m) = True
                Next
            End If
        Next

        For i = 1 To 12
            boxes = ApplicationHost.GetForms().FLastgangGeneratorWochen.Controls.Find("CheckBox2" & Format(i, "00"), True)
            ' The box is unchecked before it is disabled, so a taken month is never left checked
            ' and out of reach.
            If taken(i) = True Then DirectCast(boxes(0), CheckBox).Checked = False
            DirectCast(boxes(0), CheckBox).Enabled = Not (taken(i))
        Next

    End Sub

    ''' <summary>
    ''' Resets the weekday sliders to an even split and clears the day lock boxes, calling
    ''' BalanceSliders once before and once after the boxes are cleared.
    ''' </summary>
    Public Sub ResetWeekDefaults()

        Dim boxes As Control()
        Dim bars As Control()

        boxes = New Control(0) {}
        bars = New Control(0) {}

        Dim i As Integer

        Dim objLastgangGeneratorWochen = ApplicationHost.GetForms().FLastgangGeneratorWochen

        ' _updatingUi stays False for the first balancing pass and is set True for the second.
        Scheduler._updatingUi = False

        For i = 1 To 7
            bars = objLastgangGeneratorWochen.Controls.Find("TrackBar" & i, True)
            DirectCast(bars(0), TrackBar).Value = 143
        Next
        ' All sliders at 143 total 1001. This pass lowers the first unlocked day to 142, or day 1
        ' when all are locked, because the correction then goes to index 1.
        BalanceSliders(1, CDbl(objLastgangGeneratorWochen.TextBox1.Text))

        For i = 1 To 7
            boxes = objLastgangGeneratorWochen.Controls.Find("CheckBox" & i, True)
            ApplicationHost.GetForms().FLastgangGeneratorWochen.ToolTip1.SetToolTip(DirectCast(boxes(0), CheckBox), StringResources.DayTooltipPrefix(FormTextLoader.StepCounter) & WeekdayName(i, False, FirstDayOfWeek.Monday) & StringResources.DayTooltipSuffix(FormTextLoader.StepCounter))
            DirectCast(boxes(0), CheckBox).Checked = False
        Next

        Scheduler._updatingUi = True
        ' The total is already 1000, so this pass changes no share; it runs with no box locked and
        ' rewrites the labels and slider range.
        BalanceSliders(1, CDbl(objLastgangGeneratorWochen.TextBox1.Text))
        objLastgangGeneratorWochen = Nothing

    End Sub

End Module
