''' <summary>
''' Drives a dialog for editing 24-hour load profiles held in Scheduler._session.Groups at indices 1
''' to RuleGroupCount. Each profile is a RuleGroup with 24 hourly shares and hour flags, seven Flags
''' plus FlagA and FlagB as day rows, twelve MonthFlags, an amount and a name. ShowSettings fills
''' FLastgangGeneratorDetails from a profile, or with defaults when se is 0. RebalanceSliders keeps
''' the 24 slider values summing to 1000 and writes the hour labels. ApplyEnabledStates disables day
''' and month boxes whose cells another profile already holds, and CommitSettings validates the form
''' and writes it back. RefreshSettingsList redraws the profile list and then calls
''' RefreshResultList, whose GenerateCombinations builds filler profiles in
''' Scheduler._session.RuleGroups for uncovered cells; CaptionLabel is shared state, its Text
''' holding the edited index and its Enabled flag staying False while the form is being filled.
''' </summary>
Module GeneratorPanel
    ''' <summary>
    ''' Reads the 24 hour sliders, moves the unchecked ones one unit at a time until their sum is
    ''' 1000, then writes each hour's share and amount into labels and resets every slider's Maximum
    ''' and Value. s is the slider that absorbs any remainder the loops cannot place. as1 is the
    ''' amount the shares are multiplied by, and every caller passes InputTextBox.Text for it. Hours
    ''' whose check box is checked hold their slider value fixed during the adjustment.
    ''' </summary>
    Public Sub RebalanceSliders(ByVal s As Integer, ByVal as1 As Double)
        '
        ' Set new sum of generator default profile
        '
        Dim dTemp(24), increment, smallest As Integer
        ' dHourActive(n) is True when hour n's check box is checked, and such hours are skipped by
        ' both adjusting loops; all these arrays run 0..24 with index 0 unused.
        Dim dHourActive(24) As Boolean
        Dim ctrol() As Control = New Control(0) {}
        Dim ctrolCheck() As Control = New Control(0) {}
        Dim ctrolTrack() As Control = New Control(0) {}
        Dim ctrolMax() As Control = New Control(0) {}
        Dim nfra As Integer
        Dim totett As Integer
        Dim TillLane As Double
        Dim myMax As Integer

        ' make sum
        totett = 0
        ' Each hour's controls are found by a StringTable2 text plus the hour number, searching
        ' all nested child controls; Controls.Find returns an empty array on no match, so indexing
        ' (0) throws if a named control is absent.
        For nfra = 1 To 24
            ctrolTrack = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & nfra, True)
            ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471064) & nfra, True)
            dTemp(nfra) = CType(ctrolTrack(0), TrackBar).Value
            totett = totett + dTemp(nfra)
            dHourActive(nfra) = CType(ctrolCheck(0), CheckBox).Checked
        Next

        ' calc base values
        Do While (totett > 1000)
            smallest = 0
            For nfra = 1 To 24
                If dHourActive(nfra) = False And dTemp(nfra) > 0 Then
                    If smallest = 0 Then
                        smallest = nfra
                        increment = dTemp(nfra)
                    Else
                        If increment < dTemp(nfra) Then
                            smallest = nfra
                            increment = dTemp(nfra)
                        End If
                    End If
                End If
            Next

            ' No unchecked hour has anything left to give, so the surplus stays and is pushed onto
            ' slider s below.
            If smallest = 0 Then
                Exit Do
            End If

            dTemp(smallest) = dTemp(smallest) - 1
            totett = totett - 1
            If totett = 1000 Then Exit Do
        Loop

        ' Raises one unit per pass while the total is below 1000, each pass taking the unchecked
        ' hour with the smallest value still below TrackBarOne's Maximum, earliest on ties.
        ' Example: 24 hours at 41 sum to 984, and the 16 passes raise hours 1 to 16 to 42,
        ' provided that Maximum exceeds 41.
        Do While (totett < 1000)

            smallest = 0
            For nfra = 1 To 24
                ' Only TrackBarOne's Maximum is consulted, as the upper bound for every hour.
                If dHourActive(nfra) = False And dTemp(nfra) < ApplicationHost.GetForms().FLastgangGeneratorDetails.TrackBarOne.Maximum Then
                    If smallest = 0 Then
                        smallest = nfra
                        increment = dTemp(nfra)
                    Else
                        If increment > dTemp(nfra) Then
                            smallest = nfra
                            increment = dTemp(nfra)
                        End If
                    End If
                End If
            Next

            ' Every unchecked hour is at the maximum or every hour is checked, so the shortfall is
            ' left to slider s.
            If smallest = 0 Then
                Exit Do
            End If
            dTemp(smallest) = dTemp(smallest) + 1
            totett = totett + 1
            If totett = 1000 Then Exit Do
        Loop


        ' Whatever the loops could not place is forced onto slider s so the total becomes exactly
        ' 1000. Example: all hours checked and a total of 1030 lowers dTemp(s) by 30, while a
        ' total of 990 raises it by 10.
        If totett <> 1000 Then
            ApplicationHost.GetForms().FLastgangGeneratorDetails.LabelTwentyThree.Focus()
            dTemp(s) = dTemp(s) - (totett - 1000)

            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & s, True)
            CType(ctrol(0), TrackBar).Focus()
        End If


        ' insert values in labels
        For nfra = 1 To 24
            ' The first label per hour shows the share in tenths of a slider unit: 42 shows as
            ' 4.2, so a total of 1000 reads as 100. CommitSettings parses this label text back
            ' into Values, so its format decides what is saved.
            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643551354) & Format$(nfra, StringTable2.GetText(643501568)), True)
            ctrol(0) = CType(ctrol(0), Label)

            ctrol(0).Text = Format$(dTemp(nfra) / 10, StringTable2.GetText(643501319))

            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643553244) & Format$(nfra, StringTable2.GetText(643501568)), True)
            ctrol(0) = CType(ctrol(0), Label)

            ' The second label shows the hour's part of as1, dTemp × as1 / 1000. For example, 42 ×
            ' 300 / 1000 = 12.6. The format text is chosen by the magnitude band of that result,
            ' with band edges at 10000, 1000, 100 and 10.
            TillLane = dTemp(nfra) * as1 / 1000
            If TillLane >= 10000 Then
                ctrol(0).Text = Format$(dTemp(nfra) * as1 / 1000, StringTable2.GetText(643547201))

            ElseIf TillLane >= 1000 Then
                ctrol(0).Text = Format$(dTemp(nfra) * as1 / 1000, StringTable2.GetText(643530951))

            ElseIf TillLane >= 100 Then
                ctrol(0).Text = Format$(dTemp(nfra) * as1 / 1000, StringTable2.GetText(643547201))

            ElseIf TillLane >= 10 Then
                ctrol(0).Text = Format$(dTemp(nfra) * as1 / 1000, StringTable2.GetText(643515915))

            Else
                ctrol(0).Text = Format$(dTemp(nfra) * as1 / 1000, StringTable2.GetText(643512411))
            End If
        Next

        ' beregn maksimal verdi
        For nfra = 1 To 24
            ' myMax starts at 0, and each hour above the running myMax raises it to that value
            ' plus 100, capped at 1000. Because the comparison is against the already padded
            ' myMax, an hour at most 100 above an earlier peak leaves it unchanged.
            If myMax < dTemp(nfra) Then
                myMax = Math.Min(dTemp(nfra) + 100, 1000)
            End If
        Next
        ' The result is rounded up to a multiple of 100. For example, a peak of 42 gives 142 and
        ' then 200, and a peak of 950 gives 1000.
        myMax = Math.Ceiling(myMax / 100) * 100

        ' set new tracks
        For nfra = 1 To 24
            ' Maximum is set before Value so the new value lies inside the track bar's range;
            ' TrackBar.Value throws for values outside Minimum..Maximum.
            ctrolMax = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & nfra, True)
            CType(ctrolMax(0), TrackBar).Maximum = myMax
            CType(ctrolMax(0), TrackBar).Value = dTemp(nfra)
        Next

    End Sub

    ''' <summary>
    ''' Loads profile obj into FLastgangGeneratorDetails. An se of 0 fills defaults and never reads
    ''' obj, while any other se copies obj's fields and is kept as the edited index. show chooses
    ''' between showing the dialog modally and only filling it; RefreshSettingsList uses the latter
    ''' to rebuild names.
    ''' </summary>
    Public Sub ShowSettings(ByVal obj As Scheduler.RuleGroup, ByVal se As Integer, ByVal show As Boolean)
        Dim i, myMax As Integer
        Dim ctrol() As Control = New Control(0) {}
        Dim ctrolRadio() As Control = New Control(0) {}

        With ApplicationHost.GetForms().FLastgangGeneratorDetails

            ' While CaptionLabel is disabled, UpdateOutputText returns at once, so the name is not
            ' rebuilt from a half-filled form; it is enabled again at the end.
            .CaptionLabel.Enabled = False

            Select Case se
                Case 0
                    .Text = StringResources.NewProfileTitle(FormTextLoader.StepCounter)
                    ' Defaults for a new profile are an amount of 300 and SettingCheckBox9 on
                    ' (saved as FlagC). No day, month, FlagA or FlagB box is checked.
                    .InputTextBox.Text = 300
                    .SettingCheckBox9.Checked = True

                    For i = 1 To 7
                        ctrolRadio = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471049) & i, True)
                        CType(ctrolRadio(0), CheckBox).Checked = False
                    Next

                    For i = 1 To 12
                        ctrolRadio = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643491491) & Format$(i, StringTable2.GetText(643501568)), True)
                        CType(ctrolRadio(0), CheckBox).Checked = False
                    Next

                    .SettingCheckBox1.Checked = False
                    .SettingCheckBox22.Checked = False

                    For i = 1 To 24
                        ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & i, True)
                        ' All 24 sliders start at 41, a sum of 984; the RebalanceSliders call
                        ' below raises hours 1 to 16 to 42 so the sum reaches 1000.
                        CType(ctrol(0), TrackBar).Value = 41
                    Next

                    For i = 1 To 24
                        ctrolRadio = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471064) & i, True)
                        ApplicationHost.GetForms().FLastgangGeneratorDetails.HintToolTip.SetToolTip(CType(ctrolRadio(0), CheckBox), _
                        StringResources.HourTipStart(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & (i - 1) & StringTable2.GetText(643501715) & i & StringTable2.GetText(643529776) & StringResources.HourTipEnd(FormTextLoader.StepCounter))

                        ' Hour boxes are unchecked first so the rebalance below is free to move
                        ' every slider.
                        CType(ctrolRadio(0), CheckBox).Checked = False
                    Next

                    ' s is 1, so any remainder lands on hour 1; InputTextBox.Text is converted to
                    ' Double for as1.
                    RebalanceSliders(1, .InputTextBox.Text)

                Case Else
                    .Text = StringResources.EditProfileTitle(FormTextLoader.StepCounter)
                    ' obj.Amount goes into the text box and is read back from there as as1 when
                    ' RebalanceSliders runs further down.
                    .InputTextBox.Text = obj.Amount

                    For i = 1 To 24
                        ' Stored Values are fractions, and times 1000 they become slider units:
                        ' 0.042 gives 42, with CType rounding to the nearest integer. myMax gets
                        ' the same padding and rounding to hundreds as in RebalanceSliders, so the
                        ' Maximum is in place before any Value is set.
                        If myMax < CType(obj.Values(i) * 1000, Integer) Then
                            myMax = Math.Min(CType(obj.Values(i) * 1000, Integer) + 100, 1000)
                        End If
                    Next
                    myMax = Math.Ceiling(myMax / 100) * 100

                    .OutputTextBox.Text = obj.Name
                    .SettingCheckBox9.Checked = obj.FlagC

                    For i = 1 To 24
                        ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & i, True)
                        CType(ctrol(0), TrackBar).Maximum = myMax
                        CType(ctrol(0), TrackBar).Value = CType(obj.Values(i) * 1000, Integer)
                    Next

                    For i = 1 To 24
                        ctrolRadio = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471064) & i, True)
                        ApplicationHost.GetForms().FLastgangGeneratorDetails.HintToolTip.SetToolTip(CType(ctrolRadio(0), CheckBox), _
                        StringResources.HourTipStart(FormTextLoader.StepCounter) & (i - 1) & StringTable2.GetText(643501715) & i & StringResources.HourTipEnd(FormTextLoader.StepCounter))

                        ' Hour flags are restored before the rebalance so that checked hours keep
                        ' their stored values.
                        CType(ctrolRadio(0), CheckBox).Checked = obj.ValueFlags(i)
                    Next

                    ' If the stored shares already sum to 1000, both loops do nothing, and the
                    ' call still fills the hour labels from the sliders and the amount.
                    RebalanceSliders(1, .InputTextBox.Text)

                    ' Day and month flags are restored after the sliders, and ApplyEnabledStates
                    ' below then clears and disables any of them that clash with other profiles.
                    For i = 1 To 7
                        ctrolRadio = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471049) & i, True)
                        CType(ctrolRadio(0), CheckBox).Checked = obj.Flags(i)
                    Next

                    For i = 1 To 12
                        ctrolRadio = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643491491) & Format$(i, StringTable2.GetText(643501568)), True)
                        CType(ctrolRadio(0), CheckBox).Checked = obj.MonthFlags(i)
                    Next

                    .SettingCheckBox1.Checked = obj.FlagA
                    .SettingCheckBox22.Checked = obj.FlagB
            End Select

            .CaptionLabel.Enabled = True
            ' CaptionLabel.Text carries se to ApplyEnabledStates, which skips the profile with
            ' that index when collecting cells held by others; 0 matches no stored profile.
            .CaptionLabel.Text = se
            ApplyEnabledStates()
            ' These three FLastgangGenerator buttons are switched off whenever a profile is
            ' loaded, including the hidden loads made by RefreshSettingsList.
            ApplicationHost.GetForms().FLastgangGenerator.Button2.Enabled = False
            ApplicationHost.GetForms().FLastgangGenerator.Button1.Enabled = False
            ApplicationHost.GetForms().FLastgangGenerator.Button52.Enabled = False
            If show = True Then
                ' ShowDialog blocks until the dialog closes, for example through the Close in
                ' CommitSettings.
                .ShowDialog()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Builds a new RuleGroup from the dialog and saves it only if at least one row (day box, FlagA
    ''' or FlagB) and one month are chosen. An se of -1 or 0 appends the profile, while any other se
    ''' replaces Groups(se). On success it closes the dialog and refreshes both lists.
    ''' </summary>
    Public Sub CommitSettings(ByVal se As Integer)
        '
        ' Save date and fix all details
        '
        Dim ne As Scheduler.RuleGroup
        Dim i As Integer
        ' Apped turns True once any enabled day box, FlagA or FlagB is checked, and Apvv once any
        ' enabled month box is checked.
        Dim Apped As Boolean
        Dim Apvv As Boolean
        Dim ctrolCheck() As Control

        '
        ' resize the arrays we need
        '
        ReDim ne.Flags(7)
        ReDim ne.MonthFlags(12)
        ' All arrays are sized from 0 with index 0 unused, and every loop reads from 1; Flags gets
        ' 7 entries, the same size fillers are cut back to in GenerateCombinations.
        ReDim ne.Values(24)
        ReDim ne.ValueFlags(24)

        With ApplicationHost.GetForms().FLastgangGeneratorDetails

            ' Name and FlagC are taken before validation, but if validation fails ne is dropped
            ' and Scheduler._session is left as it was.
            ne.Name = .OutputTextBox.Text
            ne.FlagC = .SettingCheckBox9.Checked

            '
            ' Find values
            '
            For i = 1 To 7
                ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471049) & i, True)

                ' Only enabled day boxes are read, so a box that ApplyEnabledStates disabled stays
                ' False in Flags.
                If CType(ctrolCheck(0), CheckBox).Enabled = True Then
                    ne.Flags(i) = CType(ctrolCheck(0), CheckBox).Checked
                    If Apped = False Then
                        Apped = ne.Flags(i)
                    End If
                End If
            Next
            ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471032), True)
            ' FlagA and FlagB are read without an Enabled check, but ApplyEnabledStates always
            ' unchecks these boxes when it disables them.
            ne.FlagA = CType(ctrolCheck(0), CheckBox).Checked
            If Apped = False Then
                Apped = ne.FlagA
            End If

            ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471018), True)
            ne.FlagB = CType(ctrolCheck(0), CheckBox).Checked
            If Apped = False Then
                Apped = ne.FlagB
            End If

            For i = 1 To 12
                ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643491491) & Format$(i, StringTable2.GetText(643501568)), True)

                If CType(ctrolCheck(0), CheckBox).Enabled = True Then
                    ne.MonthFlags(i) = CType(ctrolCheck(0), CheckBox).Checked
                    If Apvv = False Then
                        Apvv = ne.MonthFlags(i)

                    End If
                End If
            Next
            ' A failed check shows a message and leaves the dialog open with its contents, so the
            ' user can correct the selection and commit again.
            If Apped = False Then
                MsgBox(StringResources.SelectDayMessage(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            ElseIf Apvv = False Then
                MsgBox(StringResources.SelectMonthMessage(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            Else

                '
                ' les verdier
                '
                For i = 1 To 24
                    ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643551354) & Format$(i, StringTable2.GetText(643501568)), True)
                    ctrolCheck(0) = CType(ctrolCheck(0), Label)
                    ' The label shows the share in tenths of a slider unit, so dividing by 100
                    ' gives the stored fraction: a label of 4.2 stores 0.042, the inverse of the ×
                    ' 1000 in ShowSettings. The text is parsed with the current culture.
                    ne.Values(i) = CType(ctrolCheck(0).Text, Double) / 100
                Next

                For i = 1 To 24
                    ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471064) & i, True)

                    ' Disabled hour boxes are skipped and leave ValueFlags False.
                    If CType(ctrolCheck(0), CheckBox).Enabled Then
                        ne.ValueFlags(i) = CType(ctrolCheck(0), CheckBox).Checked
                    End If
                Next


                ' InputTextBox.Text is converted implicitly to Amount's type.
                ne.Amount = .InputTextBox.Text
                ne.Name = .OutputTextBox.Text


                Select Case se
                    Case -1, 0
                        ' Appending grows the count by one and resizes the array to that count, so
                        ' the new profile sits at index RuleGroupCount and index 0 stays unused.
                        Scheduler._session.RuleGroupCount = Scheduler._session.RuleGroupCount + 1
                        ReDim Preserve Scheduler._session.Groups(Scheduler._session.RuleGroupCount)

                        Scheduler._session.Groups(Scheduler._session.RuleGroupCount) = ne

                    Case Else
                        ' Editing overwrites the profile at its existing index, keeping the order
                        ' of the list.
                        Scheduler._session.Groups(se) = ne
                End Select

                .Close()
                ' RefreshSettingsList redraws the list and regenerates the fillers for the changed
                ' coverage.
                RefreshSettingsList()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the automatic name in OutputTextBox from the form's day and month boxes, counting
    ''' only boxes that are both enabled and checked. It refreshes the enabled states first. The
    ''' text is left alone while CaptionLabel is disabled or when SettingCheckBox9 is unchecked.
    ''' </summary>
    Public Sub UpdateOutputText()
        Dim se1 As String
        Dim se2 As String

        ' CaptionLabel is disabled while ShowSettings fills the form, so returning here also skips
        ' ApplyEnabledStates during that time.
        If ApplicationHost.GetForms().FLastgangGeneratorDetails.CaptionLabel.Enabled = False Then Exit Sub

        ' Run before the text is built so that boxes just cleared and disabled by a clash are left
        ' out of the name.
        ApplyEnabledStates()
        With ApplicationHost.GetForms().FLastgangGeneratorDetails
            ' SettingCheckBox9 is saved as FlagC; when it is off, the name in OutputTextBox stays
            ' as the user typed it.
            If .SettingCheckBox9.Checked = False Then Exit Sub

            se1 = String.Empty
            se2 = String.Empty

            ' Pieces are appended in the same order, with the same Column14..Column22 texts, that
            ' DescribeSettings uses for Flags(1..7), FlagA and FlagB. Here SettingCheckBox1 stands
            ' for FlagA and SettingCheckBox22 for FlagB, so keep the two methods in step.
            If .SettingCheckBox8.Enabled And .SettingCheckBox8.Checked Then se1 = se1 + TextTables.Column14(FormTextLoader.StepCounter)
            If .SettingCheckBox7.Enabled And .SettingCheckBox7.Checked Then se1 = se1 + TextTables.Column15(FormTextLoader.StepCounter)
            If .SettingCheckBox6.Enabled And .SettingCheckBox6.Checked Then se1 = se1 + TextTables.Column16(FormTextLoader.StepCounter)
            If .SettingCheckBox5.Enabled And .SettingCheckBox5.Checked Then se1 = se1 + TextTables.Column17(FormTextLoader.StepCounter)
            If .SettingCheckBox4.Enabled And .SettingCheckBox4.Checked Then se1 = se1 + TextTables.Column18(FormTextLoader.StepCounter)
            If .SettingCheckBox3.Enabled And .SettingCheckBox3.Checked Then se1 = se1 + TextTables.Column19(FormTextLoader.StepCounter)
            If .SettingCheckBox2.Enabled And .SettingCheckBox2.Checked Then se1 = se1 + TextTables.Column20(FormTextLoader.StepCounter)
            If .SettingCheckBox1.Enabled And .SettingCheckBox1.Checked Then se1 = se1 + TextTables.Column21(FormTextLoader.StepCounter)
            If .SettingCheckBox22.Enabled And .SettingCheckBox22.Checked Then se1 = se1 + TextTables.Column22(FormTextLoader.StepCounter)

            ' Three fixed substitutions from TextTables run in order, each on the result of the
            ' one before.
            se1 = Replace(se1, TextTables.Column23(FormTextLoader.StepCounter), TextTables.Column24(FormTextLoader.StepCounter))
            se1 = Replace(se1, TextTables.Column25(FormTextLoader.StepCounter), TextTables.Column26(FormTextLoader.StepCounter))
            se1 = Replace(se1, TextTables.Column27(FormTextLoader.StepCounter), TextTables.Column28(FormTextLoader.StepCounter))

            ' After trailing spaces are trimmed, one final character equal to
            ' StringTable2.GetText(643498903) is cut off, at most once.
            se1 = RTrim$(se1)
            If Right$(se1, 1) = StringTable2.GetText(643498903) Then
                se1 = Left$(se1, Len(se1) - 1)
            End If
            ' The heading is added only when some row was selected, so an empty selection leaves
            ' the day part empty.
            If se1 <> String.Empty Then
                se1 = TextTables.Column29(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & se1
            End If

            '
            ' Find Month
            '
            If .SettingCheckBox21.Enabled And .SettingCheckBox21.Checked Then se2 = se2 + TextTables.Column30(FormTextLoader.StepCounter)
            If .SettingCheckBox20.Enabled And .SettingCheckBox20.Checked Then se2 = se2 + TextTables.Column31(FormTextLoader.StepCounter)
            If .SettingCheckBox19.Enabled And .SettingCheckBox19.Checked Then se2 = se2 + TextTables.Column32(FormTextLoader.StepCounter)
            If .SettingCheckBox18.Enabled And .SettingCheckBox18.Checked Then se2 = se2 + TextTables.Column33(FormTextLoader.StepCounter)
            If .SettingCheckBox17.Enabled And .SettingCheckBox17.Checked Then se2 = se2 + TextTables.Column34(FormTextLoader.StepCounter)
            If .SettingCheckBox16.Enabled And .SettingCheckBox16.Checked Then se2 = se2 + TextTables.Column35(FormTextLoader.StepCounter)
            If .SettingCheckBox15.Enabled And .SettingCheckBox15.Checked Then se2 = se2 + TextTables.Column36(FormTextLoader.StepCounter)
            If .SettingCheckBox14.Enabled And .SettingCheckBox14.Checked Then se2 = se2 + TextTables.Column37(FormTextLoader.StepCounter)
            If .SettingCheckBox13.Enabled And .SettingCheckBox13.Checked Then se2 = se2 + TextTables.Column38(FormTextLoader.StepCounter)
            If .SettingCheckBox12.Enabled And .SettingCheckBox12.Checked Then se2 = se2 + TextTables.Column39(FormTextLoader.StepCounter)
            If .SettingCheckBox11.Enabled And .SettingCheckBox11.Checked Then se2 = se2 + TextTables.Column40(FormTextLoader.StepCounter)
            If .SettingCheckBox10.Enabled And .SettingCheckBox10.Checked Then se2 = se2 + TextTables.Column41(FormTextLoader.StepCounter)

            se2 = Replace(se2, TextTables.Column42(FormTextLoader.StepCounter), TextTables.Column43(FormTextLoader.StepCounter))
            se2 = Replace(se2, TextTables.Column44(FormTextLoader.StepCounter), TextTables.Column45(FormTextLoader.StepCounter))
            se2 = Replace(se2, TextTables.Column46(FormTextLoader.StepCounter), TextTables.Column47(FormTextLoader.StepCounter))

            ' SettingCheckBox10, 21 and 20 append Column41, Column30 and Column31, the texts
            ' DescribeSettings uses for MonthFlags(12), (1) and (2). When all three are checked,
            ' Column48 is removed and Column41 is replaced by Column49.
            If .SettingCheckBox10.Checked And .SettingCheckBox21.Checked And .SettingCheckBox20.Checked Then
                se2 = Replace(se2, TextTables.Column48(FormTextLoader.StepCounter), String.Empty)
                se2 = Replace(se2, TextTables.Column41(FormTextLoader.StepCounter), TextTables.Column49(FormTextLoader.StepCounter))
            End If
            ' The Column50 substitution runs after the step above, so it sees that step's output.
            se2 = Replace(se2, TextTables.Column50(FormTextLoader.StepCounter), StringResources.AllYearText(FormTextLoader.StepCounter))

            se2 = RTrim$(se2)
            If Right$(se2, 1) = StringTable2.GetText(643498903) Then
                se2 = Left$(se2, Len(se2) - 1)
            End If
            If se2 <> String.Empty Then
                ' The month part is prefixed with MonthsHeading between two copies of the same
                ' StringTable2 text and joined directly after the day part.
                se2 = StringTable2.GetText(643529776) & StringResources.MonthsHeading(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & se2
            End If

            .OutputTextBox.Text = se1 & se2
        End With
    End Sub

    ''' <summary>
    ''' Asks for confirmation by name, then removes Groups(se) by shifting the later profiles down
    ''' one slot and shrinking the array. Example: with 4 profiles, removing index 2 moves 3 to 2
    ''' and 4 to 3, leaving 3 profiles. Later profiles change index, so the list is rebuilt.
    ''' </summary>
    Public Sub RemoveSetting(ByVal se As Integer)
        Dim p As Integer

        If MsgBox(StringResources.DeletePromptStart(FormTextLoader.StepCounter) & StringTable2.GetText(643470996) & Scheduler._session.Groups(se).Name & StringTable2.GetText(643470984) & StringResources.DeletePromptEnd(FormTextLoader.StepCounter), _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question, ApplicationHost.GetForms().Hauptform.Text) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Removing the last profile needs no shift.
        If se < Scheduler._session.RuleGroupCount Then
            For p = se To Scheduler._session.RuleGroupCount - 1
                Scheduler._session.Groups(p) = Scheduler._session.Groups(p + 1)
            Next
        End If
        Scheduler._session.RuleGroupCount = Scheduler._session.RuleGroupCount - 1
        ' ReDim Preserve keeps indices 0 to the new count, dropping the last slot, which after the
        ' shift duplicates its neighbour.
        ReDim Preserve Scheduler._session.Groups(Scheduler._session.RuleGroupCount)
        RefreshSettingsList()
    End Sub

    ''' <summary>
    ''' Marks in covered every (row, month) cell that some profile in Groups covers, where rows 1-7
    ''' are Flags and rows 8 and 9 are FlagA and FlagB. It then adds fillers to
    ''' Scheduler._session.RuleGroups until all 108 cells are covered, going from broad to narrow:
    ''' whole year, four three-month seasons, then single months. At each scope it tries all rows,
    ''' rows 1-5, rows 6-7 and then single rows. A filler is added only when none of its cells is
    ''' covered yet, so no filler overlaps a profile or another filler.
    ''' </summary>
    Public Sub GenerateCombinations()
        '
        ' Create profiles for the day/month combinations no profile covers
        '
        Dim group, monthNo, dayNo, p, n As Integer
        Dim quarters(4, 3) As Integer
        Dim covered(9, 12) As Boolean
        Dim used As Boolean

        ' The filler list is rebuilt on every call; resetting the counter and the array drops
        ' fillers from earlier calls.
        Scheduler._session.ReservedCounter = 0
        ReDim Scheduler._session.RuleGroups(0)

        For p = 1 To Scheduler._session.RuleGroupCount
            With Scheduler._session.Groups(p)
                For monthNo = 1 To 12
                    For dayNo = 1 To 7
                        If .Flags(dayNo) And .MonthFlags(monthNo) Then
                            covered(dayNo, monthNo) = True
                        End If
                    Next
                    If .FlagA And .MonthFlags(monthNo) Then
                        covered(8, monthNo) = True
                    End If
                    If .FlagB And .MonthFlags(monthNo) Then
                        covered(9, monthNo) = True
                    End If
                Next
            End With
        Next

        ' With full coverage no filler is made, and the completion loop at the end runs zero
        ' times.
        If IsFullyCovered(covered) = False Then

            '
            ' all days, the whole year
            '
            used = False
            ' When no cell is covered, for example with no profiles at all, one filler takes every
            ' row and month and fills the grid, so each later stage ends at once.
            For monthNo = 1 To 12
                For dayNo = 1 To 9
                    If covered(dayNo, monthNo) Then used = True
                Next
            Next
            If used = False Then
                Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    ' Flags is sized to 9 here so rows 8 and 9 can be set; the completion loop at
                    ' the end moves them to FlagA and FlagB and cuts Flags back to 7.
                    ReDim .Flags(9)
                    ReDim .MonthFlags(12)
                    For dayNo = 1 To 9
                        .Flags(dayNo) = True
                    Next
                    For monthNo = 1 To 12
                        .MonthFlags(monthNo) = True
                    Next
                End With
                For monthNo = 1 To 12
                    For dayNo = 1 To 9
                        covered(dayNo, monthNo) = True
                    Next
                Next
            End If

            '
            ' days 1 - 5, the whole year
            '
            If IsFullyCovered(covered) = False Then
                ' Rows 1-5 get a whole-year filler only if none of those 60 cells is covered.
                used = False
                For monthNo = 1 To 12
                    For dayNo = 1 To 5
                        If covered(dayNo, monthNo) Then used = True
                    Next
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 1 To 5
                            .Flags(dayNo) = True
                        Next
                        For monthNo = 1 To 12
                            .MonthFlags(monthNo) = True
                        Next
                    End With
                    For monthNo = 1 To 12
                        For dayNo = 1 To 5
                            covered(dayNo, monthNo) = True
                        Next
                    Next
                End If
            End If

            '
            ' days 6 - 7, the whole year
            '
            If IsFullyCovered(covered) = False Then
                used = False
                For monthNo = 1 To 12
                    For dayNo = 6 To 7
                        If covered(dayNo, monthNo) Then used = True
                    Next
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 6 To 7
                            .Flags(dayNo) = True
                        Next
                        For monthNo = 1 To 12
                            .MonthFlags(monthNo) = True
                        Next
                    End With
                    For monthNo = 1 To 12
                        For dayNo = 6 To 7
                            covered(dayNo, monthNo) = True
                        Next
                    Next
                End If
            End If

            '
            ' single days, the whole year
            '
            For dayNo = 1 To 9
                ' Each row from 1 to 9 with no covered month gets a whole-year filler of its own.
                If IsFullyCovered(covered) Then Exit For
                used = False
                For monthNo = 1 To 12
                    If covered(dayNo, monthNo) Then used = True
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        .Flags(dayNo) = True
                        For monthNo = 1 To 12
                            .MonthFlags(monthNo) = True
                        Next
                    End With
                    For monthNo = 1 To 12
                        covered(dayNo, monthNo) = True
                    Next
                End If
            Next

            ' quarters(g, 1..3) lists three consecutive months per season, and the fourth season
            ' wraps the year as 12, 1, 2.
            quarters(1, 1) = 3
            quarters(1, 2) = 4
            quarters(1, 3) = 5
            quarters(2, 1) = 6
            quarters(2, 2) = 7
            quarters(2, 3) = 8
            quarters(3, 1) = 9
            quarters(3, 2) = 10
            quarters(3, 3) = 11
            quarters(4, 1) = 12
            quarters(4, 2) = 1
            quarters(4, 3) = 2

            '
            ' all days, per season
            '
            For group = 1 To 4
                ' A season-wide filler needs all 27 cells of its three months to be uncovered. For
                ' example, any covered row in April skips season 1 (months 3, 4, 5) and leaves it
                ' to narrower stages.
                If IsFullyCovered(covered) Then Exit For
                used = False
                For n = 1 To 3
                    For dayNo = 1 To 9
                        If covered(dayNo, quarters(group, n)) Then used = True
                    Next
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 1 To 9
                            .Flags(dayNo) = True
                        Next
                        For n = 1 To 3
                            .MonthFlags(quarters(group, n)) = True
                        Next
                    End With
                    For n = 1 To 3
                        For dayNo = 1 To 9
                            covered(dayNo, quarters(group, n)) = True
                        Next
                    Next
                End If
            Next

            '
            ' days 1 - 5, per season
            '
            For group = 1 To 4
                If IsFullyCovered(covered) Then Exit For
                used = False
                For n = 1 To 3
                    For dayNo = 1 To 5
                        If covered(dayNo, quarters(group, n)) Then used = True
                    Next
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 1 To 5
                            .Flags(dayNo) = True
                        Next
                        For n = 1 To 3
                            .MonthFlags(quarters(group, n)) = True
                        Next
                    End With
                    For n = 1 To 3
                        For dayNo = 1 To 5
                            covered(dayNo, quarters(group, n)) = True
                        Next
                    Next
                End If
            Next

            '
            ' days 6 - 7, per season
            '
            For group = 1 To 4
                If IsFullyCovered(covered) Then Exit For
                used = False
                For n = 1 To 3
                    For dayNo = 6 To 7
                        If covered(dayNo, quarters(group, n)) Then used = True
                    Next
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 6 To 7
                            .Flags(dayNo) = True
                        Next
                        For n = 1 To 3
                            .MonthFlags(quarters(group, n)) = True
                        Next
                    End With
                    For n = 1 To 3
                        For dayNo = 6 To 7
                            covered(dayNo, quarters(group, n)) = True
                        Next
                    Next
                End If
            Next

            '
            ' single days, per season
            '
            For group = 1 To 4
                ' Within each season, each row whose three months are all uncovered gets its own
                ' filler.
                For dayNo = 1 To 9
                    If IsFullyCovered(covered) Then Exit For
                    used = False
                    For n = 1 To 3
                        If covered(dayNo, quarters(group, n)) Then used = True
                    Next
                    If used = False Then
                        Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                        ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                            ReDim .Flags(9)
                            ReDim .MonthFlags(12)
                            .Flags(dayNo) = True
                            For n = 1 To 3
                                .MonthFlags(quarters(group, n)) = True
                            Next
                        End With
                        For n = 1 To 3
                            covered(dayNo, quarters(group, n)) = True
                        Next
                    End If
                Next
            Next

            '
            ' all days, per month
            '
            For monthNo = 1 To 12
                ' The per-month stages repeat the pattern for one month at a time: all rows, then
                ' rows 1-5, then rows 6-7.
                If IsFullyCovered(covered) Then Exit For
                used = False
                For dayNo = 1 To 9
                    If covered(dayNo, monthNo) Then used = True
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 1 To 9
                            .Flags(dayNo) = True
                        Next
                        .MonthFlags(monthNo) = True
                    End With
                    For dayNo = 1 To 9
                        covered(dayNo, monthNo) = True
                    Next
                End If
            Next

            '
            ' days 1 - 5, per month
            '
            For monthNo = 1 To 12
                If IsFullyCovered(covered) Then Exit For
                used = False
                For dayNo = 1 To 5
                    If covered(dayNo, monthNo) Then used = True
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 1 To 5
                            .Flags(dayNo) = True
                        Next
                        .MonthFlags(monthNo) = True
                    End With
                    For dayNo = 1 To 5
                        covered(dayNo, monthNo) = True
                    Next
                End If
            Next

            '
            ' days 6 - 7, per month
            '
            For monthNo = 1 To 12
                If IsFullyCovered(covered) Then Exit For
                used = False
                For dayNo = 6 To 7
                    If covered(dayNo, monthNo) Then used = True
                Next
                If used = False Then
                    Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                    ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                    With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        ReDim .Flags(9)
                        ReDim .MonthFlags(12)
                        For dayNo = 6 To 7
                            .Flags(dayNo) = True
                        Next
                        .MonthFlags(monthNo) = True
                    End With
                    For dayNo = 6 To 7
                        covered(dayNo, monthNo) = True
                    Next
                End If
            Next

            '
            ' single days, per month
            '
            For monthNo = 1 To 12
                For dayNo = 1 To 9
                    ' Exit For leaves only the inner loop, and each remaining month then exits at
                    ' once. Every other cell still uncovered gets a one-row, one-month filler, so
                    ' after this pass every cell is covered.
                    If IsFullyCovered(covered) Then Exit For
                    If covered(dayNo, monthNo) = False Then
                        Scheduler._session.ReservedCounter = Scheduler._session.ReservedCounter + 1
                        ReDim Preserve Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                        With Scheduler._session.RuleGroups(Scheduler._session.ReservedCounter)
                            ReDim .Flags(9)
                            ReDim .MonthFlags(12)
                            .Flags(dayNo) = True
                            .MonthFlags(monthNo) = True
                        End With
                        covered(dayNo, monthNo) = True
                    End If
                Next
            Next
        End If

        '
        ' fill in the added profiles
        '
        For p = 1 To Scheduler._session.ReservedCounter
            ' Each filler is completed into the shape of a saved profile: rows 8 and 9 become
            ' FlagA and FlagB, and Flags is cut to 0..7 before DescribeSettings reads it. FlagC is
            ' on, GroupId is -1 and Amount is 300.
            With Scheduler._session.RuleGroups(p)
                If .Flags(8) Then
                    .FlagA = True
                End If
                If .Flags(9) Then
                    .FlagB = True
                End If
                ' ReDim Preserve drops Flags(8) and Flags(9) after their values were copied into
                ' FlagA and FlagB.
                ReDim Preserve .Flags(7)
                .FlagC = True
                ' The name is built from the filler's own flags, so it lists the days and months
                ' the filler covers.
                .Name = DescribeSettings(Scheduler._session.RuleGroups(p))
                .GroupId = -1
                ReDim .Values(24)
                ReDim .ValueFlags(24)
                ' Hours 1-16 first get 0.042; the branch below either repeats this and sets hours
                ' 17-24, or replaces the whole array.
                For n = 1 To 16
                    .Values(n) = 0.042
                Next
                ' With no user profiles the shares are 16 × 0.042 + 8 × 0.041 = 1.0, matching the
                ' 42/41 slider defaults. Otherwise the filler takes the last profile's Values
                ' array, and since arrays are reference types, both then refer to the same array
                ' object.
                If Scheduler._session.RuleGroupCount = 0 Then
                    For n = 1 To 16
                        .Values(n) = 0.042
                    Next
                    For n = 17 To 24
                        .Values(n) = 0.041
                    Next
                Else
                    .Values = Scheduler._session.Groups(Scheduler._session.RuleGroupCount).Values
                End If
                .Amount = 300
            End With
        Next
    End Sub

    ''' <summary>
    ''' Builds a profile's display name from its stored Flags(1..7), FlagA, FlagB and
    ''' MonthFlags(1..12). It uses the same pieces, substitutions and trimming as UpdateOutputText
    ''' applies to the form's boxes. Flags needs indices up to 7 and MonthFlags up to 12.
    ''' </summary>
    Public Function DescribeSettings(ByVal xd As Scheduler.RuleGroup) As String

        Dim se1 As String = String.Empty
        Dim se2 As String = String.Empty

        If xd.Flags(1) = True Then se1 = se1 + TextTables.Column14(FormTextLoader.StepCounter)
        If xd.Flags(2) = True Then se1 = se1 + TextTables.Column15(FormTextLoader.StepCounter)
        If xd.Flags(3) = True Then se1 = se1 + TextTables.Column16(FormTextLoader.StepCounter)
        If xd.Flags(4) = True Then se1 = se1 + TextTables.Column17(FormTextLoader.StepCounter)
        If xd.Flags(5) = True Then se1 = se1 + TextTables.Column18(FormTextLoader.StepCounter)
        If xd.Flags(6) = True Then se1 = se1 + TextTables.Column19(FormTextLoader.StepCounter)
        If xd.Flags(7) = True Then se1 = se1 + TextTables.Column20(FormTextLoader.StepCounter)
        If xd.FlagA = True Then se1 = se1 + TextTables.Column21(FormTextLoader.StepCounter)
        If xd.FlagB = True Then se1 = se1 + TextTables.Column22(FormTextLoader.StepCounter)

        se1 = Replace(se1, TextTables.Column23(FormTextLoader.StepCounter), TextTables.Column24(FormTextLoader.StepCounter))
        se1 = Replace(se1, TextTables.Column25(FormTextLoader.StepCounter), TextTables.Column26(FormTextLoader.StepCounter))
        se1 = Replace(se1, TextTables.Column27(FormTextLoader.StepCounter), TextTables.Column28(FormTextLoader.StepCounter))

        se1 = RTrim$(se1)
        If Right$(se1, 1) = StringTable2.GetText(643498903) Then
            se1 = Left$(se1, Len(se1) - 1)
        End If
        If se1 <> String.Empty Then
            se1 = TextTables.Column29(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & se1
        End If


        '
        ' Find Month
        '
        If xd.MonthFlags(1) = True Then se2 = se2 + TextTables.Column30(FormTextLoader.StepCounter)
        If xd.MonthFlags(2) = True Then se2 = se2 + TextTables.Column31(FormTextLoader.StepCounter)
        If xd.MonthFlags(3) = True Then se2 = se2 + TextTables.Column32(FormTextLoader.StepCounter)
        If xd.MonthFlags(4) = True Then se2 = se2 + TextTables.Column33(FormTextLoader.StepCounter)
        If xd.MonthFlags(5) = True Then se2 = se2 + TextTables.Column34(FormTextLoader.StepCounter)
        If xd.MonthFlags(6) = True Then se2 = se2 + TextTables.Column35(FormTextLoader.StepCounter)
        If xd.MonthFlags(7) = True Then se2 = se2 + TextTables.Column36(FormTextLoader.StepCounter)
        If xd.MonthFlags(8) = True Then se2 = se2 + TextTables.Column37(FormTextLoader.StepCounter)
        If xd.MonthFlags(9) = True Then se2 = se2 + TextTables.Column38(FormTextLoader.StepCounter)
        If xd.MonthFlags(10) = True Then se2 = se2 + TextTables.Column39(FormTextLoader.StepCounter)
        If xd.MonthFlags(11) = True Then se2 = se2 + TextTables.Column40(FormTextLoader.StepCounter)
        If xd.MonthFlags(12) = True Then se2 = se2 + TextTables.Column41(FormTextLoader.StepCounter)

        se2 = Replace(se2, TextTables.Column42(FormTextLoader.StepCounter), TextTables.Column43(FormTextLoader.StepCounter))
        se2 = Replace(se2, TextTables.Column44(FormTextLoader.StepCounter), TextTables.Column45(FormTextLoader.StepCounter))
        se2 = Replace(se2, TextTables.Column46(FormTextLoader.StepCounter), TextTables.Column47(FormTextLoader.StepCounter))

        ' The winter step: when December, January and February are all set, Column48 is removed
        ' and December's piece becomes Column49 before the all-year substitution.
        If xd.MonthFlags(12) = True And xd.MonthFlags(1) = True And xd.MonthFlags(2) = True Then
            se2 = Replace(se2, TextTables.Column48(FormTextLoader.StepCounter), String.Empty)
            se2 = Replace(se2, TextTables.Column41(FormTextLoader.StepCounter), TextTables.Column49(FormTextLoader.StepCounter))
        End If
        se2 = Replace(se2, TextTables.Column50(FormTextLoader.StepCounter), StringResources.AllYearText(FormTextLoader.StepCounter))

        se2 = RTrim$(se2)
        If Right$(se2, 1) = StringTable2.GetText(643498903) Then
            se2 = Left$(se2, Len(se2) - 1)
        End If
        If se2 <> String.Empty Then
            se2 = StringTable2.GetText(643529776) & StringResources.MonthsHeading(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & se2
        End If

        DescribeSettings = se1 & se2

    End Function

    ''' <summary>
    ''' Rebuilds ListView3 with one row per profile in Groups, showing its index and name. It then
    ''' regenerates and lists the fillers and calls Scheduler.UpdateStatus.
    ''' </summary>
    Public Sub RefreshSettingsList()

        Dim se As Integer
        With ApplicationHost.GetForms().FLastgangGenerator.ListView3

            .Clear()
            .Columns.Clear()

            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True
            .Columns.Add(StringResources.NumberHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.NameHeader(FormTextLoader.StepCounter))
            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Left

            For se = 1 To Scheduler._session.RuleGroupCount
                ' When ModeCount differs from FormTextLoader.StepCounter, the index used by every
                ' text lookup here, each profile with FlagC set is loaded into the hidden details
                ' form. Its name is then rebuilt with UpdateOutputText from the current texts.
                ' This overwrites the details form's contents, and ModeCount itself is not changed
                ' here.
                If Scheduler._session.ModeCount <> FormTextLoader.StepCounter And Scheduler._session.Groups(se).FlagC = True Then
                    ShowSettings(Scheduler._session.Groups(se), se, False)
                    UpdateOutputText()
                    Scheduler._session.Groups(se).Name = ApplicationHost.GetForms().FLastgangGeneratorDetails.OutputTextBox.Text
                End If
                ' The item text is the profile's index in Scheduler._session.Groups.
                With .Items.Add(se)
                    .SubItems.Add(Scheduler._session.Groups(se).Name)
                End With
            Next

            ' A width of -2 makes the ListView size each column to fit both its header and its
            ' contents.
            .Columns(0).Width = -2
            .Columns(1).Width = -2

            ' No row is selected after the rebuild, so the two buttons are turned off.
            ApplicationHost.GetForms().FLastgangGenerator.Button2.Enabled = False
            ApplicationHost.GetForms().FLastgangGenerator.Button1.Enabled = False
            RefreshResultList()
            Scheduler.UpdateStatus()

        End With

    End Sub

    ''' <summary>
    ''' Regenerates the fillers with GenerateCombinations and lists each by its index in RuleGroups
    ''' and its name; Button5 is enabled only when at least one filler exists.
    ''' </summary>
    Public Sub RefreshResultList()
        Dim se As Integer

        GenerateCombinations()
        With ApplicationHost.GetForms().FLastgangGenerator.ListView22

            .Clear()
            .Columns.Clear()

            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True
            .Columns.Add(StringResources.NumberHeader(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.NameHeader(FormTextLoader.StepCounter))
            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Left

            For se = 1 To Scheduler._session.ReservedCounter
                With .Items.Add(se)
                    .SubItems.Add(Scheduler._session.RuleGroups(se).Name)
                End With
            Next

            .Columns(0).Width = -2
            .Columns(1).Width = -2

            ApplicationHost.GetForms().FLastgangGenerator.Button52.Enabled = False

            If (ApplicationHost.GetForms().FLastgangGenerator.ListView22.Items.Count > 0) Then
                ApplicationHost.GetForms().FLastgangGenerator.Button5.Enabled = True
            Else
                ApplicationHost.GetForms().FLastgangGenerator.Button5.Enabled = False

            End If

        End With

    End Sub

    ''' <summary>
    ''' Stops the profile in the dialog from claiming a (row, month) cell already held by another
    ''' profile. Cells held by others go into b, the dialog's checked rows into w and its checked
    ''' months into q. Each month is then disabled and unchecked where a checked row is taken, and
    ''' each row where a checked month is taken.
    ''' </summary>
    Public Sub ApplyEnabledStates()
        Dim i, n As Integer
        Dim b(9, 12), a(12), c(9) As Boolean
        Dim w(9), q(12) As Boolean
        Dim ctrol() As Control
        Dim pro As Integer
        Dim tal As Integer
        Dim nfra As Integer

        ' CaptionLabel.Text holds the index set by ShowSettings, and that profile is skipped so it
        ' does not block itself; a new profile has 0, which no stored index matches.
        pro = ApplicationHost.GetForms().FLastgangGeneratorDetails.CaptionLabel.Text
        For tal = 1 To Scheduler._session.RuleGroupCount
            If tal <> pro Then
                With Scheduler._session.Groups(tal)
                    ' b(row, month) is built just like covered in GenerateCombinations, with rows
                    ' 8 and 9 coming from FlagA and FlagB.
                    For n = 1 To 12
                        For i = 1 To 7
                            If .Flags(i) And .MonthFlags(n) Then
                                b(i, n) = True
                            End If
                        Next
                        If .FlagA = True And .MonthFlags(n) Then
                            b(8, n) = True
                        End If
                        If .FlagB = True And .MonthFlags(n) Then
                            b(9, n) = True
                        End If
                    Next
                End With
            End If
        Next

        '
        ' find values
        '
        For nfra = 1 To 7
            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471049) & nfra, True)
            ' A disabled day or month box counts as unchecked here and so never blocks anything;
            ' FlagA and FlagB are read whether enabled or not.
            If CType(ctrol(0), CheckBox).Enabled = True Then
                w(nfra) = CType(ctrol(0), CheckBox).Checked
            End If
        Next
        ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471032), True)
        w(8) = CType(ctrol(0), CheckBox).Checked
        ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471018), True)
        w(9) = CType(ctrol(0), CheckBox).Checked

        For i = 1 To 12
            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643491491) & Format$(i, StringTable2.GetText(643501568)), True)
            If CType(ctrol(0), CheckBox).Enabled = True Then
                q(i) = CType(ctrol(0), CheckBox).Checked
            End If
        Next


        ' a(month) turns False when another profile covers that month in any row checked here.
        ' Example: another profile holds row 1 in January, so with row 1 checked, January is
        ' disabled.
        For nfra = 1 To 12
            a(nfra) = True
            For i = 1 To 9
                If b(i, nfra) And w(i) Then
                    a(nfra) = False
                End If
            Next
        Next

        ' c(row) turns False when another profile covers that row in any month checked here. In
        ' the same example, checking January disables row 1, and if both were already checked,
        ' both are cleared.
        For i = 1 To 9
            c(i) = True
            For nfra = 1 To 12
                If b(i, nfra) And q(nfra) Then
                    c(i) = False
                End If
            Next
        Next

        '
        ' Weeks
        '
        For i = 1 To 7
            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471049) & i, True)
            ' Each box is unchecked before it is disabled, so a disabled box is never left
            ' checked.
            If c(i) = False Then
                CType(ctrol(0), CheckBox).Checked = False
            End If
            CType(ctrol(0), CheckBox).Enabled = c(i)
        Next
        If c(8) = False Then
            ApplicationHost.GetForms().FLastgangGeneratorDetails.SettingCheckBox1.Checked = False
        End If
        ApplicationHost.GetForms().FLastgangGeneratorDetails.SettingCheckBox1.Enabled = c(8)

        If c(9) = False Then
            ApplicationHost.GetForms().FLastgangGeneratorDetails.SettingCheckBox22.Checked = False
        End If
        ApplicationHost.GetForms().FLastgangGeneratorDetails.SettingCheckBox22.Enabled = c(9)

        '
        ' Months
        '
        For i = 1 To 12
            ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643491491) & Format$(i, StringTable2.GetText(643501568)), True)
            If a(i) = False Then
                CType(ctrol(0), CheckBox).Checked = False
            End If
            CType(ctrol(0), CheckBox).Enabled = a(i)
        Next

    End Sub

    ''' <summary>
    ''' Returns True only when every cell h(1..9, 1..12) is True, stopping at the first False; row 0
    ''' and column 0 are never looked at.
    ''' </summary>
    Public Function IsFullyCovered(ByVal h(,) As Boolean) As Boolean
        Dim i As Integer
        Dim kj As Integer
        For kj = 1 To 12
            For i = 1 To 9
                If h(i, kj) = False Then IsFullyCovered = False : Exit Function
            Next
        Next
        IsFullyCovered = True
    End Function

    ''' <summary>
    ''' Restores the default hour shares: hours 1-16 at 42 and 17-24 at 41, a sum of 1000. It
    ''' refreshes labels and slider range through RebalanceSliders, and clears every hour box with a
    ''' fresh tooltip.
    ''' </summary>
    Public Sub ResetSliders()
        Dim ctrolCheck() As Control = New Control(0) {}
        Dim ctrol() As Control = New Control(0) {}
        Dim n As Integer
        Dim i As Integer

        With ApplicationHost.GetForms().FLastgangGeneratorDetails
            ' Scheduler._updatingUi is False while the sliders and hour boxes are rewritten and is
            ' set True again before the last RebalanceSliders call.
            Scheduler._updatingUi = False

            For n = 1 To 16
                ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & n, True)
                CType(ctrol(0), TrackBar).Value = 42
            Next

            For n = 17 To 24
                ctrol = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471083) & n, True)
                CType(ctrol(0), TrackBar).Value = 41
            Next

            ' The defaults already sum to 1000, so both adjusting loops are skipped and the call
            ' only rewrites the labels and the sliders' Maximum for the current amount.
            RebalanceSliders(1, .InputTextBox.Text)

            For i = 1 To 24
                ctrolCheck = ApplicationHost.GetForms().FLastgangGeneratorDetails.Controls.Find(StringTable2.GetText(643471064) & i, True)
                ApplicationHost.GetForms().FLastgangGeneratorDetails.HintToolTip.SetToolTip(CType(ctrolCheck(0), CheckBox), _
                StringResources.HourTipStart(FormTextLoader.StepCounter) & (i - 1) & StringTable2.GetText(643501715) & i & StringResources.HourTipEnd(FormTextLoader.StepCounter))
                CType(ctrolCheck(0), CheckBox).Checked = False
            Next
            Scheduler._updatingUi = True

            ' This second call comes after the hour boxes are cleared and the flag is set again;
            ' the sum is still 1000, so values stay and labels and Maximum are written again.
            RebalanceSliders(1, .InputTextBox.Text)

        End With
    End Sub
End Module
