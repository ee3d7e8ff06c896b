''' <summary>
''' Backs a consumption helper dialog. FillConsumptionList fills the fuel combo box with PriceTable
''' records flagged ShowInConsumption and opens the dialog modally. ShowConsumptionResult recomputes
''' the result from the chosen fuel and the two value boxes, and TransferConsumptionResult copies
''' that result into WattBox on FWaermeSynth.
''' </summary>
Module ConsumptionActions
  Public Sub TransferConsumptionResult()
    ApplicationHost.GetForms.FWaermeSynth.WattBox().Text = ApplicationHost.GetForms.FHilfsrechner_Verbrauch.GetResultTextBox().Text
  End Sub

  Public Sub FillConsumptionList()
    Dim suchindex As Integer
    Dim anzeigen As FHilfsrechner_Verbrauch = ApplicationHost.GetForms.FHilfsrechner_Verbrauch
    anzeigen.GetFuelComboBox().Items.Clear()

    For suchindex = 1 To PriceTable.RecordCount
      If PriceTable.Records(suchindex).ShowInConsumption = True Then
        anzeigen.GetFuelComboBox().Items.Add(PriceTable.Records(suchindex).Names(FormTextLoader.StepCounter))
      End If
    Next
    anzeigen.GetFuelComboBox().SelectedIndex = 0

    anzeigen.ShowDialog()

    anzeigen = Nothing
  End Sub

  Public Sub ShowConsumptionResult()
    With ApplicationHost.GetForms.FHilfsrechner_Verbrauch
      Dim suchindex As Integer
      If .GetFuelComboBox().SelectedIndex > -1 Then
        ' Combo positions count only flagged records, so with flags F,T,F,T on records 1 to 4,
        ' position 1 becomes 2 and the loop below resolves it to record 4.
        suchindex = .GetFuelComboBox().SelectedIndex + 1
        Dim zaehler As Integer
        For index = 1 To PriceTable.RecordCount
          If PriceTable.Records(index).ShowInConsumption = True Then zaehler = zaehler + 1
          If zaehler = suchindex Then
            suchindex = index
            Exit For
          End If
        Next
        .GetResultUnitLabel().Text = PriceTable.Records(suchindex).Code
      Else
        .GetResultTextBox().Text = String.Empty
      End If

      If suchindex > 0 AndAlso IsNumeric(.GetValueTextBox().Text) And IsNumeric(.GetSecondValueTextBox().Text) Then
        ' CLng rounds the first value to a whole number; e.g. 1000 with Factor 10, second value 90
        ' and divisor 2 gives 1000*10*0.9/2 = 4500.
        .GetResultTextBox().Text = Format(CLng(.GetValueTextBox().Text) * PriceTable.Records(suchindex).Factor * (CDbl(.GetSecondValueTextBox().Text) / 100.0) / PriceTable.Records(suchindex).ConversionDivisor, StringTable2.GetText(643530951))
      Else
        .GetResultTextBox().Text = String.Empty
      End If
    End With
  End Sub
End Module
