''' <summary>
''' Starts the program in a fixed order while a splash progress bar from 1 to 25 advances after each
''' stage, with DoEvents and a 10 ms sleep so the splash can repaint. Paths and configuration come
''' first, then text tables, language, fuel and heating settings, the choice of database connection,
''' plants, checks and the source file, then form setup and data loading. The detail tabs are
''' removed into a saved list, and either the latest profile is selected or a file named on the
''' command line is imported. Helpers delete temp files after clearing their read-only flag, reset
''' the SQLite password, force control creation recursively and report zero query results by number.
''' </summary>
Friend Module StartupModule

    ''' <summary>
    ''' Startet das Programm
    ''' </summary>
    Public Sub RunStartupSequence()

        ' Fortschritt
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Minimum = 1
        ' At most 23 increments follow, 21 if neither conditional step runs, so Value peaks at 24
        ' or 22 and stays within the maximum, past which the bar would throw.
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Maximum = 25

        ' laden der Pfade
        Utilities2.ServerAddress = StringTable2.chy(643610420) & Application.StartupPath & StringTable2.chy(643022467)
        ' Like ServerAddress, LabelText and TimeText join a string-table prefix, the startup
        ' folder and a suffix; LabelText is the SQLite connection string in CheckSqliteRecords and
        ' ResetSqlitePassword.
        Utilities2.LabelText = StringTable2.chy(643610420) & Application.StartupPath & StringTable2.chy(643019042)
        Utilities2.TimeText = StringTable2.chy(643610420) & Application.StartupPath & StringTable2.chy(643610401)
        ' ImportPath has no prefix, only the startup folder and a suffix.
        Utilities2.ImportPath = Application.StartupPath & StringTable2.chy(643610558)

        ' Must come first because the apply calls below read their values from Config.
        ConfigManager.LoadConfig()

        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        ' Programm Ausgangsverzeichnis
        IO.Directory.SetCurrentDirectory(Application.StartupPath)

        ' From here on, relative paths resolve against the startup folder set just above.
        StringTable.LoadTextTables()
        TextTables.LoadAll()

        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        ' Language, fuel type and heating type come from the config fields SourceName, TargetName
        ' and OptionalText.
        ConfigManager.ApplyLanguage(ConfigManager.Config.SourceName)
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        ConfigManager.ApplyFuelType(ConfigManager.Config.TargetName)
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        ConfigManager.ApplyHeatingType(ConfigManager.Config.OptionalText)
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        ConfigManager.UpdateMenuChecks()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        DatabaseHelper.RefreshStageView()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        ' Fenstergröße wiederherstellen
        Utilities.DoNothing()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        Utilities2.ShowWarnings = False
        ' The fastest connection string is tried first; only if it is empty is a value read from
        ' SQLite with warnings on, and the proxy dialog opens when that value is empty too or a
        ' MySQL connection with it fails.
        Utilities2.ProfileName = AppDatabase.FindFastestConnectionString()

        If Utilities2.ProfileName = String.Empty Then
            Utilities2.ProfileName = AppDatabase.ReadSqliteStringValue(StringTable2.chy(643608578), False)
            Utilities2.ShowWarnings = True

            If Utilities2.ProfileName = String.Empty Then
                ProxySettings.ShowProxyDialog(True)
            ElseIf AppDatabase.CanOpenMySqlConnection(Utilities2.ProfileName) = False Then
                ProxySettings.ShowProxyDialog(True)
            End If

        End If

        ' IsBusy follows whether ProfileName is non-empty after any proxy dialog has run.
        If Utilities2.ProfileName = String.Empty Then
            Utilities2.IsBusy = False
        Else
            Utilities2.IsBusy = True
        End If
        ' DeleteTempFiles catches every exception, so a failure there does not stop startup.
        DeleteTempFiles()

        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        ' Laden der Anlagen
        Utilities.StartAnlagen()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        AppDatabase.RunStartupChecks()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        ConfigManager.TryOpenSourceFile()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        ' The caption suffix is added only when the source file was loaded; &= appends, so a
        ' second run would add it again.
        If ConfigManager.Config.FileLoaded = True Then

            With ApplicationHost.GetForms().Hauptform().groupBox12()
                ' das Fenstertext wird angepasst
                .Text &= StringResources.efq(FormTextLoader.StepCounter)

                ' die Felder müssen gefüllt werden, damit die übernommen werden
                Utilities.DoNothing()
            End With
        End If
        ' Forces every control of the main form, nested ones included, to be created at this
        ' point.
        CreateControlGraphics(ApplicationHost.GetForms().Hauptform())
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        Application.DoEvents()

        ' PromptUpdateAndExit and its progress step run only when a profile name was found.
        If Utilities2.IsBusy = True Then
            ConfigReader.PromptUpdateAndExit()
            ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End If

        TooltipSetup.ApplyTooltips()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        RecordLoader.Load()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        LookupTableLoader.LoadLookupTable()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        DatabaseSettings.LoadSettings()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        DatabaseLoader.LoadAllData()

        MWP_Anlagen.InitializeCoefficients()

        With ApplicationHost.GetForms().Hauptform()
            'aktuelles Datum einsetzen
            .dateTimePicker1().Value = Now

            .ComboBox1().Items.Clear()
            ' Thirty entries, 1 to 30 each joined with a separator and a unit text, so item index
            ' 0 stands for 1.
            For i = 1 To 30
                .ComboBox1().Items.Add(CStr(i) & StringTable2.chy(643529776) & StringResources.efr(FormTextLoader.StepCounter))
            Next
        End With

        ' damit die Tabs weg gehen
        For Each tabSeite As TabPage In ApplicationHost.GetForms().DetailsForm().MainTabControl().TabPages.Cast(Of TabPage)().ToArray()
            ' ToArray copies the pages first so removing them does not alter the collection being
            ' walked; each removed page is kept in OpenTabs.
            ApplicationHost.GetForms().DetailsForm().MainTabControl().TabPages.Remove(tabSeite)

            ' alle wegschmeißen und in sicherungs Liste aufnehmen
            Utilities2.OpenTabs.Add(tabSeite)
        Next

        Utilities2.FillYearKeys()
        Utilities2.FillLeapYearKeys()
        Utilities2.FillHourOfDay()
        Utilities2.FillLeapHourOfDay()
        Utilities2.FillQuarterKeys()

        ViewStateManager.ChangeStep(0)
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

        ViewStateManager.ApplySelectionState()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        FormValidation.ApplyDisplayState(False)
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)


        ' Records(1) must exist here; the preset is applied and the list refreshed only when its
        ' contact equals the edn(1) text.
        If ProfileStore.Records(1).Contact = StringResources.edn(1) Then
            DatabaseHelper.ApplyPreset(DatabaseHelper.StageIndex)
            ProfileStore.RefreshList(True)
        End If

        Dim befehleallesarray(0) As String
        ' Element 0 of GetCommandLineArgs is the program path, so UBound 0 means no arguments;
        ' with one file argument UBound is 1 and that file is imported instead of selecting the
        ' latest profile, and any further arguments are ignored.
        befehleallesarray = Environment.GetCommandLineArgs()

        If UBound(befehleallesarray) = 0 Then
            ProfileStore.SelectProfile(ProfileStore.FindLatestRecordId(), False, False)
            ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Else
            DatabaseExport.ImportDataFile(befehleallesarray(1))
        End If

        ' alle pools löschen
        Devart.Data.MySql.MySqlConnection.ClearAllPools()
        ApplicationHost.GetForms().SplashForm().StartupProgressBar().Value += 1
        Application.DoEvents()
        Threading.Thread.Sleep(10)

    End Sub


    ''' <summary>
    ''' Runs 66 queries on the SQLite database at LabelText, each a string-table command with 1 to
    ''' 66 appended, and shows the number for each result row whose first column is 0.
    ''' </summary>
    Public Sub CheckSqliteRecords()

        Dim sqlverbindung As New SQLite.SQLiteConnection
        Dim sqlbefehl As New SQLite.SQLiteCommand
        sqlverbindung.ConnectionString = Utilities2.LabelText
        sqlverbindung.Open()
        sqlbefehl.Connection = sqlverbindung
        Dim sqlreader As SQLite.SQLiteDataReader


        For i = 1 To 66

            sqlbefehl.CommandText = StringTable2.chy(643019203) & CStr(i)
            sqlreader = sqlbefehl.ExecuteReader

            While sqlreader.Read()
                If sqlreader.GetInt32(0) = 0 Then
                    MsgBox(CStr(i))
                End If
            End While
            ' Closed each round because one command and connection serve every query.
            sqlreader.Close()

        Next
        sqlverbindung.Close()
    End Sub


    ''' <summary>
    ''' löscht die temporären Dateien
    ''' </summary>
    Public Sub DeleteTempFiles()
        ' Each of two fixed names in the temp folder is deleted only if it exists and
        ' ClearReadOnlyFlag succeeds; any exception, such as a locked file, is swallowed.
        Try
            If IO.File.Exists(IO.Path.GetTempPath & StringTable2.chy(643597024)) = True Then
                If ClearReadOnlyFlag(IO.Path.GetTempPath & StringTable2.chy(643597024)) = True Then
                    IO.File.Delete(IO.Path.GetTempPath & StringTable2.chy(643597024))
                End If

            End If

            If IO.File.Exists(IO.Path.GetTempPath & StringTable2.chy(643596807)) = True Then
                If ClearReadOnlyFlag(IO.Path.GetTempPath & StringTable2.chy(643596807)) = True Then
                    IO.File.Delete(IO.Path.GetTempPath & StringTable2.chy(643596807))
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True for an existing file whose read-only flag was already clear or could be cleared; False
    ''' when the file is missing or setting the attributes throws.
    ''' </summary>
    Public Function ClearReadOnlyFlag(ByVal file As String) As Boolean
        ClearReadOnlyFlag = True
        If Not IO.File.Exists(file) Then
            ClearReadOnlyFlag = False
        Else
            Dim vFileInfo As New IO.FileInfo(file)
            With vFileInfo
                Try
                    ' Xor runs only after the flag is seen set, so it clears it and never sets it;
                    ' ReadOnly plus Archive becomes Archive.
                    If (.Attributes And IO.FileAttributes.ReadOnly) <> 0 Then
                        .Attributes = .Attributes Xor IO.FileAttributes.ReadOnly
                    End If
                Catch ex As Exception
                    ClearReadOnlyFlag = False
                End Try
            End With
        End If
    End Function


    Public Sub ResetSqlitePassword()
        Dim sqlverbindung As New SQLite.SQLiteConnection
        sqlverbindung.ConnectionString = Utilities2.LabelText
        Try

            ' Open and ChangePassword share one Try, so a failure in either is caught and the
            ' connection is closed on both paths.
            sqlverbindung.Open()
            ' Datenbank MIT passwort entschlüsseln
            sqlverbindung.ChangePassword(String.Empty)
            sqlverbindung.Close()
        Catch ex As Exception
            sqlverbindung.Close()
        End Try
    End Sub

    ''' <summary>
    ''' redrawed das Formular
    ''' </summary>
    ''' <param name="eintrag"></param>
    ''' <remarks></remarks>
    Public Sub CreateControlGraphics(ByVal eintrag As Control)
        ' Walks the control tree depth first, creating and disposing a Graphics and calling
        ' CreateControl for each control, and descends only into controls that have children.
        For Each Steuerelement As Control In eintrag.Controls
            Steuerelement.CreateGraphics().Dispose()
            Steuerelement.CreateControl()

            If Steuerelement.HasChildren = True Then
                CreateControlGraphics(Steuerelement)
            End If
        Next
    End Sub
End Module
