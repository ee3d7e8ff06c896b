' The jobs of the program's shell behind the licence check: the proxy/server dialog, the language,
' country and currency menus, the step navigation, hints, about, the window layout and the exit
' prompt.
Public Class StartShellTests

    ' Settings > Proxy opens the proxy dialog (start-up opens it the same way when no server
    ' answers): the stored entries are read into its boxes; with the hidden SQL every record
    ' comes back empty, and CBool("") of the saved-password flag ends the job before it shows.
    <Fact>
    Public Sub ProxyDialogStopsAtTheEmptySavedPasswordRecord()
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Utilities2.TimeText = NewDatabase()
        Dim dialog = ApplicationHost.GetForms().FProxy
        dialog.HostTextBox.Text = "old host"
        Assert.Throws(Of InvalidCastException)(Sub() ApplicationHost.GetForms().Hauptform.proxyEinstellungenToolStripMenuItem.PerformClick())
        Assert.Equal("", dialog.HostTextBox.Text)
        Assert.Equal("", dialog.PasswordTextBox.Text)
        Assert.False(dialog.Visible)
    End Sub

    ' Connect and Test on the proxy dialog: the server's port is a hidden string, CInt("") throws
    ' before any connection is tried, and both end in the failure branch: Connect clears the
    ' connection profile and hides the dialog, Test only reports; one message each.
    <Fact>
    Public Sub ProxyConnectAndTestStopAtTheHiddenServerPort()
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Dim dialog = ApplicationHost.GetForms().FProxy
        dialog.HostTextBox.Text = "proxy.local"
        dialog.PortTextBox.Text = "8080"
        Utilities2.ProfileName = "previous"
        dialog.Show()
        Assert.Equal(1, ModalAnswerer.Run(Sub() Click(dialog.ConnectButton)))
        Assert.Equal("", Utilities2.ProfileName)
        Assert.False(dialog.Visible)
        Utilities2.ProfileName = "previous"
        dialog.Show()
        Assert.Equal(1, ModalAnswerer.Run(Sub() Click(dialog.TestButton)))
        Assert.Equal("previous", Utilities2.ProfileName)
        Assert.True(dialog.Visible)
        dialog.Dispose()
    End Sub

    ' The settings the start applies: an empty language, country and currency mean German,
    ' Germany and the first currency of the catalogue (plain SQL, from a scratch database), and
    ' the language's texts go onto every form; UpdateMenuChecks ticks German, Germany and the
    ' first currency and shows their flags. Choosing another language from the menu writes
    ' the settings file, whose name is hidden: nothing is written or shown.
    <Fact>
    Public Sub EmptySettingsMeanGermanGermanyAndTheFirstCurrency()
        StringTable.LoadTextTables()
        Utilities2.ServerAddress = NewDatabase(
            "CREATE TABLE Becken (BerechnungsID INTEGER, c1 TEXT, c2 TEXT, c3 TEXT, c4 TEXT, c5 TEXT, Code TEXT, Name TEXT, Unit TEXT, IsActive INTEGER, Price NUMERIC, Note TEXT, Nutzungsart TEXT, Typ TEXT)",
            "INSERT INTO Becken VALUES (1,'a','b','c','d','e','EUR','€','€/kWh',1,1,'', 'WÜ','Becken')",
            "INSERT INTO Becken VALUES (2,'a','b','c','d','e','PLN','zł','zł/kWh',1,4.3,'', 'WÜ','Becken')")
        FormTextLoader.StepCounter = 3
        DatabaseHelper.StageIndex = 5
        CatalogLoader.SelectedIndex = 2
        ConfigManager.ApplyLanguage("")
        Assert.Equal(1, FormTextLoader.StepCounter)
        ConfigManager.ApplyFuelType("")
        ConfigManager.ApplyHeatingType("")
        Assert.Equal(1, DatabaseHelper.StageIndex)
        Assert.Equal(1, CatalogLoader.SelectedIndex)
        Assert.Equal("€", CatalogLoader.PendingText)
        Assert.Equal(2, CatalogLoader.Entries.Length - 1)
        ApplicationHost.GetForms().Hauptform = Nothing
        Dim form = ApplicationHost.GetForms().Hauptform
        ConfigManager.UpdateMenuChecks()
        Assert.True(form.deutschToolStripMenuItem1.Checked)
        Assert.True(form.deutschlandToolStripMenuItem.Checked)
        Assert.True(form.eurToolStripMenuItem.Checked)
        Assert.NotNull(form.interfaceLanguageToolStripMenuItem.Image)
        Assert.Equal(0, ModalAnswerer.Run(Sub() form.englischToolStripMenuItem1.PerformClick()))
    End Sub

    ' Options > Report language: a choice unticks the others, shows its flag and becomes the
    ' option that closing the window saves.
    <Fact>
    Public Sub ReportLanguageMenuKeepsOneChoice()
        ApplicationHost.GetForms().Hauptform = Nothing
        Dim form = ApplicationHost.GetForms().Hauptform
        form.DeutschToolStripMenuItem.Checked = True
        form.polnischToolStripMenuItem.PerformClick()
        Assert.False(form.DeutschToolStripMenuItem.Checked)
        Assert.True(form.polnischToolStripMenuItem.Checked)
        Assert.NotNull(form.PictureBox2.Image)
        Assert.Equal(3, DatabaseSettings.Settings.SelectedOption)
    End Sub

    ' Back from step 1 in the shown main window: the step check passes, step 0 shows the project
    ' list (reloaded with hidden SQL: a message) and hides the step buttons; its hint text comes
    ' from a table that start-up reads with hidden SQL (it stays empty), so the job stops there.
    <Fact>
    Public Sub BackToStepZeroShowsTheProjectListAndStopsAtItsHiddenHintText()
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Utilities2.TimeText = NewDatabase()
        ApplicationHost.GetForms().Hauptform = Nothing
        Dim form = ApplicationHost.GetForms().Hauptform
        form.TabControl1.SelectedIndex = 1
        Utilities2.CurrentStep = 1
        LookupTableLoader.LookupTable = Nothing
        Assert.NotEqual(IntPtr.Zero, form.TabControl1.Handle)
        Using answerer As New ModalAnswerer
            Assert.Throws(Of NullReferenceException)(Sub() Click(form.Button25))
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.Equal(0, Utilities2.CurrentStep)
        Assert.Equal(0, form.TabControl1.SelectedIndex)
        Assert.False(form.Button5.Visible)
    End Sub

    ' Hints: the least viewed hint of the current country is shown; ticking "do not show" and
    ' choosing an option disables it and loads the next one into the open dialog.
    <Fact>
    Public Sub HintDialogShowsTheLeastViewedHintAndMovesOnWhenOneIsHidden()
        FormTextLoader.StepCounter = 1
        DatabaseHelper.StageIndex = 1
        HintStore.HintCount = 3
        ReDim HintStore.Hints(3)
        For i = 1 To 3
            HintStore.Hints(i) = New HintStore.HintRecord With {.Id = 10 + i, .Enabled = True, .Category = 0, .ViewCount = 5,
                .Titles = {"", "Hint " & i, "", "", "", ""}, .Descriptions = {"", "Text " & i, "", "", "", ""},
                .HasOptions = True, .OptionTexts = {"", "Ok", "", ""}}
        Next
        HintStore.Hints(2).ViewCount = 1
        HintStore.Hints(3).Category = 4
        HintStore.Hints(3).ViewCount = 0
        Dim dialog = ApplicationHost.GetForms().FHinweise
        Dim shownTitle As String = Nothing
        ModalAnswerer.WhileShown(dialog, Sub() HintStore.ShowHint(True, False),
            Sub()
                shownTitle = dialog.GetTitleLabel.Text
                dialog.GetDoNotShowCheckBox.Checked = True
                dialog.GetOption1Button.PerformClick()
            End Sub)
        Assert.Equal("Hint 2", shownTitle)
        Assert.False(HintStore.Hints(2).Enabled)
        Assert.Equal("Hint 1", dialog.GetTitleLabel.Text)
        Assert.Equal(2, HintStore.Hints(2).ViewCount)
        Assert.Equal(6, HintStore.Hints(1).ViewCount)
        Assert.Equal(0, HintStore.Hints(3).ViewCount)
        dialog.Dispose()
    End Sub

    ' Help > Version opens the about dialog modally.
    <Fact>
    Public Sub VersionMenuOpensTheAboutDialog()
        Dim shown As Form = Nothing
        Using watcher As New Timer With {.Interval = 10}
            AddHandler watcher.Tick, Sub() If shown Is Nothing Then shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
            watcher.Start()
            Assert.Equal(1, ModalAnswerer.Run(Sub() ApplicationHost.GetForms().Hauptform.VersionToolStripMenuItem.PerformClick()))
        End Using
        Assert.IsType(Of AboutDialog)(shown)
        shown.Dispose()
    End Sub

    ' Closing the main window without a server connection asks Yes/No/Cancel about the project;
    ' a closed prompt counts as Cancel and keeps the window open. Then the settings row is saved
    ' (plain SQL), the project's display state (hidden SQL) stops with a message, and the
    ' window's position and size go into the settings; writing them to the file stops in
    ' InstallationReportWriter's start-up, whose PDF font names are hidden strings.
    <Fact>
    Public Sub ClosingAsksAboutTheProjectAndTakesTheLayout()
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Utilities2.TimeText = NewDatabase("CREATE TABLE gon_icf (gon_id INTEGER PRIMARY KEY, gon_selDef INTEGER, gon_selFit INTEGER)")
        MySqlHelper.IsConnected = False
        FormDataStore.State.ActiveRunId = 0
        ReDim ConfigManager.Config.FirstValues(3)
        ReDim ConfigManager.Config.SecondValues(3)
        ReDim ConfigManager.Config.ThirdValues(3)
        ReDim ConfigManager.Config.FourthValues(3)
        ReDim ConfigManager.Config.FifthValues(3)
        Dim form = ApplicationHost.GetForms().Hauptform
        form.Location = New Drawing.Point(30, 40)
        form.Size = New Drawing.Size(900, 700)
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Using answerer As New ModalAnswerer
            Dim failure = Assert.Throws(Of Reflection.TargetInvocationException)(
                Sub() GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {closing}))
            Assert.IsType(Of TypeInitializationException)(failure.InnerException)
            Assert.Equal(2, answerer.Count)
        End Using
        Assert.True(closing.Cancel)
        Using c As New System.Data.SQLite.SQLiteConnection(Utilities2.TimeText)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "SELECT COUNT(*) FROM gon_icf"
                Assert.Equal(1L, CLng(cmd.ExecuteScalar()))
            End Using
        End Using
        Assert.Equal(30, ConfigManager.Config.FirstValues(1))
        Assert.Equal(40, ConfigManager.Config.SecondValues(1))
        Assert.Equal(0, ConfigManager.Config.ThirdValues(1))
        Assert.Equal(900, ConfigManager.Config.FourthValues(1))
        Assert.Equal(700, ConfigManager.Config.FifthValues(1))
    End Sub

    ' The country names the start reads (plain SQL), five per row, one per language, into
    ' RecordLoader.Records from slot 1: a name missing (NULL) in one language stays empty and
    ' every row is read; names are taken as stored, also in the date-typed columns.
    <Fact>
    Public Sub CountryNamesLoadPastAMissingName()
        Utilities2.ServerAddress = NewDatabase(
            "CREATE TABLE Ortodonti_Hasta (Sicil INTEGER, Ad TEXT, Soyad TEXT, CepTelefonu TEXT, DogumTarihi DATE, Kayit_Tarihi DATETIME)",
            "INSERT INTO Ortodonti_Hasta VALUES (1, 'Deutschland', 'Germany', NULL, 'Allemagne', '01.05.1990')",
            "INSERT INTO Ortodonti_Hasta VALUES (2, 'Polen', 'Poland', 'Polska', 'Pologne', 'Polonia')")
        RecordLoader.Records = Nothing
        Assert.Equal(0, ModalAnswerer.Run(Sub() RecordLoader.Load()))
        Assert.Equal({Nothing, "Deutschland", "Germany", "", "Allemagne", "01.05.1990"}, RecordLoader.Records(1).Values)
        Assert.Equal({Nothing, "Polen", "Poland", "Polska", "Pologne", "Polonia"}, RecordLoader.Records(2).Values)
        Assert.Equal(2, RecordLoader.Records(2).Id)
    End Sub

    ' Reading the settings file stops the same way: LoadConfig uses InstallationReportWriter,
    ' whose start-up fails at its hidden PDF font names, so no window layout is read back.
    <Fact>
    Public Sub ReadingTheSettingsStopsAtTheReportWritersFonts()
        Utilities2.ImportPath = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(Utilities2.ImportPath, {"Left=30", "Top=40"})
        Assert.Throws(Of TypeInitializationException)(Sub() ConfigManager.LoadConfig())
        IO.File.Delete(Utilities2.ImportPath)
    End Sub

End Class
