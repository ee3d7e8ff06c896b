''' <summary>
''' Moves heating detail settings between the current MSenken profile and the FHeizwaerme_Details
''' dialog, and keeps a text summary on FWaermeSynth in step. LoadHeatingDetails copies profile
''' fields into the controls and opens the dialog. SaveHeatingDetails validates the peak value,
''' writes the controls back and rebuilds the summary, while ResetHeatingDefaults refills the shares
''' from the building type. UpdateBaseLoadEnergy derives the figure in Label15, which is the lower
''' bound SaveHeatingDetails enforces.
''' </summary>
Module HeatingActions
  Public Sub SaveHeatingDetails()
    With ApplicationHost.GetForms.FHeizwaerme_Details
      ' An entered peak value is accepted only if it is numeric and strictly above the figure in
      ' Label15; otherwise control jumps to Fehler before any profile field is written, so the
      ' profile stays unchanged and the dialog is not hidden.
      If .GetRadioButton5().Checked = True Then
        If IsNumeric(.GetTextBox5().Text) Then
          If IsNumeric(.GetLabel15().Text) AndAlso CDbl(.GetTextBox5().Text) > CDbl(.GetLabel15().Text) Then
            MSenken.CurrentProfile.heiz_detail_spitzlast_abso = .GetTextBox5().Text
          Else
            GoTo Fehler
          End If
        Else
          GoTo Fehler
        End If
      Else
        ' Zero means no peak value: LoadHeatingDetails then selects the other radio button and
        ' BuildHeatingSummary leaves the peak part out.
        MSenken.CurrentProfile.heiz_detail_spitzlast_abso = 0.0
      End If
      MSenken.CurrentProfile.heiz_detail_grundlast_proz = .GetTrackBar4().Value
      MSenken.CurrentProfile.heiz_detail_anteil_nt = .GetTrackBar1().Value
      MSenken.CurrentProfile.heiz_detail_anteil_mt = .GetTrackBar2().Value
      MSenken.CurrentProfile.heiz_detail_anteil_ht = .GetTrackBar3().Value
      MSenken.CurrentProfile.heiz_detail_anteil_strom = .GetTrackBar5().Value
      ' Rebuilt before hiding so FWaermeSynth already shows the saved values when the dialog
      ' returns.
      BuildHeatingSummary()
      .Hide()
    End With
    Exit Sub

