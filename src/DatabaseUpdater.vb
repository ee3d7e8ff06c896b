''' <summary>
''' Copies per-record hour and surcharge values between CashflowLoader.Records and the SQLite
''' database, and shows them grouped in the list and the FZuschlag dialog.
''' </summary>
Friend Module DatabaseUpdater

    ''' <summary>
    ''' Reads Factor and Indexation for each record whose IsSeasonal is True, keyed by FormDataStore.State.ActiveRunId and
    ''' the record index. With several rows the last one wins; with none the record keeps its
    ''' current values.
    ''' </summary>
    Public Sub SyncRatesFromDatabase()

        Dim sqlCmd As New System.Data.SQLite.SQLiteCommand
        Dim sqlReader As System.Data.SQLite.SQLiteDataReader
        Dim connection As New System.Data.SQLite.SQLiteConnection
        connection.ConnectionString = Utilities2.TimeText
        connection.Open()
        sqlCmd.Connection = connection

        ' Records are addressed from index 1 to RecordCount; index 0 is never touched here.
        For intRow As Integer = 1 To CashflowLoader.RecordCount
            If CashflowLoader.Records(intRow).IsSeasonal = True Then
                Try
                    sqlCmd.CommandText = _
                        StringTable2.chy(643015941) & FormDataStore.State.ActiveRunId & _
                        StringTable2.chy(643016113) & intRow & _
                        StringTable2.chy(643501819)
                    sqlReader = sqlCmd.ExecuteReader()
                    While sqlReader.Read = True
                        ' The stored amount is multiplied by Utilities2.Balance before it is
                        ' placed in Tranches(1).Factor.
                        CashflowLoader.Records(intRow).Tranches(1).Factor = sqlReader.GetDecimal(0) * Utilities2.Balance
                        CashflowLoader.Records(intRow).Indexation = sqlReader.GetDecimal(1)
                    End While
                    sqlReader.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    connection.Close()
                    ' The connection is closed, so the later records are not read.
                    Exit For
                End Try
            End If
        Next
        ' This pass must follow the reads, or the database values would overwrite the copies. From
        ' record 24 on, every Category 3 record with StartPeriod outside 2021–2022 takes record 23's Factor and
        ' Indexation, whatever its IsSeasonal.
        For intRow As Integer = 24 To CashflowLoader.RecordCount
            If CashflowLoader.Records(intRow).Category = 3 And _
                ((CashflowLoader.Records(intRow).StartPeriod < 2021) Or _
                (CashflowLoader.Records(intRow).StartPeriod > 2022)) Then
                CashflowLoader.Records(intRow).Tranches(1).Factor = _
                CashflowLoader.Records(23).Tranches(1).Factor
                CashflowLoader.Records(intRow).Indexation = CashflowLoader.Records(23).Indexation

            End If
        Next
        connection.Close()

    End Sub

    ''' <summary>
    ''' Writes Factor and Indexation of every IsSeasonal record. A count-style first column of zero selects the
    ''' command keyed by intChangeDay and the index; any positive value selects the command keyed by
    ''' FormDataStore.State.ActiveRunId and the index.
    ''' </summary>
    Public Sub UpsertRecord(ByVal intChangeDay As Integer)

        ' boolNew starts False and is not reset per record, so a query that returns no row reuses
        ' the previous record's result.
        Dim boolNew As Boolean
        Dim boolEintrag1 As Boolean = True

        Dim sqlCmd As New System.Data.SQLite.SQLiteCommand
        Dim sqlReader As System.Data.SQLite.SQLiteDataReader
        Dim connection As New System.Data.SQLite.SQLiteConnection
        connection.ConnectionString = Utilities2.TimeText
        connection.Open()
        sqlCmd.Connection = connection

        For intRow As Integer = 1 To CashflowLoader.RecordCount
            If CashflowLoader.Records(intRow).IsSeasonal = True Then
                Try
                    sqlCmd.CommandText = _
                        StringTable2.chy(643016094) & intChangeDay & _
                        StringTable2.chy(643016113) & intRow & _
                        StringTable2.chy(643501819)
                    sqlReader = sqlCmd.ExecuteReader()

                    While sqlReader.Read
                        If sqlReader.GetInt32(0) > 0 Then
                            boolNew = True
                        Else
                            boolNew = False
                        End If
                    End While
                    sqlReader.Close()

                    If boolNew = False Then
                        sqlCmd.Connection = connection
                        sqlCmd.CommandText = StringTable2.chy(643015772) & intChangeDay & _
                            StringTable2.chy(643509791) & intRow & _
                            StringTable2.chy(643509791) & _
                            Replace(Format(CashflowLoader.Records(intRow).Tranches(1).Factor, StringTable2.chy(643509776)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643509791) & _
                            Replace(Format(CashflowLoader.Records(intRow).Indexation, StringTable2.chy(643510838)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643510001)

                        sqlReader = sqlCmd.ExecuteReader()
                        sqlReader.Close()
                    ElseIf boolNew = boolEintrag1 Then

                        sqlCmd.Connection = connection
                        sqlCmd.CommandText = StringTable2.chy(643015929) & _
                            Replace(Format(CashflowLoader.Records(intRow).Tranches(1).Factor, StringTable2.chy(643509776)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643015877) & _
                            Replace(Format(CashflowLoader.Records(intRow).Indexation, StringTable2.chy(643510838)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643506310) & FormDataStore.State.ActiveRunId & _
                            StringTable2.chy(643016113) & intRow & _
                            StringTable2.chy(643501819)

                        sqlReader = sqlCmd.ExecuteReader()
                        sqlReader.Close()

                    End If

                Catch ex As Exception
                    ' On failure the display state is cleared, the project is released and two
                    ' messages follow: a critical one titled with the main form's caption, then
                    ' the exception text.
                    FormDataStore.State.IsValid = False
                    FormValidation.ApplyDisplayState(False)
                    ProjectLoader.Release()
                    MsgBox(StringTable2.chy(643015854), _
                        MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                    MessageBox.Show(ex.Message)
                    connection.Close()
                    ' The connection is closed, so the later records are not written.
                    Exit For
                End Try
            End If
        Next
        connection.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the list: one row per run of consecutive IsSeasonal records sharing a Category, taken from the
    ''' first record of the run. Hidden columns 3 and 4 keep the record index and Category.
    ''' </summary>
    Public Sub RefreshListView()

        Dim boolEntity As Boolean = True

        With ApplicationHost.GetForms().Hauptform().CashflowRecordsListView
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.LabelSet15(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.LabelSet16(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.LabelSet17(FormTextLoader.StepCounter))
            .Columns.Add(StringTable2.chy(643015812))
            .Columns.Add(StringTable2.chy(643016560))

            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Right
            .Columns(2).TextAlign = HorizontalAlignment.Right

            Dim intListCount As Integer

            For intRow As Integer = 1 To CashflowLoader.RecordCount

                If CashflowLoader.Records(intRow).IsSeasonal = True Then

                    ' The first row has no previous row to compare Category with.
                    If intListCount = 0 Then

                        .Items.Add(CashflowLoader.Records(intRow).Labels(StringTable.TableVersion))

                        ' With IsActive True the amount is shown as a percentage, e.g. Factor 0.25 appears
                        ' as 25 with the Unit unit; otherwise as stored with the Name unit.
                        If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                            .Items(intListCount).SubItems.Add(Format( _
                                CashflowLoader.Records(intRow).Tranches(1).Factor, StringTable2.chy(643015384) _
                                 & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507266) _
                               ))
                        ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = boolEntity Then
                            .Items(intListCount).SubItems.Add(Format( _
                              CashflowLoader.Records(intRow).Tranches(1).Factor * 100, _
                              StringTable2.chy(643015384) _
                                & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507266) _
                              ))
                        End If

                        .Items(intListCount).SubItems.Add(Format( _
                            CashflowLoader.Records(intRow).Indexation, StringTable2.chy(643506936)))
                        .Items(intListCount).SubItems.Add(intRow)
                        .Items(intListCount).SubItems.Add(CashflowLoader.Records(intRow).Category)

                        intListCount += 1

                    Else

                        ' Only the last added row is compared, so Category values 1, 1, 2, 1 yield
                        ' three rows, not two.
                        If CInt(.Items(intListCount - 1).SubItems(4).Text) = _
                            CashflowLoader.Records(intRow).Category Then
                        Else

                            .Items.Add(CashflowLoader.Records(intRow).Labels(StringTable.TableVersion))

                            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                                .Items(intListCount).SubItems.Add(Format( _
                                    CashflowLoader.Records(intRow).Tranches(1).Factor, StringTable2.chy(643015384) _
                                     & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507266) _
                                   ))
                            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = boolEntity Then
                                .Items(intListCount).SubItems.Add(Format( _
                                  CashflowLoader.Records(intRow).Tranches(1).Factor * 100, _
                                  StringTable2.chy(643015384) _
                                    & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507266) _
                                  ))
                            End If

                            .Items(intListCount).SubItems.Add(Format( _
                                CashflowLoader.Records(intRow).Indexation, StringTable2.chy(643506936)))
                            .Items(intListCount).SubItems.Add(intRow)
                            .Items(intListCount).SubItems.Add(CashflowLoader.Records(intRow).Category)

                            intListCount += 1

                        End If

                    End If

                End If

            Next

            ' Width -2 sizes a column to fit both header and content; width 0 hides the helper
            ' columns that row 182 reads back.
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2
            .Columns(3).Width = 0
            .Columns(4).Width = 0

        End With

    End Sub

    ''' <summary>
    ''' Fills the modal surcharge dialog from record intCases. Indexation shows as a percentage;
    ''' ResultLabel holds the record index.
    ''' </summary>
    Public Sub ShowDetailDialog(ByVal intCases As Integer)

        Dim boolEntity As Boolean = True
        Dim ShowZuschlag As WindowsApplication1.FZuschlag = ApplicationHost.GetForms().FZuschlag

        ShowZuschlag.Text = CashflowLoader.Records(intCases).Labels(StringTable.TableVersion) & _
            StringResources.LabelSet18(FormTextLoader.StepCounter)
        ShowZuschlag.PercentTextBox.Text = Format( _
            CashflowLoader.Records(intCases).Indexation * 100, StringTable2.chy(643499764))
        If CashflowLoader.Records(intCases).IsCapped = False Then
            ShowZuschlag.AmountLabel.Text = StringResources.LabelSet19(FormTextLoader.StepCounter)
        Else
            ShowZuschlag.AmountLabel.Text = StringResources.LabelSet20(FormTextLoader.StepCounter)
        End If

        If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
            If CashflowLoader.Records(intCases).IsCapped = False Then
                ShowZuschlag.AmountTextBox.Text = Format( _
                           CashflowLoader.Records(intCases).Tranches(1).Factor, StringTable2.chy(643499764))
            Else
                ' For IsCapped records Factor is stored negative; the dialog shows it with the sign
                ' flipped, e.g. -8 shows as 8.
                ShowZuschlag.AmountTextBox.Text = Format( _
                           (-CashflowLoader.Records(intCases).Tranches(1).Factor), StringTable2.chy(643499764))
            End If
            ShowZuschlag.AmountUnitLabel.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name _
                & StringTable2.chy(643499755)

        ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = boolEntity Then
            If CashflowLoader.Records(intCases).IsCapped = False Then
                ShowZuschlag.AmountTextBox.Text = Format( _
                           CashflowLoader.Records(intCases).Tranches(1).Factor * 100, StringTable2.chy(643499764))
            Else
                ShowZuschlag.AmountTextBox.Text = Format( _
                           (-CashflowLoader.Records(intCases).Tranches(1).Factor * 100), StringTable2.chy(643499764))
            End If
            ShowZuschlag.AmountUnitLabel.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit _
                & StringTable2.chy(643499755)
        End If

        ShowZuschlag.ResultLabel.Text = intCases
        ShowZuschlag.InfoLabel.Text = CashflowLoader.Records(intCases).NotesA(FormTextLoader.StepCounter)
        ShowZuschlag.NoteLabel.Text = CashflowLoader.Records(intCases).NotesB(FormTextLoader.StepCounter)

        ShowZuschlag.ShowDialog()
        ShowZuschlag = Nothing

    End Sub

    ''' <summary>
    ''' Applies the dialog to record IchStundenpaket and to every record with the same Category, IsSeasonal or
    ''' not. A percent of 15 becomes Indexation 0.15.
    ''' </summary>
    Public Sub ApplyDialogValues(IchStundenpaket As Integer)

        Dim Stunden As Double
        Dim boolEntity As Boolean = True
        Dim IchZuschlag As WindowsApplication1.FZuschlag = ApplicationHost.GetForms().FZuschlag

        ' CDbl throws on text it cannot parse; the amount is read only after this, so Indexation of the
        ' chosen record may already be changed when that happens.
        CashflowLoader.Records(IchStundenpaket).Indexation = _
            CDbl(IchZuschlag.PercentTextBox.Text) / 100

        For Stundenpaket As Integer = 1 To CashflowLoader.RecordCount

            If CashflowLoader.Records(IchStundenpaket).Category = _
                CashflowLoader.Records(Stundenpaket).Category Then

                If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                    Stunden = _
                        CDbl(IchZuschlag.AmountTextBox.Text)
                ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = boolEntity Then
                    ' With IsActive True the amount was shown times 100, so it is divided back, e.g. 25
                    ' becomes 0.25.
                    Stunden = _
                        CDbl(IchZuschlag.AmountTextBox.Text) / 100
                End If

                If CashflowLoader.Records(Stundenpaket).IsCapped = False Then
                    CashflowLoader.Records(Stundenpaket).Tranches(1).Factor = _
                        Stunden
                Else
                    ' For IsCapped records with IsFlagged True the negated amount goes to Premium, and Factor is
                    ' left unchanged.
                    If CashflowLoader.Records(Stundenpaket).IsFlagged = True Then
                        CashflowLoader.Records(Stundenpaket).Premium = _
                            -Stunden
                    Else
                        ' Category 3 records with StartPeriod 2021 or 2022 keep their Factor on this negated path;
                        ' records with IsCapped False are set regardless.
                        If CashflowLoader.Records(Stundenpaket).Category = 3 And _
                           (CashflowLoader.Records(Stundenpaket).StartPeriod > 2020 And _
                            CashflowLoader.Records(Stundenpaket).StartPeriod < 2023) Then

                        Else

                            CashflowLoader.Records(Stundenpaket).Tranches(1).Factor = _
                                -Stunden

                        End If

                    End If
                End If

                ' Category 3 records with StartPeriod 2021 or 2022 keep their Indexation, except the chosen record,
                ' whose Indexation was already set above.
                If CashflowLoader.Records(Stundenpaket).Category = 3 And _
                    (CashflowLoader.Records(Stundenpaket).StartPeriod > 2020 And _
                     CashflowLoader.Records(Stundenpaket).StartPeriod < 2023) Then

                Else

                    CashflowLoader.Records(Stundenpaket).Indexation = _
                        CashflowLoader.Records(IchStundenpaket).Indexation

                End If

            End If

        Next

        ' The list is rebuilt before the dialog closes so it shows the new values.
        DatabaseUpdater.RefreshListView()

        IchZuschlag.Close()
        IchZuschlag = Nothing

    End Sub

End Module
