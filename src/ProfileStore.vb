''' <summary>
''' Keeps the list of records loaded from an SQLite database, shows it in the main form's list view,
''' and handles selecting, creating, renaming and deleting records together with their hourly load
''' profiles. LoadRecords fills the shared Records array and RecordCount, RefreshList reloads them
''' and rebuilds the list with search filtering, and SortByColumn orders it through the shared
''' Sorter. SelectProfile switches the active record and calls LoadProfileValues, which appends
''' profiles to MLastgangimport and sums them into MWaerme.LoadTable; SaveProfileValues writes those
''' profiles back. Every database routine opens its own connection from Utilities2.TimeText, builds
''' its SQL from StringTable2 entries, and reports exceptions in a message box instead of rethrowing
''' them.
''' </summary>
Module ProfileStore
    ''' <summary>
    ''' Comparer attached to the list view. RefreshList sets it to Nothing before clearing and
    ''' creates a new one only after rows were added, so SortByColumn may only run after a
    ''' RefreshList that found records.
    ''' </summary>
    Public Sorter As ListViewItemSorter

    ''' <summary>
    ''' One row of the record list: LoadRecords fills it from columns 0 to 9 of the list query, and
    ''' RefreshList turns it into one list view item.
    ''' </summary>
    Structure ProfileRecord
        ''' <summary>
        ''' Database key; FindIndexById, FindLatestRecordId and the Id list columns all work with
        ''' it.
        ''' </summary>
        Dim Id As Integer
        Dim Name As String
        Dim Category As String
        ''' <summary>
        ''' Shown in list columns 6 and 7 and compared by FindLatestRecordId to find the newest
        ''' record.
        ''' </summary>
        Dim [Date] As Date
        Dim Contact As String
        Dim Reference As String
        Dim Branch As String
        Dim Comment As String
        ''' <summary>
        ''' Shown as yes/no text in column 11; while the configuration file is loaded,
        ''' FindLatestRecordId never returns a record with this set.
        ''' </summary>
        Dim IsDefault As Boolean
        Dim Remarks As String
    End Structure
    ''' <summary>
    ''' Filled from index 1, so slot 0 stays empty and ReDim Records(RecordCount) gives exactly
    ''' RecordCount usable slots. It is not resized when the count is zero, so loops here bound
    ''' themselves by RecordCount, not by the array's upper bound.
    ''' </summary>
    Public Records() As ProfileRecord
    ''' <summary>
    ''' Number of filled Records slots as read by LoadRecords; RefreshList, FindIndexById and
    ''' FindLatestRecordId use it as their loop bound.
    ''' </summary>
    Public RecordCount As Integer

    ''' <summary>
    ''' Runs two queries on one connection: the first sizes Records, the second fills it in reader
    ''' order, so the first row lands in Records(1). On a zero count it warns and returns early,
    ''' leaving Records as it was; after an exception it shows the message and leaves RecordCount
    ''' and any partly filled slots as they stand.
    ''' </summary>
    Sub LoadRecords()
        Dim verbindungGebaeude As New SQLite.SQLiteConnection, befehlGebaeude As New SQLite.SQLiteCommand, leserGebaeude As SQLite.SQLiteDataReader
        Dim fehlermeldung As Exception
        Dim f As Integer

        ' Every database routine in this module uses this same connection string.
        verbindungGebaeude.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindungGebaeude.Open()

            'Die Einträge zählen und das Feld anpassen
            befehlGebaeude.Connection = verbindungGebaeude
            ' The count is read before filling so Records can be sized by one ReDim rather than
            ' grown row by row.
            befehlGebaeude.CommandText = StringTable2.GetString(643610995)
            leserGebaeude = befehlGebaeude.ExecuteReader
            Do While leserGebaeude.Read
                ' Only the first column of the last row read is kept, so this query is expected to
                ' yield a single value.
                RecordCount = leserGebaeude.GetInt32(0)
            Loop
            leserGebaeude.Close()

            If RecordCount > 0 Then
                ' Example: a count of 3 gives slots 0 to 3, and the fill loop below writes slots
                ' 1, 2 and 3.
                ReDim Records(RecordCount)
            Else
                ' The connection is closed by hand here because Exit Sub skips the close after the
                ' Try block.
                MsgBox(StringResources.NoRecordsText(FormTextLoader.StepCounter), MsgBoxStyle.Exclamation, Hauptform.Text)
                verbindungGebaeude.Close()
                Exit Sub
            End If

            'Die Einträge auffüllen
            befehlGebaeude.Connection = verbindungGebaeude
            ' The count reader was closed first; the same command and connection are reused for
            ' the fill query.
            befehlGebaeude.CommandText = StringTable2.GetString(643610959)
            leserGebaeude = befehlGebaeude.ExecuteReader

            Do While leserGebaeude.Read
                ' f is incremented before it is used, so filling starts at index 1, matching the
                ' 1-based Records convention.
                f = f + 1

                ' The query's column order differs from the structure's field order (column 1 goes
                ' to Reference, column 2 to Name), so any change to the query must keep these
                ' indexes in step.
                Records(f).Id = leserGebaeude.GetInt32(0)
                Records(f).Reference = leserGebaeude.GetString(1)
                Records(f).Name = leserGebaeude.GetString(2)
                Records(f).Branch = leserGebaeude.GetString(3)
                Records(f).Category = leserGebaeude.GetString(4)
                Records(f).Date = leserGebaeude.GetDateTime(5)
                Records(f).Contact = leserGebaeude.GetString(6)

                Records(f).Comment = leserGebaeude.GetString(7)
                Records(f).IsDefault = leserGebaeude.GetBoolean(8)
                Records(f).Remarks = leserGebaeude.GetString(9)
            Loop
            leserGebaeude.Close()
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindungGebaeude.Close()
        End Try

        'Verbindung zur Datenbank schließen
        verbindungGebaeude.Close()
    End Sub

    ''' <summary>
    ''' Reloads the records and rebuilds the list view, keeping only records that contain a search
    ''' term. The search text is lower-cased and split into terms; a record is shown when any term
    ''' occurs in its lower-cased Name, Branch, Contact, Comment or Remarks, so Category, Reference
    ''' and Id are never searched. It ends by sorting on the date column and disabling four
    ''' dependent controls.
    ''' </summary>
    Sub RefreshList(ByVal unused As Boolean)
        Dim g As Integer
        Dim suchtext As String
        Dim suchtext_see() As String

        'Aktuellen Suchtext aufnehmen
        suchtext = Hauptform.Suchgebaeude.Text

        'Suchtext verarbeiten
        suchtext = LCase(suchtext)
        ' Split returns an array even when the separator does not occur, so a single word becomes
        ' one search term.
        suchtext_see = Split(suchtext, StringTable2.GetString(643529776))

        'Einträge neu laden
        LoadRecords()

        With Hauptform.Gebaeudeliste
            ' The sorter is detached before the list is emptied and refilled, so adding rows one
            ' by one does not re-sort the list after each insert; a new sorter is attached only
            ' once all rows are in.
            .ListViewItemSorter = Nothing
            Sorter = Nothing
            ' ListView.Clear removes the columns as well as the items, so the column setup below
            ' runs on every refresh, not just the first.
            .Clear()

            ' With no records the list stays empty without columns and Sorter stays Nothing, so
            ' the sort and the control updates at the end are skipped.
            If RecordCount = 0 Then
                Exit Sub
            End If

            If .Columns.Count = 0 Then
                .Columns.Clear()
                .CheckBoxes = False
                .AllowColumnReorder = True
                .FullRowSelect = True
                .View = View.Details
                .MultiSelect = False
                .GridLines = True
                ' Twelve columns: 0 item text (Id), 1 Id, 2 Name, 3 Branch, 4 Category, 5 Contact,
                ' 6 date with suffix, 7 date in a second format, 8 formatted Id, 9 Comment, 10
                ' Remarks, 11 default flag. This order must match the SubItems added below and the
                ' indexes used in SortByColumn.
                .Columns.Add(StringResources.HeaderIdText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderIdText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderNameText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderBranchText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderCategoryText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderContactText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderDateText(FormTextLoader.StepCounter))
                .Columns.Add(StringTable2.GetString(643611056))
                .Columns.Add(StringTable2.GetString(643611021))
                .Columns.Add(StringResources.HeaderCommentText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderRemarksText(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.HeaderDefaultText(FormTextLoader.StepCounter))
            End If

            'Durch die Haupttabelle laufen
            .BeginUpdate()

            Dim j As Integer

            For g = 1 To RecordCount
                'eventuell haben wir ja eine Suche
                Dim Treffer As Integer
                ' Treffer is 1 when there is a term array to test and 0 otherwise; with 0 the term
                ' loop is skipped and control falls through to TrefferSee, adding the record
                ' unfiltered.
                If IsNothing(suchtext_see) OrElse UBound(suchtext_see) <= -1 Then
                    Treffer = 0
                Else
                    Treffer = 1
                End If

                If Treffer <> 0 Then
                    'Durch alle Suchbegriffe wandern
                    For j = 0 To UBound(suchtext_see)
                        ' A single term found in any of the five fields is enough, and the first
                        ' hit jumps to TrefferSee. Example: with terms t1 and t2, a record whose
                        ' Contact contains t2 is listed even if t1 occurs nowhere.
                        If InStr(LCase(Records(g).Name), suchtext_see(j)) > 0 Then
                            GoTo TrefferSee
                        ElseIf InStr(LCase(Records(g).Branch), suchtext_see(j)) > 0 Then
                            GoTo TrefferSee
                        ElseIf InStr(LCase(Records(g).Contact), suchtext_see(j)) > 0 Then
                            GoTo TrefferSee
                        ElseIf InStr(LCase(Records(g).Comment), suchtext_see(j)) > 0 Then
                            GoTo TrefferSee
                        ElseIf InStr(LCase(Records(g).Remarks), suchtext_see(j)) > 0 Then
                            GoTo TrefferSee
                        End If
                    Next
                    ' Reached only when every term missed every field; the jump skips the Add
                    ' block and moves on to the next record.
                    GoTo NoTrefferSee
                End If

TrefferSee:
                'hinzufügen des Eintrags als ListViewItem
                .Items.Add(Records(g).Id)

                .Items(.Items.Count - 1).SubItems.Add(Records(g).Id)
                .Items(.Items.Count - 1).SubItems.Add(Records(g).Name)
                .Items(.Items.Count - 1).SubItems.Add(Records(g).Branch)
                .Items(.Items.Count - 1).SubItems.Add(Records(g).Category)
                .Items(.Items.Count - 1).SubItems.Add(Records(g).Contact)
                ' Columns 6 and 7 show the same Date in two formats; SortByColumn sorts on hidden
                ' column 7 whenever column 6 is requested, and on column 8 for column 1.
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(g).Date, StringTable2.GetString(643471311)) & StringTable2.GetString(643529776) & StringResources.TimeSuffixText(FormTextLoader.StepCounter))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(g).Date, StringTable2.GetString(643514136)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(g).Id, StringTable2.GetString(643471284)))
                .Items(.Items.Count - 1).SubItems.Add(Records(g).Comment)
                .Items(.Items.Count - 1).SubItems.Add(Records(g).Remarks)
                ' The flag appears as localized yes/no text rather than as a Boolean.
                If Records(g).IsDefault Then
                    .Items(.Items.Count - 1).SubItems.Add(StringResources.YesText(FormTextLoader.StepCounter))
                Else
                    .Items(.Items.Count - 1).SubItems.Add(StringResources.NoText(FormTextLoader.StepCounter))
                End If
