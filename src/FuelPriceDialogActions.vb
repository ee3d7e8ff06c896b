''' <summary>
''' Loads one fuel price record into the details dialog and writes the edited values back. Both
''' methods map the selected list row to PriceTable.Records(row + 1), and prices are held on the
''' trackbars as integer hundredths.
''' </summary>
Module FuelPriceDialogActions

    Sub ShowFuelPriceDetails()
        Dim i As Integer
        ' Throws if no row is selected. Row 0 shows PriceTable.Records(1), so the list order must
        ' match the record order.
        i = ApplicationHost.GetForms.FuelPriceListForm.ListView1.SelectedItems.Item(0).Index + 1

        With ApplicationHost.GetForms.FPreisBrennstoffDetails
            ' Scaled by 100 for the integer trackbar, so 1.459 becomes 146 after rounding; a
            ' result outside the trackbar's range throws.
            .PriceTrackBar1.Value = PriceTable.Records(i).Minimum * 100
            .PriceTrackBar2.Value = PriceTable.Records(i).Maximum * 100
            .PriceTrackBar3.Value = PriceTable.Records(i).Typical * 100
            ' The label reads back from the trackbar, so it shows the rounded value, for example
            ' "1.46".
            .PriceLabel1.Text = Format(.PriceTrackBar1.Value / 100, "0.00")
            .PriceLabel2.Text = Format(.PriceTrackBar2.Value / 100, "0.00")
            .PriceLabel3.Text = Format(.PriceTrackBar3.Value / 100, "0.00")

            ' Cleared first so that reopening the dialog does not repeat the entries.
            .TaxComboBox.Items.Clear()

            .TaxComboBox.Items.Add(StringResources.NoTaxText(FormTextLoader.StepCounter))
            .TaxComboBox.Items.Add("Auto")
            .TaxComboBox.Items.Add("MwSt " & StringResources.VatRateText(FormTextLoader.StepCounter) & " + Mineralölsteuer")
            .TaxComboBox.Items.Add("MwSt " & StringResources.VatRateText(FormTextLoader.StepCounter) & " + Benzinsteuer")
            .TaxComboBox.Items.Add("MwSt " & StringResources.VatRateText(FormTextLoader.StepCounter) & " + Diesel Steuer")
            .TaxComboBox.Items.Add("Manuelle Eingabe")

            ' Level indexes the six items added above, so it must be between 0 and 5.
            .TaxComboBox.SelectedIndex = PriceTable.Records(i).Level

            ' Only the second record enables this control.
            If i = 2 Then .SpecialOptionControl.Enabled = True Else .SpecialOptionControl.Enabled = False

            .OptionCheckBox1.Checked = PriceTable.Records(i).IsLocked
            .OptionCheckBox2.Checked = PriceTable.Records(i).IsHidden
            .OptionCheckBox3.Checked = PriceTable.Records(i).IsDefault
            .OptionCheckBox4.Checked = PriceTable.Records(i).IsPreferred
            .OptionCheckBox5.Checked = PriceTable.Records(i).IsArchived

            .ShowDialog()
        End With
    End Sub
    Sub SaveFuelPriceDetails()
        Dim i As Integer
        ' This must resolve to the same row that was shown, or the dialog values overwrite a
        ' different record.
        i = ApplicationHost.GetForms.FuelPriceListForm.ListView1.SelectedItems.Item(0).Index + 1

        With ApplicationHost.GetForms.FPreisBrennstoffDetails

            ' Divides back to decimals, so 146 is stored as 1.46 and prices keep hundredths
            ' precision.
            PriceTable.Records(i).Minimum = .PriceTrackBar1.Value / 100
            PriceTable.Records(i).Maximum = .PriceTrackBar2.Value / 100
            PriceTable.Records(i).Typical = .PriceTrackBar3.Value / 100
            PriceTable.Records(i).Level = .TaxComboBox.SelectedIndex
            PriceTable.Records(i).IsLocked = .OptionCheckBox1.Checked
            PriceTable.Records(i).IsHidden = .OptionCheckBox2.Checked
            PriceTable.Records(i).IsDefault = .OptionCheckBox3.Checked
            PriceTable.Records(i).IsPreferred = .OptionCheckBox4.Checked
            PriceTable.Records(i).IsArchived = .OptionCheckBox5.Checked

            ' Closing the dialog returns control to the ShowDialog call in ShowFuelPriceDetails.
            .Close()
        End With
    End Sub

End Module
