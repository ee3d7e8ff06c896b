''' <summary>
''' Drives the main form through steps 0 to 5, with the current one held in Utilities2.CurrentStep.
''' ChangeStep checks the target step through FormValidation, then either reports what blocks the
''' move or commits the data of the step being left, stores the new step and calls ShowCurrentStep,
''' which runs the matching view method and, for steps 0 to 3, that step's validator. The view
''' methods write a hint into TextBox12 from LookupTable, using the step number as row and
''' FormTextLoader.StepCounter as column. PrepareCalculation, the step 5 view, also builds the
''' period table in Utilities2.MonthLengths and loads the plant data, and ShowMissingItemsDialog
''' lists up to five entries from Utilities2.Footers or Headers.
''' </summary>
Module ViewStateManager

#Region "MainSelectionView"

    ''' <summary>
    ''' Refreshes the profile list before touching the form. Button10 and Button112 are enabled only
    ''' while Gebaeudeliste has at least one selected item, and at step 0 Button4, Button5 and the
    ''' progress bar are hidden.
    ''' </summary>
    Public Sub ApplySelectionState()
        Dim mainf As Hauptform
        ProfileStore.RefreshList(True)

        mainf = ApplicationHost.GetForms().Hauptform()
        mainf.Button5().Visible = False
        mainf.Button4().Visible = False
        mainf.ToolStripProgressBar1().Visible = False

        mainf.TextBox12().Text = LookupTableLoader.LookupTable(0, FormTextLoader.StepCounter)

        If mainf.Gebaeudeliste().SelectedItems.Count > 0 Then
            mainf.button10().Enabled = True
            mainf.Button112().Enabled = True
        Else
            mainf.button10().Enabled = False
            mainf.Button112().Enabled = False
        End If
        mainf = Nothing
    End Sub

    ''' <summary>
    ''' Steps 1 to 3 share this layout, with Button4 and Button5 shown and the progress bar hidden;
    ''' the three methods differ only in the LookupTable row.
    ''' </summary>
    Public Sub ShowStepOneView()
        Dim mainf As Hauptform

        mainf = ApplicationHost.GetForms().Hauptform()
        mainf.Button5().Visible = True
        mainf.Button4().Visible = True
        mainf.ToolStripProgressBar1().Visible = False
        mainf.TextBox12().Text = LookupTableLoader.LookupTable(1, FormTextLoader.StepCounter)
        mainf = Nothing
    End Sub

    Public Sub ShowStepTwoView()
        Dim mainf As Hauptform

        mainf = ApplicationHost.GetForms().Hauptform()
        mainf.Button5().Visible = True
        mainf.Button4().Visible = True
        mainf.ToolStripProgressBar1().Visible = False
        mainf.TextBox12().Text = LookupTableLoader.LookupTable(2, FormTextLoader.StepCounter)
        mainf = Nothing
    End Sub

    Public Sub ShowStepThreeView()
        Dim mainf As Hauptform

        mainf = ApplicationHost.GetForms().Hauptform()
        mainf.Button5().Visible = True
        mainf.Button4().Visible = True
        mainf.ToolStripProgressBar1().Visible = False
        mainf.TextBox12().Text = LookupTableLoader.LookupTable(3, FormTextLoader.StepCounter)
        mainf = Nothing
    End Sub

    ''' <summary>
    ''' With invisible False this sets up the step 4 view; with True it leaves the controls alone.
    ''' Utilities2.ResetMainForm runs in both cases.
    ''' </summary>
    Public Sub ApplyViewVisibility(ByVal invisible As Boolean)
        Dim mainf As Hauptform

        mainf = ApplicationHost.GetForms().Hauptform()

        If Not invisible Then
            mainf.Button5().Visible = True
            mainf.Button4().Visible = True
            mainf.ToolStripProgressBar1().Visible = False
            mainf.TextBox12().Text = LookupTableLoader.LookupTable(4, FormTextLoader.StepCounter)
        End If
        mainf = Nothing

        Utilities2.ResetMainForm()

    End Sub

    Public Sub PrepareCalculation()
        Dim sommergefunden As Boolean
        Dim wintergefunden As Boolean
        Dim anlagegefunden As Boolean
        Dim DateTemp As Date
        Dim newDate As Date
        Dim i As Integer
        Dim j As Integer
        Dim mainf As Hauptform

        ' All three flags are cleared first so they reflect only the units of the current
        ' portfolio; with no units they all stay False.
        FormDataStore.Parameters(0).EnableAux3 = False
        FormDataStore.Parameters(0).EnableAux2 = False
        FormDataStore.Parameters(0).EnableAux4 = False

        ' EnableAux3 marks a group 3 unit, EnableAux2 a group 1 unit, and EnableAux4 both together.
        For i = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            If CALDEFEN_Anlagen.CurrentPortfolio.anlagen(i).gruppe = 3 Then
                FormDataStore.Parameters(0).EnableAux3 = True
            End If
            If CALDEFEN_Anlagen.CurrentPortfolio.anlagen(i).gruppe = 1 Then
                FormDataStore.Parameters(0).EnableAux2 = True
            End If
        Next

        If FormDataStore.Parameters(0).EnableAux3 And FormDataStore.Parameters(0).EnableAux2 Then
            FormDataStore.Parameters(0).EnableAux4 = True
        End If

        mainf = ApplicationHost.GetForms().Hauptform()

        FormDataStore.ReadFormOptions()

        ' Both branches compute HourOffset. In simple view an offset above 1 is reported, then the
        ' offset is forced to 1 and the start date to 1 January of SelectedYear, which is also
        ' pushed into dateTimePicker1.
        If mainf.ChkSimpleView().Checked = False Then
            FormDataStore.ComputeHourOffset()
        Else
            FormDataStore.ComputeHourOffset()

            ' Meldung des Startzeitunterschieds
            If FormDataStore.HourOffset > 1 Then
                MsgBox(StringResources.MessageTable058(FormTextLoader.StepCounter) & StringResources.MessageTable059(FormTextLoader.StepCounter) & FormDataStore.SelectedYear & StringResources.MessageTable060(FormTextLoader.StepCounter), MsgBoxStyle.Information, ApplicationHost.GetForms().Hauptform().Text)
            End If

            FormDataStore.HourOffset = 1
            FormDataStore.Parameters(0).StartDate = DateSerial(CInt(CStr(FormDataStore.SelectedYear)), 1, 1)
            ApplicationHost.GetForms().Hauptform().dateTimePicker1().Value = FormDataStore.Parameters(0).StartDate
        End If

        ' StatusCode is the number of periods: the ComboBox1 index plus one, and one more when the
        ' start is shifted outside simple view. For example, index 1 with HourOffset 2001 gives 3,
        ' while index 1 in simple view gives 2.
        If mainf.ChkSimpleView().Checked = False And FormDataStore.HourOffset > 1 Then
            Utilities2.StatusCode = CByte(mainf.ComboBox1().SelectedIndex + 2)
        Else
            Utilities2.StatusCode = CByte(mainf.ComboBox1().SelectedIndex + 1)
        End If

        ReDim Utilities2.MonthLengths(Utilities2.StatusCode)

        ' Select Case takes the first matching case, so with StatusCode 1 only Case 1 runs. With
        ' StatusCode 3 and HourOffset 2001 the lengths are 6760, 8760 and 2000, together 17520,
        ' two 8760-hour years; with HourOffset 1 the last period would be 0 and is set to 8760
        ' instead.
        For j = 1 To Utilities2.StatusCode
            Select Case j
                Case 1
                    Utilities2.MonthLengths(j) = 8760 - FormDataStore.HourOffset + 1
                Case Utilities2.StatusCode
                    Utilities2.MonthLengths(j) = FormDataStore.HourOffset - 1
                    If Utilities2.MonthLengths(j) = 0 Then
                        Utilities2.MonthLengths(j) = 8760
                    End If
                Case Else
                    Utilities2.MonthLengths(j) = 8760
            End Select

        Next

        ' SelectionListView is emptied and ConfirmButton and Button23 start disabled before the
        ' heat pumps are loaded.
        mainf.Button5().Visible = False
        mainf.Button4().Visible = True
        mainf.ToolTip1().SetToolTip(mainf.button32(), StringResources.MessageTable061(FormTextLoader.StepCounter) & StringTable2.chy(643529776) & FormDataStore.Parameters(0).SystemType & StringTable2.chy(643529776) & StringResources.MessageTable062(FormTextLoader.StepCounter))
        mainf.ToolStripProgressBar1().Visible = False
        mainf.SelectionListView().Items.Clear()
        mainf.ConfirmButton().Enabled = False
        mainf.Button23().Enabled = False
        mainf.button32().Text = StringResources.MessageTable063(FormTextLoader.StepCounter)

        DateTemp = Now
        MWP_Anlagen.LoadHeatPumps(True, True)
        newDate = Now


        ' If no part type is marked beruecksichtigt after loading, the first one is marked, so at
        ' least one type is considered; this relies on PartTypes(1) existing.
        For i = 1 To MWP_Anlagen.PartTypeCount
            If MWP_Anlagen.PartTypes(i).beruecksichtigt Then
                anlagegefunden = True
                Exit For
            End If
        Next

        If Not anlagegefunden Then
            MWP_Anlagen.PartTypes(1).beruecksichtigt = True
        End If


        ' Unit counts are recalculated before the list views are filled.
        ManufacturerList.RecalculateUnitCounts()
        AnlagenView.FillAnlagenListView()
        ManufacturerList.FillListView()

        ' Design bestimmen
        For i = 1 To MWP_Anlagen.HeatPumpCount
            ' Pumps with projektnummer -1 or lower are ignored. The first remaining pump that is
            ' not a vorlage sets sommergefunden and ends the scan; vorlage pumps only set
            ' wintergefunden, so the scan goes on past them.
            If MWP_Anlagen.HeatPumps(i).projektnummer > -1 Then
                If Not MWP_Anlagen.HeatPumps(i).vorlage Then
                    sommergefunden = True

                    Exit For
                Else
                    wintergefunden = True

                End If
            End If
        Next

        ' Design einstellen
        If sommergefunden Then
            ' Exactly one of the three options ends up checked: a non-vorlage match wins over
            ' vorlage matches, and the third option is used only when no pump qualified.
            ApplicationHost.GetForms().Hauptform().__nac7f599b17ec18f2d8bde4f9().Checked = True
        Else
            If wintergefunden Then
                ApplicationHost.GetForms().Hauptform().__n81c53efe04cf75ecc62d2cba().Checked = True
            Else
                If Not sommergefunden And Not wintergefunden Then
                    ApplicationHost.GetForms().Hauptform().__n8d0c59d6c005263ea312d4c7().Checked = True
                End If
            End If
        End If

        ' HeatingMode picks how the schedule is prepared. Any other value leaves the schedule as it is.
        Select Case FormDataStore.Parameters(0).HeatingMode
            Case 0
                CashflowLoader.BuildSchedule()
            Case 1
                CashflowLoader.InitializeDefaults(FormDataStore.Parameters(0).OutdoorTempOffset)
            Case 2
                CashflowLoader.ClearSchedule()
        End Select

        ' Arrays are initialised only after the HeatingMode case above has prepared the schedule.
        FormDataStore.InitializeArrays()

        mainf.TextBox12().Text = LookupTableLoader.LookupTable(5, FormTextLoader.StepCounter)


        mainf = Nothing

        ' Portfolio actions 2 and 3 run last, in this order, after all the form setup above.
        CALDEFEN_Anlagen.ApplyPortfolioAction(2)

        CALDEFEN_Anlagen.ApplyPortfolioAction(3)

    End Sub

    ''' <summary>
    ''' Returns True only when the step actually changes. A negative target, the current step or any
    ''' call while PlantAnalysis._calculating is set returns False with nothing changed; a target
    ''' above 5 matches no case below and is refused through the message path.
    ''' </summary>
    Public Function ChangeStep(ByVal NewTab As Integer) As Boolean
        Dim errorstring As Boolean

        ChangeStep = False

        If NewTab < 0 Then
            Exit Function
        End If

        If Utilities2.CurrentStep = NewTab Then
            Exit Function
        End If

        If PlantAnalysis._calculating Then
            Exit Function
        End If

        ' errorstring True here means the move is allowed. VB's And does not short-circuit, so
        ' every validator listed for a target runs even after one has returned False.
        Select Case NewTab
            Case 0
                If CBool(FormValidation.CheckEnabledState(False)) Then
                    errorstring = True
                End If
            Case 1
                If CBool(FormValidation.ApplyDisplayState(False) And FormValidation.CheckEnabledState(False)) Then
                    errorstring = True
                End If
            Case 2
                If CBool(FormValidation.ApplyDisplayState(False) And FormValidation.CheckEnabledState(False)) Then
                    errorstring = True
                End If
            Case 3
                If CBool(FormValidation.CheckEnabledState(False)) Then
                    errorstring = True
                End If
            Case 4
                If CBool(FormValidation.CheckEnabledState(False)) Then
                    errorstring = True
                End If

            Case 5
                If CBool(FormValidation.ApplyDisplayState(False) And FormValidation.ValidateInputs(False) And FormValidation.UpdateImportButtons(True) And FormValidation.ValidateOptions(False) And FormValidation.CheckEnabledState(False)) Then

                    ' Step 5 also needs SyncUsageRecord to succeed; when it fails, the move is
                    ' refused although every validator passed.
                    If UsageStore.SyncUsageRecord() Then
                        errorstring = True
                    Else
                        errorstring = False
                    End If

                End If

        End Select

        If Not errorstring Then

            ' When refused, the step being left is validated with True, and step 5 has no case
            ' here. If Footers(1) and Headers(1) are both empty, the ElseIf chain names only the
            ' first tab, 0 to 4, whose check fails; otherwise the missing-items dialog is shown.
            Select Case Utilities2.CurrentStep
                Case 0
                    FormValidation.ApplyDisplayState(True)
                Case 1
                    FormValidation.ValidateInputs(True)
                Case 2
                    FormValidation.UpdateImportButtons(True)
                Case 3
                    FormValidation.ValidateOptions(True)
                Case 4
                    FormValidation.CheckEnabledState(True)
            End Select

            If Utilities2.Footers(1) = String.Empty And Utilities2.Headers(1) = String.Empty Then
                If FormValidation.ApplyDisplayState(False) = False Then
                    MsgBox(StringResources.MessageTable064(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & ApplicationHost.GetForms().Hauptform().TabControl1().TabPages(0).Text & StringTable2.chy(643478403), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                ElseIf FormValidation.ValidateInputs(False) = False Then
                    MsgBox(StringResources.MessageTable064(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & ApplicationHost.GetForms().Hauptform().TabControl1().TabPages(1).Text & StringTable2.chy(643478403), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                ElseIf FormValidation.UpdateImportButtons(False) = False Then
                    MsgBox(StringResources.MessageTable064(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & ApplicationHost.GetForms().Hauptform().TabControl1().TabPages(2).Text & StringTable2.chy(643478403), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                ElseIf FormValidation.ValidateOptions(False) = False Then
                    MsgBox(StringResources.MessageTable064(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & ApplicationHost.GetForms().Hauptform().TabControl1().TabPages(3).Text & StringTable2.chy(643478403), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                ElseIf FormValidation.CheckEnabledState(False) = False Then
                    MsgBox(StringResources.MessageTable064(FormTextLoader.StepCounter) & StringTable2.chy(643501428) & ApplicationHost.GetForms().Hauptform().TabControl1().TabPages(4).Text & StringTable2.chy(643478403), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                End If
            Else
                ShowMissingItemsDialog()
            End If

        Else

            ' When allowed, the data of the step being left is committed: step 1 form values and
            ' step 3 options are read only if their checks pass, and leaving step 5 runs portfolio
            ' action 1 and reloads the heat pumps. Leaving step 0 or 4 commits nothing here.
            Select Case Utilities2.CurrentStep
                Case 1
                    If CBool(FormValidation.ValidateInputs(False)) Then
                        FormDataStore.ReadFormValues()
                    End If

                Case 2
                    If CBool(FormValidation.UpdateImportButtons(True)) Then
                        FormDataStore.Noop()
                    End If

                Case 3
                    If CBool(FormValidation.ValidateOptions(True)) Then
                        FormDataStore.ReadFormOptions()
                    End If

                Case 5
                    CALDEFEN_Anlagen.ApplyPortfolioAction(1)


                    MWP_Anlagen.LoadHeatPumps(False, False)


            End Select

            ' CurrentStep must be set before ShowCurrentStep, which builds the view from it.
            Utilities2.CurrentStep = CByte(NewTab)

            ChangeStep = True

            ShowCurrentStep()

        End If
    End Function

    ''' <summary>
    ''' Each view method for steps 0 to 3 is followed by that step's validator; steps 4 and 5 run
    ''' only their view method, and a value above 5 changes nothing.
    ''' </summary>
    Public Sub ShowCurrentStep()
        Select Case Utilities2.CurrentStep
            Case 0
                ApplySelectionState()
                FormValidation.ApplyDisplayState(False)

            Case 1
                ShowStepOneView()
                FormValidation.ValidateInputs(False)

            Case 2
                ShowStepTwoView()
                FormValidation.UpdateImportButtons(True)

            Case 3
                ShowStepThreeView()
                FormValidation.ValidateOptions(False)

            Case 4
                ApplyViewVisibility(False)

            Case 5
                PrepareCalculation()

        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Shows up to five entries on the numbered controls, after clearing and hiding all five.
    ''' Non-empty Footers entries are packed into consecutive controls; Headers are used, under a
    ''' different title, only when no footer entry is set. Both arrays are read from index 1, so
    ''' index 0 is never shown.
    ''' </summary>
    Public Sub ShowMissingItemsDialog()
        Dim index As Integer

        For index = 1 To 5
            ApplicationHost.GetForms().MissingItemsDialog().Controls(StringTable2.chy(643494333) & index).Text = String.Empty
            ApplicationHost.GetForms().MissingItemsDialog().Controls(StringTable2.chy(643494333) & index).Visible = False
        Next

        Dim counter As Integer
        counter = 0

        For index = 1 To UBound(Utilities2.Footers)

            If Not Utilities2.Footers(index) = String.Empty Then
                counter = counter + 1
                ApplicationHost.GetForms().MissingItemsDialog().Controls(StringTable2.chy(643494333) & counter).Text = Utilities2.Footers(index)
                ApplicationHost.GetForms().MissingItemsDialog().Controls(StringTable2.chy(643494333) & counter).Visible = True
                If counter = 5 Then Exit For
            End If
        Next

        If counter > 0 Then
            ApplicationHost.GetForms().MissingItemsDialog().Text = StringResources.MessageTable065(FormTextLoader.StepCounter)
        Else
            ApplicationHost.GetForms().MissingItemsDialog().Text = StringResources.MessageTable066(FormTextLoader.StepCounter)

            For index = 1 To UBound(Utilities2.Headers)

                If Not Utilities2.Headers(index) = String.Empty Then
                    counter = counter + 1
                    ApplicationHost.GetForms().MissingItemsDialog().Controls(StringTable2.chy(643494333) & counter).Text = Utilities2.Headers(index)
                    ApplicationHost.GetForms().MissingItemsDialog().Controls(StringTable2.chy(643494333) & counter).Visible = True
                    If counter = 5 Then Exit For
                End If
            Next
        End If

        ' The dialog grows 40 pixels per shown entry: three entries give a height of 203 and an OK
        ' button top of 138, and none give 83 and 18.
        ApplicationHost.GetForms().MissingItemsDialog().Height = counter * 40 + 83
        ApplicationHost.GetForms().MissingItemsDialog().OkButton().Top = ApplicationHost.GetForms().MissingItemsDialog().Height - 65
        ApplicationHost.GetForms().MissingItemsDialog().ShowDialog()

    End Sub
End Module
