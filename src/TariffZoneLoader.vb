''' <summary>
''' Loads tariff zones from the SQLite table Tarifzone into the 1-based TariffZones array and lists
''' them in the zone combo box of FFR_Tarifzone. ShowTariffZoneDialog reloads them each time it
''' opens, preselects the stored zone and shows the form modally. ApplySelectedZoneRate maps the
''' chosen item back to its slot and writes the rate as a percentage into FIndex. Combo item k
''' corresponds to TariffZones(k + 1).
''' </summary>
Module TariffZoneLoader

    Public Structure TariffZone

        Public Number As Integer
        Public Rate As Double
        Public Description As String

    End Structure

    ''' <summary>
    ''' Slot 0 is never filled and keeps default values; rows occupy slots 1 onward in query order.
    ''' </summary>
    Public TariffZones() As TariffZone
    Public HighestZoneIndex As Integer

    Public Sub LoadTariffZones()
        Dim z As Integer
        Dim FirstRead As Boolean = True
        Dim dbConn As New SQLite.SQLiteConnection
        Dim dbCmd As New SQLite.SQLiteCommand
        Dim dbReader As SQLite.SQLiteDataReader


        dbConn.ConnectionString = Utilities2.ServerAddress
        Try
            dbConn.Open()
            dbCmd.Connection = dbConn
            dbCmd.CommandText = "select max(TNr) from Tarifzone"
            dbReader = dbCmd.ExecuteReader
            'GetInt32(0) bedeutet die Spalte 0; also die erste Spalte unserer SQL-Ausgabe
            While dbReader.Read = True
                HighestZoneIndex = dbReader.GetInt32(0)
            End While
            dbReader.Close()
            ' The array is sized by the largest TNr but filled by row count, so the table must
            ' hold no more rows than its largest TNr; otherwise the fill fails into the Catch.
            ReDim TariffZones(HighestZoneIndex)

            dbCmd.CommandText = "select TNr, Zone, Bezeichnung from Tarifzone"
            dbReader = dbCmd.ExecuteReader
            While dbReader.Read = True
                z = z + 1
                With TariffZones(z)
                    .Number = dbReader.GetInt32(0)
                    .Rate = dbReader.GetDouble(1)
                    .Description = dbReader.GetString(2)
                End With
            End While
            dbReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            HighestZoneIndex = 0
            ReDim TariffZones(0)
            dbConn.Close()
        End Try
        dbConn.Close()

        With My.Forms.FFR_Tarifzone.GetZoneComboBox
            .Items.Clear()
            For z = 1 To HighestZoneIndex
                Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                    Case False
                        .Items.Add(TariffZones(z).Number & TariffZoneSeparators.FieldSeparator & TariffZones(z).Description & TariffZoneSeparators.FieldSeparator & Format(TariffZones(z).Rate, TariffZoneFormats.RateFormat) & TariffZoneSeparators.UnitSeparator & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & "")
                    ' FirstRead is always True, so this branch handles active entries: the rate is
                    ' shown times 100 with the entry's Unit, while inactive entries show the raw
                    ' rate with the entry's Name.
                    Case FirstRead
                        .Items.Add(TariffZones(z).Number & TariffZoneSeparators.FieldSeparator & TariffZones(z).Description & TariffZoneSeparators.FieldSeparator & Format(TariffZones(z).Rate * 100, TariffZoneFormats.RateFormat) & TariffZoneSeparators.UnitSeparator & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & "")
                End Select
            Next
        End With

    End Sub


    Public Sub ShowTariffZoneDialog()
        LoadTariffZones()
        With My.Forms.FFR_Tarifzone
            ' mdTarifzone is a 1-based position; 3 with at least 3 items selects index 2, that is,
            ' TariffZones(3). A value above the item count leaves nothing selected.
            If .GetZoneComboBox.Items.Count >= FormDataStore.Parameters(0).mdTarifzone Then
                .GetZoneComboBox.SelectedIndex = FormDataStore.Parameters(0).mdTarifzone - 1
            End If
            .ShowDialog()
        End With
    End Sub

    Public Sub ApplySelectedZoneRate()
        Dim p As Integer
        With My.Forms.FFR_Tarifzone
            ' With nothing selected, p is 0 and the unfilled slot 0 supplies a rate of 0.
            p = .GetZoneComboBox.SelectedIndex + 1
            My.Forms.FIndex.CPTarifzone.Text = Format(TariffZones(p).Rate * 100, TariffZoneFormats.PercentRateFormat)
            .Hide()
        End With
    End Sub

End Module
