''' <summary>
''' Loads one plant record from an SQLite database into the FMeineBHKWDetails dialog, opens that
''' dialog after checking main-form inputs, and writes the edits back. ShowDetails validates three
''' Hauptform fields, fills fee and grant labels through CalculateFee and CalculateGrant, lists
''' manufacturers, then calls LoadDetails and shows the dialog modally. LoadDetails and SaveDetails
''' address the record by PlantRecordStore.CurrentId and reverse each other's conversions: shares
''' are stored as fractions and shown as percentages, two prices are divided by a PriceTable factor
''' on load and multiplied on save, and early-year grants are discounted on load and undiscounted on
''' save.
''' </summary>
Module DetailsModule
    ''' <summary>
    ''' Reads the row for PlantRecordStore.CurrentId and fills the dialog from it, using Hauptform
    ''' power, price and share values for defaults and read-only labels. It divides by the share, so
    ''' it relies on ShowDetails having checked that TextBox27 is a positive number.
    ''' </summary>
    Public Sub LoadDetails()
        Dim unitCount As Integer
        Dim grant As Double
        Dim heatHours As Double
        Dim engineHours As Double
        Dim factor As Double
        Dim power As Double
        Dim price As Double
        Dim share As Double
        Dim i As Integer
        With ApplicationHost.GetForms.FMeineBHKWDetails
            Dim cn As Data.SQLite.SQLiteConnection = New Data.SQLite.SQLiteConnection
            Dim sc As Data.SQLite.SQLiteCommand = New Data.SQLite.SQLiteCommand
            ' Every query in this module opens its own connection with this same connection
            ' string.
            cn.ConnectionString = Utilities2.TimeText
            Dim ng As Data.SQLite.SQLiteDataReader
            Try
                cn.Open()
                sc.Connection = cn
                sc.CommandText = StringTable2.GetString(643480843) & PlantRecordStore.CurrentId
                ng = sc.ExecuteReader()
                ' If no row matches, the dialog keeps its previous contents. If several rows
                ' match, the last one read wins.
                While ng.Read()
                    .GetNameTextBox.Text = ng.GetString(0)
                    .GetTextBox2.Text = ng.GetString(1)
                    .GetTextBox5.Text = ng.GetString(2)
                    .GetTextBox4.Text = ng.GetString(3)
                    .GetPhoneTextBox.Text = ng.GetString(4)
                    .GetTextBox8.Text = ng.GetString(5)
                    .GetCheckBox2.Checked = ng.GetBoolean(13)
                    unitCount = ng.GetInt32(14)
                    .GetCheckBox4.Checked = ng.GetBoolean(15)
                    .GetComboBox1.Items.Clear()
                    ' PriceTable.Records is used from index 1, so combo position n matches record
                    ' n+1.
                    For i = 1 To UBound(PriceTable.Records)
                        .GetComboBox1.Items.Add(PriceTable.Records(i).Names(StringTable.TableVersion))
                    Next
                    ' The stored selection is one-based. A stored 0 gives -1, which is reset to
                    ' the first entry. SaveDetails writes SelectedIndex + 1 back.
                    .GetComboBox1.SelectedIndex = ng.GetInt32(16) - 1
                    If .GetComboBox1.SelectedIndex < 0 Then
                        .GetComboBox1.SelectedIndex = 0
                    End If
                    .GetTextBox12.Text = Format(ng.GetDecimal(17), StringTable2.GetString(643485585))
                    ' Both shares are stored as fractions and shown as percentages, so 0.25 in the
                    ' row appears as 25 here. SaveDetails divides by 100 again.
                    .GetTurnoverShareTextBox.Text = Format(ng.GetDecimal(18) * 100, StringTable2.GetString(643515915))
                    .GetSoldShareTextBox.Text = Format(ng.GetDecimal(19) * 100, StringTable2.GetString(643515915))
                    ' The panel's initial state follows the stored checkbox value.
                    .GetTaxPanel.Enabled = .GetCheckBox4.Checked
                    ' ModeComboBox positions map to PriceTable records one higher, as in
                    ' SaveDetails, where the same record's Factor is read as satz.
                    factor = PriceTable.Records(ApplicationHost.GetForms.Hauptform.ModeComboBox.SelectedIndex + 1).Factor
                    power = CDbl(ApplicationHost.GetForms.Hauptform.HostTextBox.Text)
                    price = CDbl(ApplicationHost.GetForms.Hauptform.TextBox33.Text)
                    ' TextBox27 is entered as a percentage, so 50 becomes 0.5. A share of 0 would
                    ' make the divisions below meaningless, which is why ShowDetails rejects
                    ' non-positive values.
                    share = CDbl(ApplicationHost.GetForms.Hauptform.TextBox27.Text) / 100
                    .GetCheckBox5.Checked = ng.GetBoolean(24)
                    .GetInsulationCheckBox.Checked = ng.GetBoolean(27)
                    .GetLabel50.Text = Format(power, StringTable2.GetString(643486062))
                    .GetPriceLabel.Text = Format(price, StringTable2.GetString(643486062))
                    ' The price divided by the share: price 20 and share 0.5 give 40. SaveDetails
                    ' parses this label back as the upper limit for TextBox17.
                    .GetLabel54.Text = Format(price / share, StringTable2.GetString(643486062))
                    ' Each of these six fields shows the stored value when present. Otherwise it
                    ' falls back to a fraction of power or price. With power 10, price 20 and
                    ' share 0.5, the defaults are 7.5, 5, 15, 30, 10 and 20, and that set passes
                    ' every check in SaveDetails.
                    If Not ng.IsDBNull(25) Then
                        .GetInsulationTaxTextBox.Text = Format(ng.GetDecimal(25), StringTable2.GetString(643486062))
                    Else
                        .GetInsulationTaxTextBox.Text = Format(power * 0.75, StringTable2.GetString(643486062))
                    End If
                    If Not ng.IsDBNull(26) Then
                        .GetTextBox14.Text = Format(ng.GetDecimal(26), StringTable2.GetString(643486062))
                    Else
                        .GetTextBox14.Text = Format(power * 0.5, StringTable2.GetString(643486062))
                    End If
                    If Not ng.IsDBNull(20) Then
                        .GetTextBox18.Text = Format(ng.GetDecimal(20), StringTable2.GetString(643486062))
                    Else
                        .GetTextBox18.Text = Format(price * 0.75, StringTable2.GetString(643486062))
                    End If
                    If Not ng.IsDBNull(21) Then
                        ' Stored values for this field and the heat price are divided by the mode
                        ' factor for display. SaveDetails multiplies by the same factor, so a
                        ' stored 30 with factor 1.5 shows as 20 and is saved as 30 again. The null
                        ' defaults below are not divided by the factor.
                        .GetTextBox17.Text = Format(CDbl(ng.GetDecimal(21)) / factor, StringTable2.GetString(643486062))
                    Else
                        .GetTextBox17.Text = Format(price * 0.75 / share, StringTable2.GetString(643486062))
                    End If
                    If Not ng.IsDBNull(22) Then
                        .GetTextBox21.Text = Format(ng.GetDecimal(22), StringTable2.GetString(643486062))
                    Else
                        .GetTextBox21.Text = Format(price * 0.5, StringTable2.GetString(643486062))
                    End If
                    If Not ng.IsDBNull(23) Then
                        .GetHeatPriceTextBox.Text = Format(CDbl(ng.GetDecimal(23)) / factor, StringTable2.GetString(643486062))
                    Else
                        .GetHeatPriceTextBox.Text = Format(price * 0.5 / share, StringTable2.GetString(643486062))
                    End If
                    ' Panel4 follows the stored checkbox value first. Only afterwards are records
                    ' with more than one unit forced to unchecked and locked.
                    .GetPanel4.Enabled = .GetCheckBox5.Checked
                    If unitCount > 1 Then
                        .GetCheckBox5.Checked = False
                        .GetCheckBox5.Enabled = False
                    Else
                        .GetCheckBox5.Enabled = True
                    End If
                    .GetCheckBox7.Checked = ng.GetBoolean(28)
                    ' Grant fields are loaded only when power is numeric, its rounded value is at
                    ' most 20, and the main form's date lies before the year limit. Otherwise
                    ' every grant, fee and hours field is blanked. Because ShowDetails calls this
                    ' after filling Label11, Label13, Label16 and GrantLabel, these branches
                    ' override those labels.
                    If IsNumeric(ApplicationHost.GetForms.Hauptform.HostTextBox.Text) Then
                        ' CLng rounds, so a power of 20.4 still passes. This matches the cutoff at
                        ' 20 in CalculateFee and CalculateGrant, which both return 0 above it.
                        If CLng(ApplicationHost.GetForms.Hauptform.HostTextBox.Text) <= 20 And Year(ApplicationHost.GetForms.Hauptform.dateTimePicker1.Value) < 2021 Then
                            ' The plan start year selects which columns apply. Earlier years use
                            ' columns 6 and 7 and lock Panel2. Later years use columns 8 to 12 and
                            ' unlock it.
                            Select Case Year(FormDataStore.Parameters(0).StartDate)
                                Case Is < 2015
                                    If Not ng.IsDBNull(6) Then
                                        ' The stored grant is reduced by 5% for each year past the
                                        ' base year and never increased: two years past gives 1000
                                        ' × 0.9025 = 902.5. SaveDetails divides by the same factor
                                        ' before storing.
                                        grant = ng.GetInt32(6) * 0.95 ^ Math.Max(Year(FormDataStore.Parameters(0).StartDate) - 2013, 0)
                                        .GetGrantTextBox.Text = Format(grant, StringTable2.GetString(643530951))
                                    Else
                                        .GetGrantTextBox.Text = String.Empty
                                    End If
                                    If Not ng.IsDBNull(7) Then
                                        .GetGrantExtraTextBox.Text = Format(ng.GetInt32(7), StringTable2.GetString(643530951))
                                    Else
                                        .GetGrantExtraTextBox.Text = String.Empty
                                    End If
                                    .GetPanel2.Enabled = False
                                Case Else
                                    If Not ng.IsDBNull(8) Then
                                        .GetGrantTextBox.Text = Format(ng.GetInt32(8), StringTable2.GetString(643530951))
                                    Else
                                        .GetGrantTextBox.Text = String.Empty
                                    End If
                                    If Not ng.IsDBNull(9) Then
                                        .GetGrantExtraTextBox.Text = Format(ng.GetInt32(9), StringTable2.GetString(643530951))
                                    Else
                                        .GetGrantExtraTextBox.Text = String.Empty
                                    End If
                                    If Not ng.IsDBNull(10) Then
                                        engineHours = ng.GetInt32(10)
                                        .GetTextBox3.Text = Format(engineHours, StringTable2.GetString(643530951))
                                    Else
                                        .GetTextBox3.Text = String.Empty
                                    End If
                                    If Not ng.IsDBNull(11) Then
                                        heatHours = ng.GetInt32(11)
                                        .GetTextBox10.Text = Format(heatHours, StringTable2.GetString(643530951))
                                    Else
                                        .GetTextBox10.Text = String.Empty
                                    End If
                                    .GetCheckBox1.Checked = ng.GetBoolean(12)
                                    .GetPanel2.Enabled = True
                            End Select
                            .GetGroupBox2.Enabled = True
                        Else
                            ' Same clearing as the non-numeric case below, but here GroupBox2 is
                            ' also disabled.
                            .GetGrantTextBox.Text = String.Empty
                            .GetGrantExtraTextBox.Text = String.Empty
                            .GetLabel11.Text = String.Empty
                            .GetGrantLabel.Text = String.Empty
                            .GetTextBox3.Text = String.Empty
                            .GetTextBox10.Text = String.Empty
                            .GetLabel16.Text = String.Empty
                            .GetLabel13.Text = String.Empty
                            .GetGroupBox2.Enabled = False
                        End If
                    Else
                        .GetGrantTextBox.Text = String.Empty
                        .GetGrantExtraTextBox.Text = String.Empty
                        .GetLabel11.Text = String.Empty
                        .GetGrantLabel.Text = String.Empty
                        .GetTextBox3.Text = String.Empty
                        .GetTextBox10.Text = String.Empty
                        .GetLabel16.Text = String.Empty
                        .GetLabel13.Text = String.Empty
                    End If
                End While
                ' The reader is closed only on success. On an exception the message is shown and
                ' the connection is closed.
                ng.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                cn.Close()
            End Try
            cn.Close()
        End With
    End Sub

    ''' <summary>
    ''' Checks that main-form power and price are numbers and that TextBox27 is a positive number,
    ''' stopping at the first failure with a message naming that field's label. Only when all three
    ''' pass does it prepare the dialog and show it modally.
    ''' </summary>
    Public Sub ShowDetails()
        Dim bh = ApplicationHost.GetForms.Hauptform
        Dim fwj1 As String()
        If Not (bh.HostTextBox.TextLength > 0 AndAlso IsNumeric(bh.HostTextBox.Text)) Then
            fwj1 = {StringResources.InvalidInputText(FormTextLoader.StepCounter), StringTable2.GetString(643501428), bh.Label52.Text, StringTable2.GetString(643501423), StringResources.NumberExpectedText(FormTextLoader.StepCounter)}
            MsgBox(String.Concat(fwj1), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
        ElseIf Not (bh.TextBox33.TextLength > 0 AndAlso IsNumeric(bh.TextBox33.Text)) Then
            fwj1 = {StringResources.InvalidInputText(FormTextLoader.StepCounter), StringTable2.GetString(643501428), bh.Label65.Text, StringTable2.GetString(643501423), StringResources.NumberExpectedText(FormTextLoader.StepCounter)}
            MsgBox(String.Concat(fwj1), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
        ElseIf Not (bh.TextBox27.TextLength > 0 AndAlso IsNumeric(bh.TextBox27.Text) AndAlso CDbl(bh.TextBox27.Text) > 0) Then
            fwj1 = {StringResources.InvalidInputText(FormTextLoader.StepCounter), StringTable2.GetString(643501428), bh.PrefixLabel.Text, StringTable2.GetString(643501423), StringResources.PositiveNumberExpectedText(FormTextLoader.StepCounter)}
            MsgBox(String.Concat(fwj1), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
        Else
            Dim de As Integer
            With ApplicationHost.GetForms.FMeineBHKWDetails
                .Text = StringResources.MessageTable052(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & ApplicationHost.GetForms.Hauptform.UserTextBox.Text
                If IsNumeric(ApplicationHost.GetForms.Hauptform.HostTextBox.Text) Then
                    ' The catalog entry's name is appended to the format pattern itself, so it
                    ' forms part of the pattern passed to Format rather than being concatenated
                    ' after the result.
                    .GetLabel11.Text = StringResources.MessageTable053(FormTextLoader.StepCounter) & Format(CalculateFee(CSng(ApplicationHost.GetForms.Hauptform.HostTextBox.Text), Year(FormDataStore.Parameters(0).StartDate)), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                Else
                    .GetLabel11.Text = String.Empty
                End If
                If IsNumeric(ApplicationHost.GetForms.Hauptform.TextBox33.Text) And IsNumeric(ApplicationHost.GetForms.Hauptform.HostTextBox.Text) Then
                    ' GrantLabel uses Format with an empty pattern, which gives the plain number
                    ' text.
                    .GetGrantLabel.Text = StringResources.MessageTable053(FormTextLoader.StepCounter) & Format(CalculateGrant(CSng(ApplicationHost.GetForms.Hauptform.TextBox33.Text), Year(FormDataStore.Parameters(0).StartDate), CSng(ApplicationHost.GetForms.Hauptform.HostTextBox.Text)), String.Empty) & StringTable2.GetString(643480720)
                Else
                    .GetGrantLabel.Text = String.Empty
                End If
                ' Label13 and Label16 show 25% and 60% of the fee, and only for start years after
                ' the threshold. For earlier years they keep their existing text unless
                ' LoadDetails clears them.
                If Year(FormDataStore.Parameters(0).StartDate) > 2014 Then
                    If IsNumeric(ApplicationHost.GetForms.Hauptform.HostTextBox.Text) Then
                        .GetLabel13.Text = StringResources.MessageTable053(FormTextLoader.StepCounter) & Format(CalculateFee(CSng(ApplicationHost.GetForms.Hauptform.HostTextBox.Text), Year(FormDataStore.Parameters(0).StartDate)) * 0.25, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                    Else
                        .GetLabel13.Text = String.Empty
                    End If
                    If IsNumeric(ApplicationHost.GetForms.Hauptform.HostTextBox.Text) Then
                        .GetLabel16.Text = StringResources.MessageTable053(FormTextLoader.StepCounter) & Format(CalculateFee(CSng(ApplicationHost.GetForms.Hauptform.HostTextBox.Text), Year(FormDataStore.Parameters(0).StartDate)) * 0.6, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                    Else
                        .GetLabel16.Text = String.Empty
                    End If
                End If
                .GetComboBox7.Items.Clear()
                .GetComboBox7.Items.Add(StringResources.MessageTable054(FormTextLoader.StepCounter))

                ' Manufacturers are read from index 1. Entries marked leer, or with nummer 37, are
                ' never added. Of the rest, only the one matching
                ' FormDataStore.State.ManufacturerId is added, or every entry when that id is 0.
                For de = 1 To ManufacturerList.ManufacturerCount
                    If ManufacturerList.Manufacturers(de).leer = False And Not ManufacturerList.Manufacturers(de).nummer = 37 Then
                        If ManufacturerList.Manufacturers(de).nummer = 37 Or ManufacturerList.Manufacturers(de).nummer = FormDataStore.State.ManufacturerId Or FormDataStore.State.ManufacturerId = 0 Then
                            .GetComboBox7.Items.Add(ManufacturerList.Manufacturers(de).name(FormTextLoader.StepCounter))
                        End If
                    End If
                Next

                ' Sorting happens after the first item is added, so SelectedIndex 0 picks
                ' whichever item sorts first.
                .GetComboBox7.Sorted = True
                .GetComboBox7.SelectedIndex = 0
                ' LoadDetails must run after the labels above are set, because some of its
                ' branches clear them. It must also run before ShowDialog, which blocks until the
                ' dialog is hidden or closed.
                LoadDetails()
                MaintenanceSheet.FillSummaryView()
                .GetLabel9.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                .GetLabel14.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                .GetLabel17.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                .ShowDialog()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns a whole-number fee from power in tiers, scaled by the selected catalog entry's
    ''' Price. Above 20 the result is 0. Power up to 1 gives the base amount alone.
    ''' </summary>
    Public Function CalculateFee(ByVal power As Double, ByVal planYear As Integer) As Long
        If power > 20.0 Then
            CalculateFee = 0
        ElseIf planYear < 2015 Then
            ' Earlier years: base 1500, plus 300 per unit of power from 1 to 4, 100 per unit from
            ' 4 to 10, and 50 per unit from 10 to 20, then reduced by 5% for each year past the
            ' base year. Power 6 gives 1500 + 900 + 200 = 2600 before the year factor and price.
            CalculateFee = CLng((1500 + Math.Max(Math.Min(power, 4.0) - 1.0, 0.0) * 300 + Math.Max(Math.Min(power, 10.0) - 4.0, 0.0) * 100 + Math.Max(Math.Min(power, 20.0) - 10.0, 0.0) * 50) * (0.95 ^ Math.Max(planYear - 2013, 0)) * CDbl(CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price))
        Else
            ' Later years: base 1900, with 10 per unit from 10 to 20 and no yearly reduction.
            ' Power 15 gives 1900 + 900 + 600 + 50 = 3450 times the catalog price.
            CalculateFee = CLng((1900 + Math.Max(Math.Min(power, 4.0) - 1.0, 0.0) * 300 + Math.Max(Math.Min(power, 10.0) - 4.0, 0.0) * 100 + Math.Max(Math.Min(power, 20.0) - 10.0, 0.0) * 10) * CDbl(CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price))
        End If
    End Function

    ''' <summary>
    ''' Returns a grant proportional to value, capped at 1600, and 0 when power is above 20.
    ''' </summary>
    Public Function CalculateGrant(ByVal value As Double, ByVal planYear As Integer, ByVal power As Double) As Long
        If power > 20.0 Then
            CalculateGrant = 0
        ElseIf planYear < 2015 Then
            ' Earlier years: 70 per unit, with a floor of 300. A value of 2 gives 140, which is
            ' raised to 300. A value of 30 gives 2100, which is capped at 1600.
            CalculateGrant = CLng(Math.Min(Math.Max(70.0 * value, 300.0), 1600.0))
        Else
            ' Later years: 60 per unit, with no floor above 0. A value of 10 gives 600.
            CalculateGrant = CLng(Math.Min(Math.Max(60.0 * value, 0.0), 1600.0))
        End If
    End Function

    ''' <summary>
    ''' Fills the six contact fields from the named manufacturer's list entry and locks Panel1.
    ''' Index 0 leaves the fields unchanged and unlocks Panel1 so they can be typed in.
    ''' </summary>
    Public Sub ShowContact(ByVal manufacturerName As String)
        Dim index As Integer = ManufacturerList.FindManufacturerIndex(manufacturerName)
        With ApplicationHost.GetForms.FMeineBHKWDetails
            Select Case index
                Case 0
                    .GetPanel1.Enabled = True
                Case Else
                    .GetNameTextBox.Text = CStr(ManufacturerList.Manufacturers(index).name(FormTextLoader.StepCounter))
                    .GetTextBox2.Text = ManufacturerList.Manufacturers(index).strasse
                    .GetTextBox5.Text = ManufacturerList.Manufacturers(index).PostalCode
                    .GetTextBox4.Text = ManufacturerList.Manufacturers(index).City
                    .GetPhoneTextBox.Text = ManufacturerList.Manufacturers(index).telefon
                    .GetTextBox8.Text = ManufacturerList.Manufacturers(index).internet
                    .GetPanel1.Enabled = False
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Validates the tax section and then the Panel4 price section, returning with a message on the
    ''' first failing group. It then writes each dialog value to the current record with a separate
    ''' SQL statement and hides the dialog. No transaction wraps these statements, so ones already
    ''' run stay written if a later one throws.
    ''' </summary>
    Public Sub SaveDetails()
        With ApplicationHost.GetForms.FMeineBHKWDetails
            Dim nr As Integer
            Dim s1 As Double
            Dim s2 As Double
            Dim s3 As Double
            Dim s4 As Double
            Dim s5 As Double
            Dim s6 As Double
            Dim knum As Double
            Dim kmz As Double
            Dim pr As Double
            Dim satz As Double

            ' nr counts invalid fields. Each check adds 1 and takes it back when the field is
            ' valid. nr starts at 0, and any positive count here returns early, so the next block
            ' also starts from 0.
            If .GetCheckBox4.Checked = True Then
                nr = nr + 1
                If Not .GetTextBox12.Text = String.Empty AndAlso IsNumeric((.GetTextBox12.Text)) Then
                    If CDbl(.GetTextBox12.Text) > 0 Then
                        nr = nr - 1
                    End If
                End If
                nr = nr + 1
                If Not .GetTurnoverShareTextBox.Text = String.Empty AndAlso IsNumeric((.GetTurnoverShareTextBox.Text)) Then
                    If CDbl(.GetTurnoverShareTextBox.Text) > 0 Then
                        nr = nr - 1
                    End If
                End If
                nr = nr + 1
                If Not .GetSoldShareTextBox.Text = String.Empty AndAlso IsNumeric((.GetSoldShareTextBox.Text)) Then
                    ' The sold share is a percentage and may be anywhere from 0 to 100. The other
                    ' two fields must be above 0.
                    If CDbl(.GetSoldShareTextBox.Text) >= 0 And CDbl(.GetSoldShareTextBox.Text) <= 100 Then
                        nr = nr - 1
                    End If
                End If
                If nr > 0 Then
                    MsgBox(StringResources.StringTable014(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
                    Exit Sub
                End If

            End If

            ' s1 to s6 are set only from fields that are valid and positive. When this block
            ' passes, all six hold the field values.
            If .GetCheckBox5.Checked = True Then
                nr = nr + 1
                If Not .GetTextBox18.Text = String.Empty AndAlso IsNumeric((.GetTextBox18.Text)) Then
                    If CDbl(.GetTextBox18.Text) > 0 Then
                        nr = nr - 1
                        s1 = CDbl(.GetTextBox18.Text)
                    End If
                End If
                nr = nr + 1
                If Not .GetTextBox17.Text = String.Empty AndAlso IsNumeric((.GetTextBox17.Text)) Then
                    If CDbl(.GetTextBox17.Text) > 0 Then
                        nr = nr - 1
                        s2 = CDbl(.GetTextBox17.Text)
                    End If
                End If
                nr = nr + 1
                If Not .GetTextBox21.Text = String.Empty AndAlso IsNumeric((.GetTextBox21.Text)) Then
                    If CDbl(.GetTextBox21.Text) > 0 Then
                        nr = nr - 1
                        s3 = CDbl(.GetTextBox21.Text)
                    End If
                End If
                nr = nr + 1
                If Not .GetHeatPriceTextBox.Text = String.Empty AndAlso IsNumeric((.GetHeatPriceTextBox.Text)) Then
                    If CDbl(.GetHeatPriceTextBox.Text) > 0 Then
                        nr = nr - 1
                        s4 = CDbl(.GetHeatPriceTextBox.Text)
                    End If
                End If
                nr = nr + 1
                If Not .GetInsulationTaxTextBox.Text = String.Empty AndAlso IsNumeric((.GetInsulationTaxTextBox.Text)) Then
                    If CDbl(.GetInsulationTaxTextBox.Text) > 0 Then
                        nr = nr - 1
                        s5 = CDbl(.GetInsulationTaxTextBox.Text)
                    End If
                End If
                nr = nr + 1
                If Not .GetTextBox14.Text = String.Empty AndAlso IsNumeric((.GetTextBox14.Text)) Then
                    If CDbl(.GetTextBox14.Text) > 0 Then
                        nr = nr - 1
                        s6 = CDbl(.GetTextBox14.Text)
                    End If
                End If
                If nr > 0 Then
                    MsgBox(StringResources.StringTable014(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
                    Exit Sub
                End If
                ' The limits are parsed back from the labels LoadDetails formatted, so they use
                ' the displayed values.
                knum = CDbl(.GetPriceLabel.Text)
                kmz = CDbl(.GetLabel54.Text)
                pr = CDbl(.GetLabel50.Text)
                ' Each rule that breaks adds to nr. A rule breaks when a value exceeds its limit,
                ' or when factor-scaled TextBox17 or heat price falls below TextBox18 or
                ' TextBox21, alone or with the insulation tax or TextBox14 added. With the
                ' defaults from LoadDetails and factor 1, 30 ≥ 15 + 7.5 and 20 ≥ 10 + 5 both hold.
                If s5 > pr Then nr = nr + 1
                If s6 > s5 Then nr = nr + 1
                If s1 > knum Then nr = nr + 1
                If s3 > s1 Then nr = nr + 1
                If s2 > kmz Then nr = nr + 1
                If s4 > s2 Then nr = nr + 1
                ' satz is assigned only in this block and is read only when CheckBox5 is checked,
                ' the same condition under which this block ran.
                satz = PriceTable.Records(ApplicationHost.GetForms.Hauptform.ModeComboBox.SelectedIndex + 1).Factor
                If s2 * satz < s1 Then nr = nr + 1
                If s4 * satz < s3 Then nr = nr + 1
                If s2 * satz < s1 + s5 Then nr = nr + 1
                If s4 * satz < s3 + s6 Then nr = nr + 1
                If nr > 0 Then
                    MsgBox(StringResources.StringTable019(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
                    Exit Sub
                End If

            End If

            Dim cn As Data.SQLite.SQLiteConnection = New Data.SQLite.SQLiteConnection
            Dim sc As Data.SQLite.SQLiteCommand = New Data.SQLite.SQLiteCommand
            cn.ConnectionString = Utilities2.TimeText
            Dim ng As Data.SQLite.SQLiteDataReader
            Dim wei As Long
            Try
                cn.Open()
                sc.Connection = cn

                ' The contact texts go into single-quoted SQL literals, so their quotes are doubled.
                sc.CommandText = StringTable2.GetString(643480715) & Replace(.GetNameTextBox.Text, "'", "''") & StringTable2.GetString(643481439) & Replace(.GetTextBox2.Text, "'", "''") & StringTable2.GetString(643481418) & Replace(.GetTextBox5.Text, "'", "''") &
                    StringTable2.GetString(643481397) & Replace(.GetTextBox4.Text, "'", "''") & StringTable2.GetString(643481381) & Replace(.GetPhoneTextBox.Text, "'", "''") & StringTable2.GetString(643481366) & Replace(.GetTextBox8.Text, "'", "''") &
                    StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)


                ' Statements run through ExecuteReader. Each reader is closed before the command
                ' text is replaced for the next statement on the same connection.
                ng = sc.ExecuteReader()
                ng.Close()

                ' The start year chooses the same column sets that LoadDetails reads. Non-numeric
                ' text runs a separate statement that carries no value.
                Dim znr As Integer = Year(FormDataStore.Parameters(0).StartDate)
                If znr < 2015 Then
                    If IsNumeric((.GetGrantTextBox.Text)) Then
                        ' The text is rounded to a whole number and then divided by the yearly
                        ' factor, so the column holds the amount before the discount LoadDetails
                        ' applies.
                        wei = CLng((CLng(.GetGrantTextBox.Text)) / (0.95 ^ Math.Max(znr - 2013, 0)))
                        sc.CommandText = StringTable2.GetString(643488446) & wei & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    Else
                        sc.CommandText = StringTable2.GetString(643488407) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    End If
                    ng = sc.ExecuteReader()
                    ng.Close()

                    If IsNumeric((.GetGrantExtraTextBox.Text)) Then
                        sc.CommandText = StringTable2.GetString(643489118) & CLng((.GetGrantExtraTextBox.Text)) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    Else
                        sc.CommandText = StringTable2.GetString(643489079) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    End If
                    ng = sc.ExecuteReader()
                    ng.Close()
                Else
                    If IsNumeric((.GetGrantTextBox.Text)) Then
                        wei = CLng((.GetGrantTextBox.Text))
                        sc.CommandText = StringTable2.GetString(643489278) & wei & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    Else
                        sc.CommandText = StringTable2.GetString(643489235) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    End If
                    ng = sc.ExecuteReader()
                    ng.Close()


                    If IsNumeric((.GetGrantExtraTextBox.Text)) Then
                        sc.CommandText = StringTable2.GetString(643489174) & CLng((.GetGrantExtraTextBox.Text)) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    Else
                        sc.CommandText = StringTable2.GetString(643488872) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    End If
                    ng = sc.ExecuteReader()
                    ng.Close()

                    If IsNumeric((.GetTextBox3.Text)) Then
                        sc.CommandText = StringTable2.GetString(643488812) & CLng((.GetTextBox3.Text)) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    Else
                        sc.CommandText = StringTable2.GetString(643488768) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    End If
                    ng = sc.ExecuteReader()
                    ng.Close()

                    If IsNumeric((.GetTextBox10.Text)) Then
                        sc.CommandText = StringTable2.GetString(643488966) & CLng((.GetTextBox10.Text)) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    Else
                        sc.CommandText = StringTable2.GetString(643488923) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    End If
                    ng = sc.ExecuteReader()
                    ng.Close()

                End If

                ' CByte turns each checkbox state into a number for the SQL text.
                sc.CommandText = StringTable2.GetString(643481597) & CByte(.GetCheckBox1.Checked) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                ng = sc.ExecuteReader()
                ng.Close()

                sc.CommandText = StringTable2.GetString(643481549) & CByte(.GetCheckBox2.Checked) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                ng = sc.ExecuteReader()
                ng.Close()

                sc.CommandText = StringTable2.GetString(643481505) & CByte(.GetCheckBox4.Checked) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                ng = sc.ExecuteReader()
                ng.Close()

                If .GetCheckBox4.Checked = True Then
                    ' Shares are divided by 100 to return to fractions. Each number goes through
                    ' CStr, whose text depends on the current culture, and then through the same
                    ' replacement pair of table strings used for every numeric value written here.
                    sc.CommandText = StringTable2.GetString(643481201) & .GetComboBox1.SelectedIndex + 1 & StringTable2.GetString(643481151) & Replace(CStr(CDbl(.GetTextBox12.Text)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643481113) & Replace(CStr(CDbl(.GetTurnoverShareTextBox.Text) / 100), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643481343) & Replace(CStr(CDbl(.GetSoldShareTextBox.Text) / 100), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    ng = sc.ExecuteReader()
                    ng.Close()
                End If

                sc.CommandText = StringTable2.GetString(643481303) & CByte(.GetCheckBox5.Checked) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                ng = sc.ExecuteReader()
                ng.Close()

                If .GetCheckBox5.Checked = True Then
                    ' TextBox17 and the heat price are multiplied by satz, reversing the division
                    ' LoadDetails applied on load.
                    sc.CommandText = StringTable2.GetString(643481248) & CByte(.GetInsulationCheckBox.Checked) & StringTable2.GetString(643477877) & Replace(CStr(CDbl(.GetInsulationTaxTextBox.Text)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643477853) & Replace(CStr(CDbl(.GetTextBox14.Text)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643477829) & Replace(CStr(CDbl(.GetTextBox18.Text)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643477805) & Replace(CStr(CDbl(.GetTextBox17.Text) * satz), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643477778) & Replace(CStr(CDbl(.GetTextBox21.Text)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643478010) & Replace(CStr(CDbl(.GetHeatPriceTextBox.Text) * satz), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    ng = sc.ExecuteReader()
                    ng.Close()
                End If

                ' When CheckBox3 is checked, one statement runs. Otherwise a different one runs,
                ' but only if ListView1 holds any items.
                If .GetCheckBox3.Checked = True Then
                    sc.CommandText = StringTable2.GetString(643477979) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                    ng = sc.ExecuteReader()
                    ng.Close()

                Else

                    If .GetListView1.Items.Count > 0 Then
                        sc.CommandText = StringTable2.GetString(643477616) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                        ng = sc.ExecuteReader()
                        ng.Close()
                    End If

                End If

                sc.CommandText = StringTable2.GetString(643477533) & CByte(.GetCheckBox7.Checked) & StringTable2.GetString(643488483) & PlantRecordStore.CurrentId & StringTable2.GetString(643501819)
                ng = sc.ExecuteReader()
                ng.Close()

                ' The dialog is hidden only after every statement succeeds. On an exception the
                ' message is shown and the dialog stays open.
                .Hide()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            cn.Close()
        End With
    End Sub

End Module
