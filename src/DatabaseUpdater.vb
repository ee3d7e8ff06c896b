''' <summary>
''' Copies per-record hour and surcharge values between CashflowLoader.Records and the SQLite
''' database, and shows them grouped in the list and the FZuschlag dialog.
''' </summary>
Friend Module DatabaseUpdater

    ''' <summary>
    ''' Reads bqf and brg for each record whose brf is True, keyed by FormDataStore.State.cfx and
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
            If CashflowLoader.Records(intRow).brf = True Then
                Try
                    sqlCmd.CommandText = _
                        StringTable2.chy(643015941) & FormDataStore.State.cfx & _
                        StringTable2.chy(643016113) & intRow & _
                        StringTable2.chy(643501819)
                    sqlReader = sqlCmd.ExecuteReader()
                    While sqlReader.Read = True
                        ' The stored amount is multiplied by Utilities2.Balance before it is
                        ' placed in bsi(1).bqf.
                        CashflowLoader.Records(intRow).bsi(1).bqf = sqlReader.GetDecimal(0) * Utilities2.Balance
                        CashflowLoader.Records(intRow).brg = sqlReader.GetDecimal(1)
                    End While
                    sqlReader.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    connection.Close()
                End Try
            End If
        Next
        ' This pass must follow the reads, or the database values would overwrite the copies. From
        ' record 24 on, every brh 3 record with brt outside 2021–2022 takes record 23's bqf and
        ' brg, whatever its brf.
        For intRow As Integer = 24 To CashflowLoader.RecordCount
            If CashflowLoader.Records(intRow).brh = 3 And _
                ((CashflowLoader.Records(intRow).brt < 2021) Or _
                (CashflowLoader.Records(intRow).brt > 2022)) Then
                CashflowLoader.Records(intRow).bsi(1).bqf = _
                CashflowLoader.Records(23).bsi(1).bqf
                CashflowLoader.Records(intRow).brg = CashflowLoader.Records(23).brg

            End If
        Next
        connection.Close()

    End Sub

    ''' <summary>
    ''' Writes bqf and brg of every brf record. A count-style first column of zero selects the
    ''' command keyed by intChangeDay and the index; any positive value selects the command keyed by
    ''' FormDataStore.State.cfx and the index.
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
            If CashflowLoader.Records(intRow).brf = True Then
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
                            Replace(Format(CashflowLoader.Records(intRow).bsi(1).bqf, StringTable2.chy(643509776)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643509791) & _
                            Replace(Format(CashflowLoader.Records(intRow).brg, StringTable2.chy(643510838)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643510001)

                        sqlReader = sqlCmd.ExecuteReader()
                        sqlReader.Close()
                    ElseIf boolNew = boolEintrag1 Then

                        sqlCmd.Connection = connection
                        sqlCmd.CommandText = StringTable2.chy(643015929) & _
                            Replace(Format(CashflowLoader.Records(intRow).bsi(1).bqf, StringTable2.chy(643509776)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643015877) & _
                            Replace(Format(CashflowLoader.Records(intRow).brg, StringTable2.chy(643510838)), _
                            StringTable2.chy(643498903), StringTable2.chy(643532695)) & _
                            StringTable2.chy(643506310) & FormDataStore.State.cfx & _
                            StringTable2.chy(643016113) & intRow & _
                            StringTable2.chy(643501819)

                        sqlReader = sqlCmd.ExecuteReader()
                        sqlReader.Close()

                    End If

                Catch ex As Exception
                    ' On failure the display state is cleared, the project is released and two
                    ' messages follow: a critical one titled with the main form's caption, then
                    ' the exception text.
                    FormDataStore.State.cga = False
                    FormValidation.ApplyDisplayState(False)
                    ProjectLoader.Release()
                    MsgBox(StringTable2.chy(643015854), _
                        MsgBoxStyle.Critical, ApplicationHost.GetForms().kzr().Text)
                    MessageBox.Show(ex.Message)
                    connection.Close()
                End Try
            End If
        Next
        connection.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the list: one row per run of consecutive brf records sharing a brh, taken from the
    ''' first record of the run. Hidden columns 3 and 4 keep the record index and brh.
    ''' </summary>
    Public Sub RefreshListView()

        Dim boolEntity As Boolean = True

        With ApplicationHost.GetForms().kzr().__nae70409968245416aee59c29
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

                If CashflowLoader.Records(intRow).brf = True Then

                    ' The first row has no previous row to compare brh with.
                    If intListCount = 0 Then

                        .Items.Add(CashflowLoader.Records(intRow).bqm(StringTable.TableVersion))

                        ' With bmr True the amount is shown as a percentage, e.g. bqf 0.25 appears
                        ' as 25 with the bmq unit; otherwise as stored with the bmp unit.
                        If CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = False Then
                            .Items(intListCount).SubItems.Add(Format( _
                                CashflowLoader.Records(intRow).bsi(1).bqf, StringTable2.chy(643015384) _
                                 & CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmp & StringTable2.chy(643507266) _
                               ))
                        ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = boolEntity Then
                            .Items(intListCount).SubItems.Add(Format( _
                              CashflowLoader.Records(intRow).bsi(1).bqf * 100, _
                              StringTable2.chy(643015384) _
                                & CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmq & StringTable2.chy(643507266) _
                              ))
                        End If

                        .Items(intListCount).SubItems.Add(Format( _
                            CashflowLoader.Records(intRow).brg, StringTable2.chy(643506936)))
                        .Items(intListCount).SubItems.Add(intRow)
                        .Items(intListCount).SubItems.Add(CashflowLoader.Records(intRow).brh)

                        intListCount += 1

                    Else

                        ' Only the last added row is compared, so brh values 1, 1, 2, 1 yield
                        ' three rows, not two.
                        If CInt(.Items(intListCount - 1).SubItems(4).Text) = _
                            CashflowLoader.Records(intRow).brh Then
                        Else

                            .Items.Add(CashflowLoader.Records(intRow).bqm(StringTable.TableVersion))

                            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = False Then
                                .Items(intListCount).SubItems.Add(Format( _
                                    CashflowLoader.Records(intRow).bsi(1).bqf, StringTable2.chy(643015384) _
                                     & CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmp & StringTable2.chy(643507266) _
                                   ))
                            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = boolEntity Then
                                .Items(intListCount).SubItems.Add(Format( _
                                  CashflowLoader.Records(intRow).bsi(1).bqf * 100, _
                                  StringTable2.chy(643015384) _
                                    & CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmq & StringTable2.chy(643507266) _
                                  ))
                            End If

                            .Items(intListCount).SubItems.Add(Format( _
                                CashflowLoader.Records(intRow).brg, StringTable2.chy(643506936)))
                            .Items(intListCount).SubItems.Add(intRow)
                            .Items(intListCount).SubItems.Add(CashflowLoader.Records(intRow).brh)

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
    ''' Fills the modal surcharge dialog from record intCases. brg shows as a percentage;
    ''' ResultLabel holds the record index.
    ''' </summary>
    Public Sub ShowDetailDialog(ByVal intCases As Integer)

        Dim boolEntity As Boolean = True
        Dim ShowZuschlag As WindowsApplication1.FZuschlag = ApplicationHost.GetForms().kzq()

        ShowZuschlag.Text = CashflowLoader.Records(intCases).bqm(StringTable.TableVersion) & _
            StringResources.LabelSet18(FormTextLoader.StepCounter)
        ShowZuschlag.PercentTextBox.Text = Format( _
            CashflowLoader.Records(intCases).brg * 100, StringTable2.chy(643499764))
        If CashflowLoader.Records(intCases).brs = False Then
            ShowZuschlag.AmountLabel.Text = StringResources.LabelSet19(FormTextLoader.StepCounter)
        Else
            ShowZuschlag.AmountLabel.Text = StringResources.LabelSet20(FormTextLoader.StepCounter)
        End If

        If CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = False Then
            If CashflowLoader.Records(intCases).brs = False Then
                ShowZuschlag.AmountTextBox.Text = Format( _
                           CashflowLoader.Records(intCases).bsi(1).bqf, StringTable2.chy(643499764))
            Else
                ' For brs records bqf is stored negative; the dialog shows it with the sign
                ' flipped, e.g. -8 shows as 8.
                ShowZuschlag.AmountTextBox.Text = Format( _
                           (-CashflowLoader.Records(intCases).bsi(1).bqf), StringTable2.chy(643499764))
            End If
            ShowZuschlag.AmountUnitLabel.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmp _
                & StringTable2.chy(643499755)

        ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = boolEntity Then
            If CashflowLoader.Records(intCases).brs = False Then
                ShowZuschlag.AmountTextBox.Text = Format( _
                           CashflowLoader.Records(intCases).bsi(1).bqf * 100, StringTable2.chy(643499764))
            Else
                ShowZuschlag.AmountTextBox.Text = Format( _
                           (-CashflowLoader.Records(intCases).bsi(1).bqf * 100), StringTable2.chy(643499764))
            End If
            ShowZuschlag.AmountUnitLabel.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmq _
                & StringTable2.chy(643499755)
        End If

        ShowZuschlag.ResultLabel.Text = intCases
        ShowZuschlag.InfoLabel.Text = CashflowLoader.Records(intCases).btd(FormTextLoader.StepCounter)
        ShowZuschlag.NoteLabel.Text = CashflowLoader.Records(intCases).bte(FormTextLoader.StepCounter)

        ShowZuschlag.ShowDialog()
        ShowZuschlag = Nothing

    End Sub

    ''' <summary>
    ''' Applies the dialog to record IchStundenpaket and to every record with the same brh, brf or
    ''' not. A percent of 15 becomes brg 0.15.
    ''' </summary>
    Public Sub ApplyDialogValues(IchStundenpaket As Integer)

        Dim Stunden As Double
        Dim boolEntity As Boolean = True
        Dim IchZuschlag As WindowsApplication1.FZuschlag = ApplicationHost.GetForms().kzq()

        ' CDbl throws on text it cannot parse; the amount is read only after this, so brg of the
        ' chosen record may already be changed when that happens.
        CashflowLoader.Records(IchStundenpaket).brg = _
            CDbl(IchZuschlag.PercentTextBox.Text) / 100

        For Stundenpaket As Integer = 1 To CashflowLoader.RecordCount

            If CashflowLoader.Records(IchStundenpaket).brh = _
                CashflowLoader.Records(Stundenpaket).brh Then

                If CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = False Then
                    Stunden = _
                        CDbl(IchZuschlag.AmountTextBox.Text)
                ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).bmr = boolEntity Then
                    ' With bmr True the amount was shown times 100, so it is divided back, e.g. 25
                    ' becomes 0.25.
                    Stunden = _
                        CDbl(IchZuschlag.AmountTextBox.Text) / 100
                End If

                If CashflowLoader.Records(Stundenpaket).brs = False Then
                    CashflowLoader.Records(Stundenpaket).bsi(1).bqf = _
                        Stunden
                Else
                    ' For brs records with btf True the negated amount goes to brj, and bqf is
                    ' left unchanged.
                    If CashflowLoader.Records(Stundenpaket).btf = True Then
                        CashflowLoader.Records(Stundenpaket).brj = _
                            -Stunden
                    Else
                        ' brh 3 records with brt 2021 or 2022 keep their bqf on this negated path;
                        ' records with brs False are set regardless.
                        If CashflowLoader.Records(Stundenpaket).brh = 3 And _
                           (CashflowLoader.Records(Stundenpaket).brt > 2020 And _
                            CashflowLoader.Records(Stundenpaket).brt < 2023) Then

                        Else

                            CashflowLoader.Records(Stundenpaket).bsi(1).bqf = _
                                -Stunden

                        End If

                    End If
                End If

                ' brh 3 records with brt 2021 or 2022 keep their brg, except the chosen record,
                ' whose brg was already set above.
                If CashflowLoader.Records(Stundenpaket).brh = 3 And _
                    (CashflowLoader.Records(Stundenpaket).brt > 2020 And _
                     CashflowLoader.Records(Stundenpaket).brt < 2023) Then

                Else

                    CashflowLoader.Records(Stundenpaket).brg = _
                        CashflowLoader.Records(IchStundenpaket).brg

                End If

            End If

        Next

        ' The list is rebuilt before the dialog closes so it shows the new values.
        DatabaseUpdater.RefreshListView()

        IchZuschlag.Close()
        IchZuschlag = Nothing

    End Sub

End Module