NoTrefferSee:
            Next

            'Und nochmal alles schön schick machen
            .Columns(0).Width = 0
            .Columns(1).Width = -2
            .Columns(2).Width = -2
            .Columns(3).Width = -2
            .Columns(4).Width = 0
            .Columns(5).Width = -2
            .Columns(6).Width = -2
            .Columns(7).Width = 0
            .Columns(8).Width = 0
            .Columns(9).Width = -2
            ' Remarks and the default flag are visible only with the configuration file loaded,
            ' the same condition that gates the IsDefault handling in FindLatestRecordId and the
            ' flag checks in SelectProfile and DeleteRecord.
            If ConfigManager.Config.FileLoaded Then
                .Columns(10).Width = -2
                .Columns(11).Width = -2
            Else
                .Columns(10).Width = 0
                .Columns(11).Width = 0
            End If
            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Center
            .Columns(2).TextAlign = HorizontalAlignment.Left
            .Columns(3).TextAlign = HorizontalAlignment.Left
            .Columns(4).TextAlign = HorizontalAlignment.Left
            .Columns(5).TextAlign = HorizontalAlignment.Left
            .Columns(6).TextAlign = HorizontalAlignment.Center
            .Columns(7).TextAlign = HorizontalAlignment.Left
            .Columns(8).TextAlign = HorizontalAlignment.Left
            .Columns(9).TextAlign = HorizontalAlignment.Center
            .Columns(10).TextAlign = HorizontalAlignment.Left
            .Columns(11).TextAlign = HorizontalAlignment.Center
            .EndUpdate()
        End With

        'Listview sortieren
        Sorter = New ListViewItemSorter
        ' A fresh sorter is made on every refresh, so the previous sort column and direction are
        ' dropped and the list restarts on the date ordering.
        Hauptform.Gebaeudeliste.ListViewItemSorter = Sorter
        ' wechsel True forces a column switch instead of a toggle; column 6 maps to hidden column
        ' 7, whose default direction is descending.
        SortByColumn(6, True)

        'Verweise deaktivieren
        Hauptform.Wgfaktor.Enabled = False
        ' These four controls are disabled on every refresh that found records; a refresh with no
        ' records returns earlier and leaves them as they were.
        Hauptform.Wgtemperatur.Enabled = False
        Hauptform.Wgbukoptimum.Enabled = False
        Hauptform.Wggradstundenheizung.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the sort column and direction on Sorter, then sorts the list. Requested columns 6 and 1
    ''' are redirected to hidden columns 7 and 8, so the sorter compares their alternate formats
    ''' rather than the shown text. If the resolved column is already the sort column and wechsel is
    ''' False the direction flips; otherwise the column is switched and given its default direction.
    ''' Sorter must not be Nothing, which RefreshList ensures only when records exist.
    ''' </summary>
    Sub SortByColumn(ByVal spalte As Integer, ByVal wechsel As Boolean)
        Select Case spalte
            ' These columns keep their own index, as does any column not listed; only 6 and 1 are
            ' remapped.
            Case 0, 2, 3, 4, 5, 9
            Case 6
                'Spalte wie 7 handhaben
                spalte = 7
            Case 1
                'Spalte wie 8 handhaben
                spalte = 8
        End Select

        ' Example: sorted on 7 descending, a call for column 6 with wechsel False maps to 7,
        ' matches, and flips to ascending; a call for column 2 switches to 2 ascending, and a
        ' second call for 2 flips it to descending.
        If spalte = Sorter.GetSortColumn() And wechsel = False Then
            'Sortierrichtung umkehren
            If Sorter.GetSortOrder() = SortOrder.Descending Then
                Sorter.SetSortOrder(SortOrder.Ascending)
            Else
                Sorter.SetSortOrder(SortOrder.Descending)
            End If
        Else
            'Eigentlichen Wechsel vollziehen
            Sorter.SetSortColumn(spalte)
            ' Most columns start ascending; the date column 7 and columns 10 and 11 start
            ' descending.
            Select Case spalte
                Case 0, 1, 2, 3, 4, 5, 8, 9
                    Sorter.SetSortOrder(SortOrder.Ascending)
                Case Else
                    Sorter.SetSortOrder(SortOrder.Descending)
            End Select
        End If

        'Und jetzt erst die Sortierung
        Hauptform.Gebaeudeliste.Sort()
    End Sub

    ''' <summary>
    ''' Makes auswahl the active record: it validates the choice, offers to save unsaved inputs,
    ''' swaps the active status in the database, loads the project and its profiles, redraws chart
    ''' and banner, and rebuilds the list. auswahl 0 instead asks whether to quit. noblatt True
    ''' skips both the hourly-data check and the already-active check, which CreateRecord relies on
    ''' after setting ActiveRunId to the new id itself. wert1 True switches the tab control to its
    ''' second page.
    ''' </summary>
    Sub SelectProfile(ByVal auswahl As Integer, ByVal wert1 As Boolean, ByVal noblatt As Boolean)
        Dim abfrage As Boolean

        ' With the configuration file loaded the record must have hourly data; HasHourlyData
        ' returns False on a query error, so a failing lookup also stops the switch here.
        If ConfigManager.Config.FileLoaded And Not noblatt And auswahl <> 0 Then
            If HasHourlyData(auswahl) = False Then
                MsgBox(StringResources.NoHourlyDataText(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
                Exit Sub
            End If
        End If

        ' abfrage is True when the answer is No: No ends the process with exit code -1, while Yes
        ' opens the detail dialog with -2 and returns without changing the selection.
        If auswahl = 0 Then
            abfrage = MsgBox(StringResources.ExitQuestionText(FormTextLoader.StepCounter) & StringTable2.GetString(643533007) & StringResources.ExitQuestionDetailText(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Hauptform.Text) = MsgBoxResult.No
            If abfrage Then
                Call Environment.Exit(-1)
            Else
                DetailDialogs.ShowDetailDialog(-2, String.Empty, String.Empty)
                Exit Sub
            End If
        End If

        ' Checked before any prompt or state change, so picking the record that is already active
        ' only shows this message.
        If auswahl = FormDataStore.State.ActiveRunId And Not noblatt Then
            MsgBox(StringResources.AlreadySelectedText(FormTextLoader.StepCounter), MsgBoxStyle.Information, Hauptform.Text)
            Exit Sub
        End If

        ' Unsaved inputs: Yes saves them under the still-active id before it changes, No discards
        ' them, Cancel aborts the switch; Yes and No both clear IsLoaded.
        If Utilities2.IsLoaded Then
            Select Case MsgBox(StringResources.StringTable067(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & ProjectForm.Data.Name & StringTable2.GetString(643501423) & StringResources.StringTable068(FormTextLoader.StepCounter), MsgBoxStyle.YesNoCancel, Hauptform.Text)
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.Yes
                    FormDataStore.SaveInputsToDatabase(FormDataStore.State.ActiveRunId, False)
                    Utilities2.IsLoaded = False
                Case MsgBoxResult.No
                    'vorgang nicht ändern
                    Utilities2.IsLoaded = False
            End Select
        End If

        'Warnungen:
        If ConfigManager.Config.FileLoaded Then
            ' IsFlagged returns True when its query fails, so a failed lookup also produces this
            ' warning.
            abfrage = IsFlagged(auswahl)
            If abfrage Then
                If MsgBox(StringResources.FlaggedWarningText(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, Hauptform.Text) = MsgBoxResult.No Then Exit Sub
            End If
        End If

        ' ActiveRunId still holds the previous record here; it gets status True and the new record
        ' gets False.
        SetActiveState(FormDataStore.State.ActiveRunId, True)
        SetActiveState(auswahl, False)

        Utilities2.SetFormStatus(False, False, String.Empty)

        'Parameter ändern
        Hauptform.ToolStripProgressBar1.Visible = True
        ' Four steps of 2 further down bring the bar from 0 up to exactly this maximum of 8.
        Hauptform.ToolStripProgressBar1.Minimum = 0
        Hauptform.ToolStripProgressBar1.Maximum = 8
        Hauptform.ToolStripProgressBar1.Value = 0

        'Daten umladen
        ProjectLoader.LoadProject(auswahl)
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 2
        BannerRenderer.DrawBanner()
        ' LoadProfileValues only appends to MLastgangimport._loadProfiles and adds into
        ' MWaerme.LoadTable, so whatever these hold when it starts stays in the totals; ResetData
        ' runs right before it.
        MLastgangimport.ResetData()
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 2
        ' Profiles are read for FormDataStore.State.ActiveRunId, not for auswahl, so this uses
        ' whichever id is current once LoadProject has run.
        LoadProfileValues(FormDataStore.State.ActiveRunId)
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 2

        ChartRenderer.ConfigureLineChart(Not Hauptform.ChkSimpleView.Checked, Hauptform.OptionCheckBox.Checked, Hauptform.checkBox4.Checked, Hauptform.FirstCheckBox.Checked, Hauptform.Chart1)
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 2

        ' Index 1 is the second tab page.
        If wert1 Then Hauptform.TabControl1.SelectedIndex = 1

        'beenden
        Utilities2.IsLoaded = False
        Hauptform.ToolStripProgressBar1.Visible = False
        Utilities2.ResetMainForm()
        ' Rebuilding the list also resets its sort to the date column, as every refresh does.
        RefreshList(True)

        Utilities2.IsSaved = False
    End Sub

    ''' <summary>
    ''' Replaces the stored profiles of auswahl with those in memory: DeleteProfileValues first
    ''' removes the existing groups, then SaveProfileValues writes every entry of
    ''' MLastgangimport._loadProfiles under the same id. Each step adds 1 to the progress bar, so
    ''' the caller's Maximum must leave room for two more steps or setting Value throws.
    ''' </summary>
    Sub RecalculateProfile(ByVal auswahl As Integer)
        'Alte Werte löschen und neu speichern
        DeleteProfileValues(auswahl)
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
        SaveProfileValues(auswahl)
        Hauptform.ToolStripProgressBar1.Value = Hauptform.ToolStripProgressBar1.Value + 1
    End Sub

    ''' <summary>
    ''' Writes every in-memory profile from 1 to MLastgangimport._loadIndex as a new group of record
    ''' auswahl: one header insert, a lookup of the new row id, then one insert per present hourly
    ''' slot inside a transaction. Only the heating total, hot water and cooling values are stored;
    ''' LoadProfileValues rebuilds the three temperature shares from the percentages. Each profile
    ''' opens and closes the connection itself, so a failure shows its message and the loop goes on
    ''' with the next profile.
    ''' </summary>
    Sub SaveProfileValues(ByVal auswahl As Integer)
        Dim id_que As Integer
        Dim verbindungLastgangSpeichern As New SQLite.SQLiteConnection, befehlLastgangSpeichern As New SQLite.SQLiteCommand, leserLastgangSpeichern As SQLite.SQLiteDataReader
        Dim transaktionLastgangSpeichern As SQLite.SQLiteTransaction
        Dim fehlermeldung As Exception
        Dim i As Integer
        Dim monat As Integer, tag As Integer, stunde As Integer, typ As Integer

        verbindungLastgangSpeichern.ConnectionString = Utilities2.TimeText

        For i = 1 To MLastgangimport._loadIndex
            Try
                'Verbindung zur Datenbank herstellen
                verbindungLastgangSpeichern.Open()
                befehlLastgangSpeichern.Connection = verbindungLastgangSpeichern

                'Senkengruppe speichern
                With MLastgangimport._loadProfiles(i)
                    ' Text fields get apostrophes doubled for their SQL literals, numbers pass
                    ' through CStr and a string replacement from the table, and Booleans go
                    ' through CByte, which gives 255 for True and 0 for False. The fields follow
                    ' the same sequence as columns 2 to 40 that LoadProfileValues reads back.
                    befehlLastgangSpeichern.CommandText = StringTable2.GetString(643610750) & auswahl & StringTable2.GetString(643497360) &
                        Replace(.bezeichnung, "'", "''") & StringTable2.GetString(643497360) &
                        CByte(.prodgewerbe) & StringTable2.GetString(643497360) &
                        CByte(.negativ) & StringTable2.GetString(643497360) &
                        .branche & StringTable2.GetString(643497360) &
                        Replace(.standortplz, "'", "''") & StringTable2.GetString(643497360) &
                        .gebaeudeart & StringTable2.GetString(643497360) &
                        Replace(CStr(.HotWaterOccupants), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        CByte(.wwbewohner_auto) & StringTable2.GetString(643497360) &
                        Replace(CStr(.wohnflaeche), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.RoomHeight), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        CByte(.raumhoehe_auto) & StringTable2.GetString(643497360) &
                        .heizungbedarf & StringTable2.GetString(643497360) &
                        .WaterDemand & StringTable2.GetString(643497360) &
                        .kaeltebedarf & StringTable2.GetString(643497360) &
                        CByte(.heizungbedarf_auto) & StringTable2.GetString(643497360) &
                        CByte(.wwbedarf_auto) & StringTable2.GetString(643497360) &
                        .kaeltebedarf_auswahl & StringTable2.GetString(643497360) &
                        CByte(.heizungbedarf_details_auto) & StringTable2.GetString(643497360) &
                        CByte(.wwbedarf_details_auto) & StringTable2.GetString(643497360) &
                        CByte(.kaeltebedarf_details_auto) & StringTable2.GetString(643497360) &
                        .heiz_detail_grundlast_proz & StringTable2.GetString(643497360) &
                        Replace(CStr(.heiz_detail_spitzlast_abso), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        .heiz_detail_anteil_ht & StringTable2.GetString(643497360) &
                        .heiz_detail_anteil_mt & StringTable2.GetString(643497360) &
                        .heiz_detail_anteil_nt & StringTable2.GetString(643497360) &
                        Replace(CStr(.heiz_detail_ht_temp), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.heiz_detail_mt_temp), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.heiz_detail_nt_temp), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.heiz_detail_heizgrenztemp), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.heiz_detail_neigung_heizkurve), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.ww_detail_ww_temp), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        Replace(CStr(.kaelte_detail_kaelte_temp), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643497360) &
                        .standort_lage & StringTable2.GetString(643497360) &
                        .ww_zapfprofil & StringTable2.GetString(643497360) &
                        CByte(.ww_zapfprofil_auto) & StringTable2.GetString(643497360) &
                        CByte(.zirkulation) & StringTable2.GetString(643497360) &
                        CByte(.zirkulation_auto) & StringTable2.GetString(643497360) &
                        CByte(.IsNewBuilding) & StringTable2.GetString(643497360) &
                        .heiz_detail_anteil_strom & StringTable2.GetString(643510001)
                End With
                ' The insert runs through ExecuteReader and the reader is closed at once, without
                ' reading rows, so the command can be reused.
                leserLastgangSpeichern = befehlLastgangSpeichern.ExecuteReader
                leserLastgangSpeichern.Close()

                'Neue Id ermitteln
                befehlLastgangSpeichern.CommandText = StringTable2.GetString(643497354)
                ' id_que from this query keys every hourly row written below for this profile.
                leserLastgangSpeichern = befehlLastgangSpeichern.ExecuteReader
                Do While leserLastgangSpeichern.Read
                    id_que = leserLastgangSpeichern.GetInt32(0)
                Loop
                leserLastgangSpeichern.Close()

                'Stundenwerte speichern
                transaktionLastgangSpeichern = verbindungLastgangSpeichern.BeginTransaction()
                ' The statement text is set once and values are bound as parameters; all inserts
                ' of this profile share one transaction, so an exception before Commit leaves none
                ' of them committed.
                befehlLastgangSpeichern.CommandText = StringTable2.GetString(643611569)
                For monat = 1 To 12
                    For tag = 1 To 31
                        For stunde = 0 To 23
                            For typ = 0 To 3
                                With MLastgangimport._loadProfiles(i)
                                    ' The loops test 12 × 31 × 24 × 4 = 35,712 slots per profile;
                                    ' only those marked vorhanden, which LoadProfileValues sets
                                    ' for each row it reads, are written.
                                    If .vorhanden(monat, tag, stunde, typ) Then
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643601980), CStr(id_que))
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643473191), CStr(monat))
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643469682), CStr(tag))
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643470776), CStr(stunde))
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643601964), CStr(typ))
                                        ' Values are bound as strings after the same separator
                                        ' replacement used in the header insert.
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643611138), Replace(CStr(.wertheizungsumme(monat, tag, stunde, typ)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)))
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643611375), Replace(CStr(.wertww(monat, tag, stunde, typ)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)))
                                        befehlLastgangSpeichern.Parameters.AddWithValue(StringTable2.GetString(643611357), Replace(CStr(.wertkaelte(monat, tag, stunde, typ)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)))
                                        befehlLastgangSpeichern.ExecuteNonQuery()
                                    End If
                                End With
                            Next typ
                        Next stunde
                    Next tag
                Next monat
                transaktionLastgangSpeichern.Commit()

                'Verbindung zur Datenbank schließen
                verbindungLastgangSpeichern.Close()
            Catch fehlermeldung
                MessageBox.Show(fehlermeldung.Message)
                verbindungLastgangSpeichern.Close()
            End Try
        Next i
    End Sub

    ''' <summary>
    ''' Loads every group of record gebaeude_id into MLastgangimport._loadProfiles and adds their
    ''' hourly values into MWaerme.LoadTable. It collects the group ids, reads one header row per
    ''' group, reads each group's hourly rows, then sums type 0 of each group into the total table,
    ''' subtracting groups marked negativ. On success it opens the profile editor; after an
    ''' exception it shows the message and returns without opening it.
    ''' </summary>
    Sub LoadProfileValues(ByVal gebaeude_id As Integer)
        Dim i As Integer
        Dim j As Integer

        Dim verbindungLastgangEingeben As New SQLite.SQLiteConnection, befehlLastgangEingeben As New SQLite.SQLiteCommand, leserLastgangEingeben As SQLite.SQLiteDataReader
        Dim ranglosesenken(0) As Integer
        Dim fehlermeldung As Exception
        Dim monat As Integer, tag As Integer, stunde As Integer, typ As Integer
        Dim wert As Double
        Dim ik As Integer, km As Integer, kk As Integer

        verbindungLastgangEingeben.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindungLastgangEingeben.Open()
            befehlLastgangEingeben.Connection = verbindungLastgangEingeben

            'Alle Senkengruppen auswählen
            befehlLastgangEingeben.CommandText = StringTable2.GetString(643611343) & gebaeude_id & StringTable2.GetString(643501819)
            leserLastgangEingeben = befehlLastgangEingeben.ExecuteReader
            Do While leserLastgangEingeben.Read
                j = j + 1
                ' ranglosesenken is 1-based like Records; ReDim Preserve grows it by one slot per
                ' row and keeps the ids already read.
                ReDim Preserve ranglosesenken(j)
                ranglosesenken(j) = leserLastgangEingeben.GetInt32(0)
            Loop
            leserLastgangEingeben.Close()

            'Alle Senkengruppen durchlaufen und die Stammdaten einlesen
            For i = 1 To j
                befehlLastgangEingeben.CommandText = StringTable2.GetString(643611282) & ranglosesenken(i) & StringTable2.GetString(643501819)
                leserLastgangEingeben = befehlLastgangEingeben.ExecuteReader
                Do While leserLastgangEingeben.Read
                    ' Profiles are appended after the current _loadIndex, but the hourly pass
                    ' below addresses group i at slot i, which lines up only when _loadIndex was 0
                    ' before this call and each group yields one header row.
                    MLastgangimport._loadIndex = MLastgangimport._loadIndex + 1
                    ReDim Preserve MLastgangimport._loadProfiles(MLastgangimport._loadIndex)
                    With MLastgangimport._loadProfiles(MLastgangimport._loadIndex)
                        ' Upper bounds 12, 31, 24 and 3 fit month 1-12, day 1-31, hour 0-23 and
                        ' type 0-3; month and day index 0 and hour 24 stay unused.
                        .wertheizungsumme = New Double(12, 31, 24, 3) {}
                        .wertheizunght = New Double(12, 31, 24, 3) {}
                        .wertheizungmt = New Double(12, 31, 24, 3) {}
                        .wertheizungnt = New Double(12, 31, 24, 3) {}
                        .wertww = New Double(12, 31, 24, 3) {}
                        .wertkaelte = New Double(12, 31, 24, 3) {}
                        .vorhanden = New Boolean(12, 31, 24, 3) {}
                        .bezeichnung = leserLastgangEingeben.GetString(2)
                        .prodgewerbe = leserLastgangEingeben.GetBoolean(3)
                        .negativ = leserLastgangEingeben.GetBoolean(4)
                        .branche = leserLastgangEingeben.GetInt32(5)
                        .standortplz = leserLastgangEingeben.GetString(6)
                        .gebaeudeart = leserLastgangEingeben.GetInt32(7)
                        .HotWaterOccupants = leserLastgangEingeben.GetDouble(8)
                        .wwbewohner_auto = leserLastgangEingeben.GetBoolean(9)
                        .wohnflaeche = leserLastgangEingeben.GetDouble(10)
                        .RoomHeight = leserLastgangEingeben.GetDouble(11)
                        .raumhoehe_auto = leserLastgangEingeben.GetBoolean(12)
                        .heizungbedarf = leserLastgangEingeben.GetInt32(13)
                        .WaterDemand = leserLastgangEingeben.GetInt32(14)
                        .kaeltebedarf = leserLastgangEingeben.GetInt32(15)
                        .heizungbedarf_auto = leserLastgangEingeben.GetBoolean(16)
                        .wwbedarf_auto = leserLastgangEingeben.GetBoolean(17)
                        .kaeltebedarf_auswahl = leserLastgangEingeben.GetInt32(18)
                        .heizungbedarf_details_auto = leserLastgangEingeben.GetBoolean(19)
                        .wwbedarf_details_auto = leserLastgangEingeben.GetBoolean(20)
                        .kaeltebedarf_details_auto = leserLastgangEingeben.GetBoolean(21)
                        .heiz_detail_grundlast_proz = leserLastgangEingeben.GetInt32(22)
                        .heiz_detail_spitzlast_abso = leserLastgangEingeben.GetDouble(23)
                        .heiz_detail_anteil_ht = leserLastgangEingeben.GetInt32(24)
                        .heiz_detail_anteil_mt = leserLastgangEingeben.GetInt32(25)
                        .heiz_detail_anteil_nt = leserLastgangEingeben.GetInt32(26)
                        .heiz_detail_ht_temp = leserLastgangEingeben.GetDouble(27)
                        .heiz_detail_mt_temp = leserLastgangEingeben.GetDouble(28)
                        .heiz_detail_nt_temp = leserLastgangEingeben.GetDouble(29)
                        .heiz_detail_heizgrenztemp = leserLastgangEingeben.GetDouble(30)
                        .heiz_detail_neigung_heizkurve = leserLastgangEingeben.GetDouble(31)
                        .ww_detail_ww_temp = leserLastgangEingeben.GetDouble(32)
                        .kaelte_detail_kaelte_temp = leserLastgangEingeben.GetDouble(33)
                        .standort_lage = leserLastgangEingeben.GetInt32(34)
                        .ww_zapfprofil = leserLastgangEingeben.GetInt32(35)
                        .ww_zapfprofil_auto = leserLastgangEingeben.GetBoolean(36)
                        ' Column 39 is read before 37 and 38; each field still takes its own
                        ' index, so the order of these lines does not matter.
                        .IsNewBuilding = leserLastgangEingeben.GetBoolean(39)
                        .zirkulation = leserLastgangEingeben.GetBoolean(37)
                        .zirkulation_auto = leserLastgangEingeben.GetBoolean(38)
                        .heiz_detail_anteil_strom = leserLastgangEingeben.GetInt32(40)
                    End With
                Loop
                leserLastgangEingeben.Close()
            Next i

            'Einzelne Lastgänge durchlaufen und alle zusammenrechnen
            For i = 1 To j
                befehlLastgangEingeben.CommandText = StringTable2.GetString(643611992) & ranglosesenken(i) & StringTable2.GetString(643501819)
                leserLastgangEingeben = befehlLastgangEingeben.ExecuteReader
                Do While leserLastgangEingeben.Read
                    monat = leserLastgangEingeben.GetInt32(0)
                    tag = leserLastgangEingeben.GetInt32(1)
                    stunde = leserLastgangEingeben.GetInt32(2)
                    typ = leserLastgangEingeben.GetInt32(3)
                    wert = leserLastgangEingeben.GetDouble(4)

                    With MLastgangimport._loadProfiles(i)
                        ' Only the heating total comes from the database; the three shares are
                        ' derived from it. Example: a value of 10 with shares 50, 30 and 20
                        ' percent gives 5, 3 and 2.
                        .wertheizungsumme(monat, tag, stunde, typ) = wert
                        .wertheizunght(monat, tag, stunde, typ) = wert * .heiz_detail_anteil_ht / 100
                        .wertheizungmt(monat, tag, stunde, typ) = wert * .heiz_detail_anteil_mt / 100
                        .wertheizungnt(monat, tag, stunde, typ) = wert * .heiz_detail_anteil_nt / 100
                        .wertww(monat, tag, stunde, typ) = leserLastgangEingeben.GetDouble(5)
                        .wertkaelte(monat, tag, stunde, typ) = leserLastgangEingeben.GetDouble(6)

                        ' Marks the slot as present so SaveProfileValues writes it back later.
                        .vorhanden(monat, tag, stunde, typ) = True
                    End With
                Loop
                leserLastgangEingeben.Close()

                'negativ je nachdem
                For ik = 1 To 12
                    For km = 1 To 31
                        For kk = 0 To 23
                            ' Only type index 0 is added into the total table, over month 1-12,
                            ' day 1-31 and hour 0-23. A group with negativ True is subtracted: a
                            ' positive group with heating 5 and a negative one with 2 in the same
                            ' hour leave 3.
                            Select Case MLastgangimport._loadProfiles(i).negativ
                                Case False
                                    'Heizungslastgang und Kältelastgang und WW-Lastgang zusammenrechnen
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizungsumme = MWaerme.LoadTable(ik, km, kk, 0).wertheizungsumme + MLastgangimport._loadProfiles(i).wertheizungsumme(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizunght = MWaerme.LoadTable(ik, km, kk, 0).wertheizunght + MLastgangimport._loadProfiles(i).wertheizunght(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizungmt = MWaerme.LoadTable(ik, km, kk, 0).wertheizungmt + MLastgangimport._loadProfiles(i).wertheizungmt(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizungnt = MWaerme.LoadTable(ik, km, kk, 0).wertheizungnt + MLastgangimport._loadProfiles(i).wertheizungnt(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertww = MWaerme.LoadTable(ik, km, kk, 0).wertww + MLastgangimport._loadProfiles(i).wertww(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertkaelte = MWaerme.LoadTable(ik, km, kk, 0).wertkaelte + MLastgangimport._loadProfiles(i).wertkaelte(ik, km, kk, 0)
                                Case True
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizungsumme = MWaerme.LoadTable(ik, km, kk, 0).wertheizungsumme - MLastgangimport._loadProfiles(i).wertheizungsumme(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizunght = MWaerme.LoadTable(ik, km, kk, 0).wertheizunght - MLastgangimport._loadProfiles(i).wertheizunght(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizungmt = MWaerme.LoadTable(ik, km, kk, 0).wertheizungmt - MLastgangimport._loadProfiles(i).wertheizungmt(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertheizungnt = MWaerme.LoadTable(ik, km, kk, 0).wertheizungnt - MLastgangimport._loadProfiles(i).wertheizungnt(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertww = MWaerme.LoadTable(ik, km, kk, 0).wertww - MLastgangimport._loadProfiles(i).wertww(ik, km, kk, 0)
                                    MWaerme.LoadTable(ik, km, kk, 0).wertkaelte = MWaerme.LoadTable(ik, km, kk, 0).wertkaelte - MLastgangimport._loadProfiles(i).wertkaelte(ik, km, kk, 0)
                            End Select
                        Next kk
                    Next km
                Next ik
            Next i

            verbindungLastgangEingeben.Close()
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindungLastgangEingeben.Close()
            ' Returning here skips OpenProfileEditor, so the editor opens only after a complete
            ' load.
            Exit Sub
        End Try

        verbindungLastgangEingeben.Close()
        MSenken.OpenProfileEditor()
    End Sub

    ''' <summary>
    ''' Looks up the groups of record auswahl with the same query LoadProfileValues uses, runs one
    ''' statement for each group id, then one statement keyed by the record itself. The ids are
    ''' collected and the reader closed before the per-group statements, because the same command
    ''' and connection serve them all. A failure shows the message and skips the remaining
    ''' statements.
    ''' </summary>
    Sub DeleteProfileValues(ByVal auswahl As Integer)
        'Alle Lastgänge löschen, die zum Gebäude gehören
        Dim i As Integer
        Dim j As Integer

        Dim verbindunglastgangzuordnungLoeschen As New SQLite.SQLiteConnection, befehllastgangzuordnungLoeschen As New SQLite.SQLiteCommand, leserlastgangzuordnungLoeschen As SQLite.SQLiteDataReader
        Dim ranglosesenken(0) As Integer
        Dim fehlermeldung As Exception

        verbindunglastgangzuordnungLoeschen.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindunglastgangzuordnungLoeschen.Open()
            befehllastgangzuordnungLoeschen.Connection = verbindunglastgangzuordnungLoeschen

            'Alle Senkengruppen auswählen
            befehllastgangzuordnungLoeschen.CommandText = StringTable2.GetString(643611343) & auswahl & StringTable2.GetString(643501819)
            leserlastgangzuordnungLoeschen = befehllastgangzuordnungLoeschen.ExecuteReader
            Do While leserlastgangzuordnungLoeschen.Read
                j = j + 1
                ReDim Preserve ranglosesenken(j)
                ranglosesenken(j) = leserlastgangzuordnungLoeschen.GetInt32(0)
            Loop
            leserlastgangzuordnungLoeschen.Close()

            'Jetzt alle Senkengruppen durchlaufen und die alten Werte löschen
            For i = 1 To j
                ' Each statement runs through ExecuteReader and its reader is closed at once
                ' without reading, freeing the command for the next id.
                befehllastgangzuordnungLoeschen.CommandText = StringTable2.GetString(643482054) & ranglosesenken(i) & StringTable2.GetString(643501819)
                leserlastgangzuordnungLoeschen = befehllastgangzuordnungLoeschen.ExecuteReader
                leserlastgangzuordnungLoeschen.Close()
            Next i

            'Senkengruppe an sich löschen
            befehllastgangzuordnungLoeschen.Connection = verbindunglastgangzuordnungLoeschen
            ' Runs after all per-group statements and is keyed by auswahl rather than by a group
            ' id.
            befehllastgangzuordnungLoeschen.CommandText = StringTable2.GetString(643612146) & auswahl & StringTable2.GetString(643501819)
            leserlastgangzuordnungLoeschen = befehllastgangzuordnungLoeschen.ExecuteReader
            leserlastgangzuordnungLoeschen.Close()
            verbindunglastgangzuordnungLoeschen.Close()
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindunglastgangzuordnungLoeschen.Close()
            Exit Sub
        End Try

        verbindunglastgangzuordnungLoeschen.Close()
    End Sub

    ''' <summary>
    ''' Runs one statement keyed by the record id on its own connection; errors are shown and not
    ''' passed on, so DeleteRecord continues with its next step either way.
    ''' </summary>
    Sub DeleteDetailRows(ByVal auswahl As Integer)
        Dim verbindungParametersatzLoeschen As New SQLite.SQLiteConnection, befehlParametersatzLoeschen As New SQLite.SQLiteCommand, leserParametersatzLoeschen As SQLite.SQLiteDataReader
        Dim fehlermeldung As Exception

        verbindungParametersatzLoeschen.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindungParametersatzLoeschen.Open()

            befehlParametersatzLoeschen.Connection = verbindungParametersatzLoeschen
            befehlParametersatzLoeschen.Connection = verbindungParametersatzLoeschen

            'Parametersätze löschen
            befehlParametersatzLoeschen.CommandText = StringTable2.GetString(643612088) & auswahl & StringTable2.GetString(643501819)
            leserParametersatzLoeschen = befehlParametersatzLoeschen.ExecuteReader
            leserParametersatzLoeschen.Close()

            'Verbindung zur Datenbank schließen
            verbindungParametersatzLoeschen.Close()
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindungParametersatzLoeschen.Close()
            Exit Sub
        End Try

        'Verbindung zur Datenbank schließen
        verbindungParametersatzLoeschen.Close()
    End Sub

    ''' <summary>
    ''' Same pattern as DeleteDetailRows with a different statement: one command keyed by the record
    ''' id, errors shown and swallowed.
    ''' </summary>
    Sub DeleteSummaryRows(ByVal auswahl As Integer)
        Dim verbindungGebaeudeLoeschen As New SQLite.SQLiteConnection, befehlGebaeudeLoeschen As New SQLite.SQLiteCommand, leserGebaeudeLoeschen As SQLite.SQLiteDataReader
        Dim fehlermeldung As Exception

        verbindungGebaeudeLoeschen.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindungGebaeudeLoeschen.Open()

            befehlGebaeudeLoeschen.Connection = verbindungGebaeudeLoeschen
            befehlGebaeudeLoeschen.Connection = verbindungGebaeudeLoeschen

            befehlGebaeudeLoeschen.CommandText = StringTable2.GetString(643612034) & auswahl & StringTable2.GetString(643501819)
            leserGebaeudeLoeschen = befehlGebaeudeLoeschen.ExecuteReader
            leserGebaeudeLoeschen.Close()

            'Verbindung zur Datenbank schließen
            verbindungGebaeudeLoeschen.Close()
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindungGebaeudeLoeschen.Close()
            Exit Sub
        End Try

        'Verbindung zur Datenbank schließen
        verbindungGebaeudeLoeschen.Close()
    End Sub

    ''' <summary>
    ''' Removes a record after three guards: the active record cannot be deleted, a flagged one
    ''' cannot while the configuration file is loaded, and the user must confirm. It then runs the
    ''' record's own statement, followed by DeleteProfileValues, DeleteDetailRows and
    ''' DeleteSummaryRows, optionally ApplyDependentRecords, and finally rebuilds the list. Only a
    ''' failure of the first statement stops the sequence; the helpers report their own errors and
    ''' return nothing, so later steps still run.
    ''' </summary>
    Sub DeleteRecord(ByVal auswahl As Integer, ByVal gebaeudename As String)
        If auswahl = FormDataStore.State.ActiveRunId Then
            MsgBox(StringResources.CannotDeleteActiveText(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
            Exit Sub
        ElseIf ConfigManager.Config.FileLoaded Then
            Dim ergebnis As Boolean
            ' IsFlagged answers True when its query fails, so an unreadable flag also blocks
            ' deletion.
            ergebnis = IsFlagged(auswahl)
            If ergebnis Then
                MsgBox(StringResources.CannotDeleteFlaggedText(FormTextLoader.StepCounter), MsgBoxStyle.Critical, Hauptform.Text)
                Exit Sub
            End If
        End If

        'Sicherheitsabfrage, ob wirklich löschen
        If MsgBox(StringResources.DeleteConfirmPrefixText(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & gebaeudename & StringTable2.GetString(643501423) & StringResources.DeleteConfirmSuffixText(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, Hauptform.Text) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim verbindunggebaeude_loeschen As New SQLite.SQLiteConnection, befehlgebaeude_loeschen As New SQLite.SQLiteCommand, lesergebaeude_loeschen As SQLite.SQLiteDataReader
        Dim fehlermeldunggebaeude_loeschen As Exception

        verbindunggebaeude_loeschen.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindunggebaeude_loeschen.Open()

            befehlgebaeude_loeschen.Connection = verbindunggebaeude_loeschen
            befehlgebaeude_loeschen.CommandText = StringTable2.GetString(643611723) & auswahl & StringTable2.GetString(643501819)
            lesergebaeude_loeschen = befehlgebaeude_loeschen.ExecuteReader
            lesergebaeude_loeschen.Close()

            'Verbindung zur Datenbank schließen
            verbindunggebaeude_loeschen.Close()
        Catch fehlermeldunggebaeude_loeschen
            MessageBox.Show(fehlermeldunggebaeude_loeschen.Message)
            verbindunggebaeude_loeschen.Close()
            Exit Sub
        End Try

        verbindunggebaeude_loeschen.Close()

        ' The record connection is already closed here; each helper opens and closes its own.
        DeleteProfileValues(auswahl)
        DeleteDetailRows(auswahl)
        DeleteSummaryRows(auswahl)

        ' Dependent entries are removed only on Yes; on No they remain in the database.
        If MsgBox(StringResources.DeleteDependentQuestionText(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Hauptform.Text) = MsgBoxResult.Yes Then
            ApplyDependentRecords(auswahl)
        End If

        RefreshList(True)
    End Sub

    ''' <summary>
    ''' Inserts a new record with the given name and description, then branches on imperativ. With
    ''' imperativ True the current inputs and entries are copied to the new id and it becomes active
    ''' at once. Otherwise the new id either gets the current inputs saved to it or, with
    ''' verwendeparameter True, simply becomes ActiveRunId; a default group whose settings depend on
    ''' DatabaseHelper.StageIndex is inserted, and SelectProfile loads the record. A database
    ''' failure shows the message and returns before the refresh and confirmation.
    ''' </summary>
    Sub CreateRecord(ByVal neuname As String, ByVal bezeichnung As String, ByVal imperativ As Boolean, ByVal verwendeparameter As Boolean)
        'Erstellt ein neues Gebäude.
        'In imperativ kann festgelegt werden, ob das Gebäude unmittelbar übernommen werden soll
        Dim verbindungGebaeudeSpeichern As New SQLite.SQLiteConnection, befehlGebaeudeSpeichern As New SQLite.SQLiteCommand, leserGebaeudeSpeichern As SQLite.SQLiteDataReader
        Dim id_que As Integer
        Dim fehlermeldung As Exception
        Dim prioritaetsrang As Integer
        Dim first_datakind As Integer
        Dim kennung As String
        ' Name and description go into single-quoted SQL literals, so their quotes are doubled.
        Dim quotedName As String = Replace(neuname, "'", "''")
        Dim quotedText As String = Replace(bezeichnung, "'", "''")

        verbindungGebaeudeSpeichern.ConnectionString = Utilities2.TimeText
        Try
            'Verbindung zur Datenbank herstellen
            verbindungGebaeudeSpeichern.Open()

            befehlGebaeudeSpeichern.Connection = verbindungGebaeudeSpeichern
            ' quotedName fills five separate fields of the insert; the creation time comes from
            ' two Now calls formatted with two different format strings.
            befehlGebaeudeSpeichern.CommandText = StringTable2.GetString(643611679) & quotedName & StringTable2.GetString(643497360) & quotedName & StringTable2.GetString(643497360) & quotedName & StringTable2.GetString(643497360) & quotedName & StringTable2.GetString(643497360) & CStr(0) & StringTable2.GetString(643497360) & quotedName & StringTable2.GetString(643612466) & quotedText & StringTable2.GetString(643497360) & ProjectForm.Data.Author & StringTable2.GetString(643497360) & ProjectForm.Data.Company & StringTable2.GetString(643497360) & Replace(ProjectForm.Data.Location, "'", "''") & StringTable2.GetString(643612447) & Format(Now, StringTable2.GetString(643514202)) & StringTable2.GetString(643497360) & Format(Now, StringTable2.GetString(643612422)) & StringTable2.GetString(643497360) & FormDataStore.State.OwnerId & StringTable2.GetString(643510001)
            leserGebaeudeSpeichern = befehlGebaeudeSpeichern.ExecuteReader
            leserGebaeudeSpeichern.Close()

            'Neue Id ermitteln
            befehlGebaeudeSpeichern.CommandText = StringTable2.GetString(643497354)
            leserGebaeudeSpeichern = befehlGebaeudeSpeichern.ExecuteReader
            Do While leserGebaeudeSpeichern.Read
                id_que = leserGebaeudeSpeichern.GetInt32(0)
            Loop
            leserGebaeudeSpeichern.Close()

            ' Order matters: inputs are saved under the new id and entries duplicated from the old
            ' ActiveRunId before ActiveRunId is overwritten, and the old id gets status True
            ' before the new one gets False.
            If imperativ Then
                'unmittelbar übernehmen
                FormDataStore.SaveInputsToDatabase(id_que, False)
                PlantRecordStore.DuplicateEntries(FormDataStore.State.ActiveRunId, id_que)
                SetActiveState(FormDataStore.State.ActiveRunId, True)
                SetActiveState(id_que, False)
                FormDataStore.State.ActiveRunId = id_que

                BannerRenderer.DrawBanner()
            Else
                If Not verwendeparameter Then
                    FormDataStore.SaveInputsToDatabase(id_que, True)
                Else
                    FormDataStore.State.ActiveRunId = id_que
                End If

                ' Stages 6 and 4 give priority 15, stage 5 and any other give 10; first_datakind
                ' is 1 for stages 4 to 6 and 12 otherwise, and each case takes its own identifier
                ' string.
                Select Case DatabaseHelper.StageIndex
                    Case 6
                        prioritaetsrang = 15
                        first_datakind = 1
                        kennung = StringTable2.GetString(643466425)
                    Case 5
                        prioritaetsrang = 10
                        first_datakind = 1
                        kennung = StringTable2.GetString(643466370)
                    Case 4
                        prioritaetsrang = 15
                        first_datakind = 1
                        kennung = StringTable2.GetString(643467065)
                    Case Else
                        prioritaetsrang = 10
                        first_datakind = 12
                        kennung = StringTable2.GetString(643467041)
                End Select

                'Senkengruppe mit Standardwerten anlegen
                befehlGebaeudeSpeichern.CommandText = StringTable2.GetString(643612655) & CStr(1) & StringTable2.GetString(643612610) &
                    Replace(Format(0.8, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643512455) &
                    CStr(1000) & StringTable2.GetString(643513196) &
                    CStr(0) & StringTable2.GetString(643513173) &
                    Replace(Format(3, StringTable2.GetString(643512411)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643513126) &
                    CStr(0) & StringTable2.GetString(643513257) &
                    CStr(1) & StringTable2.GetString(643512479) &
                    CStr(4) & StringTable2.GetString(643513653) &
                    CStr(0) & StringTable2.GetString(643512557) &
                    CStr(0) & StringTable2.GetString(643512529) &
                    CStr(0) & StringTable2.GetString(643612576) &
                    CStr(1) & StringTable2.GetString(643612547) &
                    Replace(Format(0.9, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643612254) &
                    CStr(5000) & StringTable2.GetString(643512932) &
                    first_datakind & StringTable2.GetString(643512905) &
                    CStr(4) & StringTable2.GetString(643512879) &
                    CStr(8) & StringTable2.GetString(643512850) &
                    CStr(3) & StringTable2.GetString(643513079) &
                    CStr(100000) & StringTable2.GetString(643513050) &
                    CStr(0) & StringTable2.GetString(643513016) &
                    CStr(25000) & StringTable2.GetString(643512988) &
                    kennung & StringTable2.GetString(643512968) &
                    CStr(0) & StringTable2.GetString(643513695) &
                    CStr(0) & StringTable2.GetString(643612226) &
                    quotedName & StringTable2.GetString(643612195) &
                    quotedText & StringTable2.GetString(643612393) &
                    Format(Now, StringTable2.GetString(643514202)) & StringTable2.GetString(643514181) &
                    prioritaetsrang & StringTable2.GetString(643514161) &
                    Format(Now, StringTable2.GetString(643514136)) & StringTable2.GetString(643514114) &
                    StringResources.DefaultNoteText(FormTextLoader.StepCounter) & StringTable2.GetString(643608952) &
                    CStr(0) & StringTable2.GetString(643608904) &
                    CStr(id_que) & StringTable2.GetString(643501819)
                ' Numeric defaults in this statement pass through the same separator replacement
                ' as elsewhere, and the new id_que is the last value concatenated into it.
                leserGebaeudeSpeichern = befehlGebaeudeSpeichern.ExecuteReader
                leserGebaeudeSpeichern.Close()
            End If
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindungGebaeudeSpeichern.Close()
            Exit Sub
        End Try

        'Verbindung zur Datenbank schließen
        verbindungGebaeudeSpeichern.Close()

        ' The list is refreshed before SelectProfile, so Records already contains the new record.
        RefreshList(True)

        If imperativ = False Then
            ' Clearing IsLoaded keeps SelectProfile from asking to save inputs that were just
            ' handled. noblatt follows verwendeparameter: with True, ActiveRunId already equals
            ' id_que, and without noblatt the already-active check in SelectProfile would stop the
            ' switch.
            Utilities2.IsLoaded = False
            If verwendeparameter = False Then
                SelectProfile(id_que, True, False)
            Else
                SelectProfile(id_que, True, True)
            End If
        End If

        MsgBox(StringResources.CreatedPrefixText(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & neuname & StringTable2.GetString(643501423) & StringResources.CreatedSuffixText(FormTextLoader.StepCounter), MsgBoxStyle.Information, Hauptform.Text)
        If imperativ Then
            ViewStateManager.ApplyViewVisibility(True)
        End If
    End Sub

    ''' <summary>
    ''' Writes the new name and entry text for gab_id with apostrophes doubled, then rebuilds the
    ''' list. A database error is shown but does not stop the refresh or the banner update. When
    ''' gab_id is the active record, ProjectForm.Data.Name and Location take the new values so the
    ''' banner matches.
    ''' </summary>
    Sub UpdateRecordName(ByVal gab_id As Integer, ByVal neuname As String, ByVal neintrag As String)
        Dim verbindunggebaeude_aendern As New SQLite.SQLiteConnection, befehlgebaeude_aendern As New SQLite.SQLiteCommand, leservergebaeude_aendern As SQLite.SQLiteDataReader
        Dim fehlermeldung As Exception

        verbindunggebaeude_aendern.ConnectionString = Utilities2.TimeText

        Try
            'Verbindung zur Datenbank herstellen
            verbindunggebaeude_aendern.Open()

            befehlgebaeude_aendern.Connection = verbindunggebaeude_aendern

            befehlgebaeude_aendern.CommandText = StringTable2.GetString(643608869) & Replace(neuname, "'", "''") & StringTable2.GetString(643608833) & Replace(neintrag, "'", "''") & StringTable2.GetString(643509367) & CStr(gab_id) & StringTable2.GetString(643501819)
            leservergebaeude_aendern = befehlgebaeude_aendern.ExecuteReader
            leservergebaeude_aendern.Close()

            'Verbindung zur Datenbank schließen
            verbindunggebaeude_aendern.Close()
        Catch fehlermeldung
            MessageBox.Show(fehlermeldung.Message)
            verbindunggebaeude_aendern.Close()
        End Try

        'Verbindung zur Datenbank schließen
        verbindunggebaeude_aendern.Close()

        RefreshList(True)

        'Beim aktuell gewählten Gebäude auch die Anzeige anpassen
        If gab_id = FormDataStore.State.ActiveRunId Then
            ProjectForm.Data.Name = neuname
            ProjectForm.Data.Location = neintrag
            BannerRenderer.DrawBanner()
        End If
    End Sub

    ''' <summary>
    ''' Linear search over Records(1 to RecordCount) returning the first matching slot; 0 means not
    ''' found, which cannot clash with a real slot because slot 0 is never filled. Example: with Ids
    ''' 7, 3 and 9 in slots 1 to 3, id 3 gives 2 and id 5 gives 0.
    ''' </summary>
    Function FindIndexById(ByVal gebaeude_id As Integer) As Integer
        Dim i As Integer

        FindIndexById = 0
        For i = 1 To RecordCount
            If Records(i).Id = gebaeude_id Then
                FindIndexById = i
                Exit For
            End If
        Next i
    End Function

    ''' <summary>
    ''' Collects the ids linked to gab_id and passes each to PlantRecordStore.DeleteEntry with
    ''' False. The reader and connection are closed before the loop, so none of this routine's
    ''' readers is open while DeleteEntry runs. If the query fails no entry is touched; an exception
    ''' from DeleteEntry is caught the same way and stops the remaining entries.
    ''' </summary>
    Sub ApplyDependentRecords(ByVal gab_id As Integer)
        Dim numtrunk As Integer
        Dim trunk(0) As Integer

        Dim verbindungwaerme_aktualisieren As New SQLite.SQLiteConnection, befehlwaerme_aktualisieren As New SQLite.SQLiteCommand, leserwaerme_aktualisieren As SQLite.SQLiteDataReader
        Dim fehlermeldungwaerme_aktualisieren As Exception

        verbindungwaerme_aktualisieren.ConnectionString = Utilities2.TimeText
        Try
            'Verbindung zur Datenbank herstellen
            verbindungwaerme_aktualisieren.Open()

            befehlwaerme_aktualisieren.Connection = verbindungwaerme_aktualisieren
            befehlwaerme_aktualisieren.CommandText = StringTable2.GetString(643484423) & CStr(gab_id) & StringTable2.GetString(643501819)
            leserwaerme_aktualisieren = befehlwaerme_aktualisieren.ExecuteReader

            Do While leserwaerme_aktualisieren.Read
                numtrunk = numtrunk + 1
                ReDim Preserve trunk(numtrunk)
                trunk(numtrunk) = leserwaerme_aktualisieren.GetInt32(0)
            Loop

            leserwaerme_aktualisieren.Close()
            verbindungwaerme_aktualisieren.Close()

            Dim i As Integer
            'Alle zugehörigen Einträge entfernen
            For i = 1 To numtrunk
                PlantRecordStore.DeleteEntry(trunk(i), False)
            Next
        Catch fehlermeldungwaerme_aktualisieren
            MessageBox.Show(fehlermeldungwaerme_aktualisieren.Message)
            verbindungwaerme_aktualisieren.Close()
            Exit Sub
        End Try

        verbindungwaerme_aktualisieren.Close()
    End Sub

    ''' <summary>
    ''' Runs one of two statements keyed by gebaeude_id, chosen by status. SelectProfile and
    ''' CreateRecord call it in pairs, first the previous active id with True, then the new id with
    ''' False. Errors are shown and not passed on, so the second call of a pair runs even if the
    ''' first failed.
    ''' </summary>
    Sub SetActiveState(ByVal gebaeude_id As Integer, ByVal status As Boolean)
        Dim verbindung_darstellung As New SQLite.SQLiteConnection, befehl_darstellung As New SQLite.SQLiteCommand, leser_anzeigestellung As SQLite.SQLiteDataReader
        Dim fehlermeldung_darstellung As Exception

        verbindung_darstellung.ConnectionString = Utilities2.TimeText
        Try
            'Verbindung zur Datenbank herstellen
            verbindung_darstellung.Open()

            befehl_darstellung.Connection = verbindung_darstellung
            If status Then
                befehl_darstellung.CommandText = StringTable2.GetString(643609078) & CStr(gebaeude_id) & StringTable2.GetString(643501819)
            Else
                befehl_darstellung.CommandText = StringTable2.GetString(643609022) & CStr(gebaeude_id) & StringTable2.GetString(643501819)
            End If
            leser_anzeigestellung = befehl_darstellung.ExecuteReader
            leser_anzeigestellung.Close()
            verbindung_darstellung.Close()
        Catch fehlermeldung_darstellung
            MessageBox.Show(fehlermeldung_darstellung.Message)
            verbindung_darstellung.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Boolean in the first column of the last row read; no rows gives False. On an
    ''' error it shows the message and returns True, so DeleteRecord refuses and SelectProfile warns
    ''' rather than going ahead unchecked.
    ''' </summary>
    Function IsFlagged(ByVal kind_id As Integer) As Boolean
        Dim verbindunglamen_suchen As New SQLite.SQLiteConnection, befehllamen_suchen As New SQLite.SQLiteCommand, leserlamen_suchen As SQLite.SQLiteDataReader
        Dim fehlermeldunglamen_suchen As Exception
        Dim heizungen As Boolean

        verbindunglamen_suchen.ConnectionString = Utilities2.TimeText
        Try
            'Verbindung zur Datenbank herstellen
            verbindunglamen_suchen.Open()

            befehllamen_suchen.Connection = verbindunglamen_suchen
            befehllamen_suchen.CommandText = StringTable2.GetString(643608960) & CStr(kind_id) & StringTable2.GetString(643501819)
            leserlamen_suchen = befehllamen_suchen.ExecuteReader
            Do While leserlamen_suchen.Read
                heizungen = leserlamen_suchen.GetBoolean(0)
            Loop
            leserlamen_suchen.Close()
            verbindunglamen_suchen.Close()

            IsFlagged = heizungen
        Catch fehlermeldunglamen_suchen
            MessageBox.Show(fehlermeldunglamen_suchen.Message)
            verbindunglamen_suchen.Close()
            Return True
        End Try
    End Function

    ''' <summary>
    ''' True when the number read from the first column of the last row exceeds 0; no rows leaves it
    ''' at 0. Unlike the other lookups it fails without a message, returning False, which makes
    ''' SelectProfile report missing hourly data.
    ''' </summary>
    Function HasHourlyData(ByVal kind_id As Integer) As Boolean
        Dim verbindunglamen_hauptsuchen As New SQLite.SQLiteConnection, befehllamen_hauptsuchen As New SQLite.SQLiteCommand, leserlamen_hauptsuchen As SQLite.SQLiteDataReader
        Dim fehlermeldunglamen_hauptsuchen As Exception
        Dim anzahl As Integer

        verbindunglamen_hauptsuchen.ConnectionString = Utilities2.TimeText
        Try
            'Verbindung zur Datenbank herstellen
            verbindunglamen_hauptsuchen.Open()

            befehllamen_hauptsuchen.Connection = verbindunglamen_hauptsuchen
            befehllamen_hauptsuchen.CommandText = StringTable2.GetString(643608655) & CStr(kind_id) & StringTable2.GetString(643501819)
            leserlamen_hauptsuchen = befehllamen_hauptsuchen.ExecuteReader
            Do While leserlamen_hauptsuchen.Read
                anzahl = leserlamen_hauptsuchen.GetInt32(0)
            Loop
            leserlamen_hauptsuchen.Close()
            verbindunglamen_hauptsuchen.Close()

            If anzahl > 0 Then Return True Else Return False
        Catch fehlermeldunglamen_hauptsuchen
            verbindunglamen_hauptsuchen.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Picks the record to start with. With the configuration file loaded, the stored id is used
    ''' directly if it matches a record that is not a default one. Otherwise it returns the id with
    ''' the latest Date after the DateSerial floor, skipping defaults while the file is loaded; 0
    ''' means nothing qualified. Example: with the file loaded, a newer default record A and an
    ''' older record B give B.
    ''' </summary>
    Function FindLatestRecordId() As Integer
        'Sucht den Eintrag mit dem jüngsten Datum.
        Dim arbeits_datum As Date
        Dim nummer_alt As Integer
        Dim i As Integer

        arbeits_datum = DateSerial(2000, 1, 1)

        nummer_alt = 0

        If ConfigManager.Config.FileLoaded Then
            ' CInt converts the stored text; a stored 0 skips the direct lookup and goes straight
            ' to the date scan.
            nummer_alt = CInt(AppDatabase.ReadSqliteStringValue(StringTable2.GetString(643509262), True))
            If nummer_alt <> 0 Then
                For i = 1 To RecordCount
                    If nummer_alt = Records(i).Id Then
                        If Records(i).IsDefault = False Then
                            Return Records(i).Id
                        End If
                        ' A match that is a default record ends the search without returning,
                        ' leaving the choice to the date scan.
                        Exit For
                    End If
                Next i
            End If
        End If

        nummer_alt = 0
        For i = 1 To RecordCount
            ' The comparison is strict, so on equal dates the earlier slot wins, and a record
            ' dated at or before the floor is never picked.
            If Records(i).Date > arbeits_datum Then
                If Not ConfigManager.Config.FileLoaded Or Not Records(i).IsDefault Then
                    arbeits_datum = Records(i).Date
                    nummer_alt = Records(i).Id
                End If
            End If
        Next i

        Return nummer_alt
    End Function

End Module