Fehler:
    MsgBox(StringTable2.GetText(643493443), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
  End Sub

  Public Sub LoadHeatingDetails()
    With ApplicationHost.GetForms.FHeizwaerme_Details
      If MSenken.CurrentProfile.heiz_detail_spitzlast_abso > 0 Then
        .GetRadioButton5().Checked = True
      Else
        .GetRadioButton6().Checked = True
      End If
      .GetTextBox5().Text = Format(MSenken.CurrentProfile.heiz_detail_spitzlast_abso, StringTable2.GetText(643530951))
      .GetTextBox5().Enabled = .GetRadioButton5().Checked
      .GetTrackBar4().Value = MSenken.CurrentProfile.heiz_detail_grundlast_proz
      .GetLabel14().Text = Format(.GetTrackBar4().Value / 100.0, StringTable2.GetText(643530957))
      ' Must follow the TrackBar4 assignment, because it reads that track bar to compute Label15.
      UpdateBaseLoadEnergy()
      .GetTrackBar1().Value = MSenken.CurrentProfile.heiz_detail_anteil_nt
      .GetTrackBar2().Value = MSenken.CurrentProfile.heiz_detail_anteil_mt
      .GetTrackBar3().Value = MSenken.CurrentProfile.heiz_detail_anteil_ht
      .GetTrackBar5().Value = MSenken.CurrentProfile.heiz_detail_anteil_strom
      .GetLabel7().Text = CStr(MSenken.CurrentProfile.heiz_detail_anteil_nt) & StringTable2.GetText(643547678)
      .GetLabel8().Text = CStr(MSenken.CurrentProfile.heiz_detail_anteil_mt) & StringTable2.GetText(643547678)
      .GetLabel9().Text = CStr(MSenken.CurrentProfile.heiz_detail_anteil_ht) & StringTable2.GetText(643547678)
      .GetLabel1().Text = CStr(MSenken.CurrentProfile.heiz_detail_anteil_strom) & StringTable2.GetText(643547678)
      .ShowDialog()
    End With
  End Sub

  Public Sub BuildHeatingSummary()
    ' One fragment is appended per field above zero, so zero fields are omitted and an all-zero
    ' profile leaves the help link text empty.
    Dim neu As String = String.Empty
    If MSenken.CurrentProfile.heiz_detail_spitzlast_abso > 0 Then
      neu = neu & StringTable.TextTable381(FormTextLoader.StepCounter) & StringTable2.GetText(643507085) & Format(MSenken.CurrentProfile.heiz_detail_spitzlast_abso, StringTable2.GetText(643530951)) & StringTable2.GetText(643493383)
    End If
    If MSenken.CurrentProfile.heiz_detail_grundlast_proz > 0 Then
      neu = neu & StringTable2.GetText(643493627) & CStr(MSenken.CurrentProfile.heiz_detail_grundlast_proz) & StringTable2.GetText(643493605)
    End If
    If MSenken.CurrentProfile.heiz_detail_anteil_nt > 0 Then
      neu = neu & StringTable2.GetText(643493598) & CStr(MSenken.CurrentProfile.heiz_detail_anteil_nt) & StringTable2.GetText(643493605)
    End If
    If MSenken.CurrentProfile.heiz_detail_anteil_mt > 0 Then
      neu = neu & StringTable2.GetText(643493564) & CStr(MSenken.CurrentProfile.heiz_detail_anteil_mt) & StringTable2.GetText(643493605)
    End If
    If MSenken.CurrentProfile.heiz_detail_anteil_ht > 0 Then
      neu = neu & StringTable2.GetText(643493539) & CStr(MSenken.CurrentProfile.heiz_detail_anteil_ht) & StringTable2.GetText(643493605)
    End If
    If MSenken.CurrentProfile.heiz_detail_anteil_strom > 0 Then
      neu = neu & StringTable2.GetText(643493510) & CStr(MSenken.CurrentProfile.heiz_detail_anteil_strom) & StringTable2.GetText(643493605)
    End If

    ApplicationHost.GetForms.FWaermeSynth.HelpLink().Text = neu
  End Sub

  Public Sub ResetHeatingDefaults()
    MSenken.CurrentProfile.heiz_detail_spitzlast_abso = 0.0
    MSenken.CurrentProfile.heiz_detail_grundlast_proz = 0
    ' The four shares are copied from the BuildingTypes entry chosen by gebaeudeart, which must be
    ' a valid index there.
    MSenken.CurrentProfile.heiz_detail_anteil_ht = DemandCalculator.BuildingTypes(MSenken.CurrentProfile.gebaeudeart).HeatingShare
    MSenken.CurrentProfile.heiz_detail_anteil_mt = DemandCalculator.BuildingTypes(MSenken.CurrentProfile.gebaeudeart).HotWaterShare
    MSenken.CurrentProfile.heiz_detail_anteil_nt = DemandCalculator.BuildingTypes(MSenken.CurrentProfile.gebaeudeart).CoolingShare
    MSenken.CurrentProfile.heiz_detail_anteil_strom = DemandCalculator.BuildingTypes(MSenken.CurrentProfile.gebaeudeart).VentilationShare

    BuildHeatingSummary()
  End Sub

  Public Sub UpdateBaseLoadEnergy()
    Dim rest(12) As Long
    Dim verteilung As Long = 999999999

    If IsNumeric(ApplicationHost.GetForms.FWaermeSynth.SeasonLabel().Text) Then
      ' Floors to one decimal and clamps at zero: a season value of 10000 with the track bar at 30
      ' gives 10000/8760*30/100 = 0.342, times 10 floored to 3, divided by 10 to 0.3.
      ApplicationHost.GetForms.FHeizwaerme_Details.GetLabel15().Text = Format(Math.Max(0.0, Math.Floor(CLng(ApplicationHost.GetForms.FWaermeSynth.SeasonLabel().Text) / 8760.0 * ApplicationHost.GetForms.FHeizwaerme_Details.GetTrackBar4().Value / 100.0 * 10.0) / 10.0), StringTable2.GetText(643490148))
    Else
      ' An empty label makes every peak value fail the IsNumeric check in SaveHeatingDetails.
      ApplicationHost.GetForms.FHeizwaerme_Details.GetLabel15().Text = String.Empty
    End If
  End Sub
End Module
