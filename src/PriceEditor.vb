''' <summary>
''' Compares two stored figures, the tranche 1 Factor of records 1 and 23, with the current
''' TotalAmount and DiscountAmount in Utilities2, and lets the user take the current values over.
''' EditPriceIfChanged decides whether to open the dialog, and ShowPriceDialog fills and shows it.
''' ApplyPriceDialog then reads the form's text boxes back into the records and spreads the record
''' 23 value to later records. The discount is displayed with its sign flipped and negated again on
''' the way back. Both methods must take the same IsActive branch so that the factor of 100 cancels.
''' </summary>
Module PriceEditor
    ''' <summary>
    ''' Does nothing unless Utilities2.IsBusy is set, StageIndex is 1 and the schedule checkbox on
    ''' the main form is checked.
    ''' </summary>
    Public Sub EditPriceIfChanged(ByVal skipIfUnchanged As Boolean)
        If Utilities2.IsBusy Then
            If DatabaseHelper.StageIndex = 1 Then
                If ApplicationHost.GetForms().Hauptform().ScheduleFromRecordsCheckBox().Checked Then
                    ' And binds tighter than Or, so this reads ((stored equals current for both
                    ' values) Or UseBackupLoad) And skipIfUnchanged. With skipIfUnchanged False the dialog
                    ' always opens, and every operand is evaluated either way.
                    If Not ((CashflowLoader.Records(1).Tranches(1).Factor = CDbl(Utilities2.TotalAmount) And CashflowLoader.Records(23).Tranches(1).Factor = CDbl(Utilities2.DiscountAmount) Or FormDataStore.Parameters(0).UseBackupLoad) And skipIfUnchanged) Then
                        ShowPriceDialog()
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub ShowPriceDialog()
        Dim dialog As WindowsApplication1.FProjektwerte_Remote = ApplicationHost.GetForms().FProjektwerte_Remote
        dialog.RemoteNameLabel().Text = StringTable2.chy(643499403) & Utilities2.SelectedName & StringTable2.chy(643498663)
        dialog.RemoteCodeLabel().Text = StringTable2.chy(643499403) & Utilities2.SelectedCode & StringTable2.chy(643498663)
        ' When the selected entry's IsActive is set, all four figures are shown times 100 with the Unit
        ' suffix instead of Name. ApplyPriceDialog divides by 100 again, so 0.035 shows as 3.5.
        If Not CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive Then
            dialog.StoredTotalTextBox().Text = Format(CashflowLoader.Records(1).Tranches(1).Factor, StringTable2.chy(643507242))
            dialog.RemoteTotalTextBox().Text = Format(Utilities2.TotalAmount, StringTable2.chy(643507242))
            ' Both discount figures are negated for display, so a Factor of -5 and a
            ' DiscountAmount of -5 both show as 5. ApplyPriceDialog negates the entered text back.
            dialog.StoredDiscountTextBox().Text = Format(-CashflowLoader.Records(23).Tranches(1).Factor, StringTable2.chy(643507242))
            dialog.RemoteDiscountTextBox().Text = Format(-Utilities2.DiscountAmount, StringTable2.chy(643507242))
            dialog.StoredTotalUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
            dialog.RemoteTotalUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
            dialog.StoredDiscountUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
            dialog.RemoteDiscountUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
        Else
            dialog.StoredTotalTextBox().Text = Format(CashflowLoader.Records(1).Tranches(1).Factor * 100, StringTable2.chy(643507242))
            dialog.RemoteTotalTextBox().Text = Format(Utilities2.TotalAmount * 100D, StringTable2.chy(643507242))
            dialog.StoredDiscountTextBox().Text = Format(-CashflowLoader.Records(23).Tranches(1).Factor * 100, StringTable2.chy(643507242))
            dialog.RemoteDiscountTextBox().Text = Format(-Utilities2.DiscountAmount * 100D, StringTable2.chy(643507242))
            dialog.StoredTotalUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
            dialog.RemoteTotalUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
            dialog.StoredDiscountUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
            dialog.RemoteDiscountUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
        End If
        ' Compares formatted text rather than numbers, so values that differ only beyond the
        ' format's precision count as equal here, even when EditPriceIfChanged's exact check saw
        ' them as different. A match disables the take button and colours the box Chartreuse; a
        ' mismatch enables it and colours it LightCoral.
        If dialog.StoredTotalTextBox().Text = dialog.RemoteTotalTextBox().Text Then
            dialog.TakeTotalButton().Enabled = False
            dialog.StoredTotalTextBox().BackColor = Color.Chartreuse
        Else
            dialog.TakeTotalButton().Enabled = True
            dialog.StoredTotalTextBox().BackColor = Color.LightCoral
        End If
        If dialog.StoredDiscountTextBox().Text = dialog.RemoteDiscountTextBox().Text Then
            dialog.TakeDiscountButton().Enabled = False
            dialog.StoredDiscountTextBox().BackColor = Color.Chartreuse
        Else
            dialog.TakeDiscountButton().Enabled = True
            dialog.StoredDiscountTextBox().BackColor = Color.LightCoral
        End If
        ' The UseBackupLoad flag round-trips through this checkbox and is written back in ApplyPriceDialog.
        dialog.UseBackupLoadCheckBox().Checked = FormDataStore.Parameters(0).UseBackupLoad
        ' ShowDialog is modal, so this returns only after the form closes. Setting the local to
        ' Nothing only drops the reference and does not dispose the form.
        dialog.ShowDialog()
        dialog = Nothing
    End Sub

    Public Sub ApplyPriceDialog()
        Dim dialog As WindowsApplication1.FProjektwerte_Remote = ApplicationHost.GetForms().FProjektwerte_Remote
        ' Repeats ShowPriceDialog's IsActive test. If the selected entry changes between the two
        ' calls, the stored values end up off by a factor of 100 from what was shown.
        If Not CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive Then
            ' CDbl parses with the current culture and throws InvalidCastException on text that is
            ' not a number, such as an empty box.
            CashflowLoader.Records(1).Tranches(1).Factor = CDbl(dialog.StoredTotalTextBox().Text)
            CashflowLoader.Records(23).Tranches(1).Factor = -CDbl(dialog.StoredDiscountTextBox().Text)
        Else
            ' In the scaled branch an entered discount of 2 is stored as -2 / 100 = -0.02.
            CashflowLoader.Records(1).Tranches(1).Factor = CDbl(dialog.StoredTotalTextBox().Text) / 100
            CashflowLoader.Records(23).Tranches(1).Factor = -CDbl(dialog.StoredDiscountTextBox().Text) / 100
        End If
        ' Copies the new record 23 value and its Indexation to every later record with Category = 3. Records
        ' in 2021 and 2022 keep their own values. Records must exist up to RecordCount.
        For i = 24 To CashflowLoader.RecordCount
            If CashflowLoader.Records(i).Category = 3 And (CashflowLoader.Records(i).StartPeriod < 2021 Or CashflowLoader.Records(i).StartPeriod > 2022) Then
                CashflowLoader.Records(i).Tranches(1).Factor = CashflowLoader.Records(23).Tranches(1).Factor
                CashflowLoader.Records(i).Indexation = CashflowLoader.Records(23).Indexation
            End If
        Next
        FormDataStore.Parameters(0).UseBackupLoad = dialog.UseBackupLoadCheckBox().Checked
        dialog = Nothing
        DatabaseUpdater.RefreshListView()
    End Sub
End Module
