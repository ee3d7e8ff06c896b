' The project jobs behind the licence check: new, open, save, delete, export/import (also from the
' command line), database backup/restore and the project data dialog, on a scratch database.
Public Class ProjectJobTests

    Private Shared Sub SetUp()
        ApplicationHost.GetForms().Hauptform = Nothing
        StringTable.LoadTextTables()
        FormTextLoader.StepCounter = 1
        Utilities2.TimeText = NewDatabase()
        ConfigManager.Config.FileLoaded = False
        Utilities2.IsLoaded = False
    End Sub

    ' Opening a project (what a double click in the list calls) in the shown main window: the old
    ' and the new project's display states, the project's row and its profile values are hidden
    ' SQL (a message each); the project is marked active, the banner is drawn and step 1 is
    ' selected, whose hint text comes from a table that start-up reads with hidden SQL (it stays
    ' empty): the job stops there, and the title stays as it was.
    <Fact>
    Public Sub OpeningAProjectSelectsStepOneAndStopsAtItsHiddenHintText()
        SetUp()
        FormDataStore.State.ActiveRunId = 3
        FormDataStore.State.IsValid = False
        Utilities2.CurrentStep = 0
        LookupTableLoader.LookupTable = Nothing
        Dim form = ApplicationHost.GetForms().Hauptform
        form.ProjectLabel.Text = "before"
        Assert.NotEqual(IntPtr.Zero, form.TabControl1.Handle)
        Using answerer As New ModalAnswerer
            Assert.Throws(Of NullReferenceException)(Sub() ProfileStore.SelectProfile(7, True, False))
            Assert.Equal(4, answerer.Count)
        End Using
        Assert.Equal(7, FormDataStore.State.ActiveRunId)
        Assert.True(FormDataStore.State.IsValid)
        Assert.NotNull(form.BannerPictureBox.Image)
        Assert.Equal(1, Utilities2.CurrentStep)
        Assert.Equal("before", form.ProjectLabel.Text)
        ' The opened project locks the main window's input groups: the next test gets a fresh one.
        ApplicationHost.GetForms().Hauptform = Nothing
    End Sub

    ' File > Save writes the open project's inputs; without an open project (id 0) nothing is
    ' saved. With one, the main window is greyed and every write is hidden SQL: the project's
    ' UPDATE fails with two messages and marks the calculation invalid, the plants with two, the
    ' counts, stores, profile and heat pump with one each, and so does the list reload; then the
    ' main window is enabled again and the project counts as saved.
    <Fact>
    Public Sub SavingTheProjectReportsEachHiddenWriteAndFreesTheWindow()
        SetUp()
        Dim form = ApplicationHost.GetForms().Hauptform
        FormDataStore.State.ActiveRunId = 0
        FormDataStore.State.IsValid = True
        Assert.Equal(0, ModalAnswerer.Run(Sub() form.speichernToolStripMenuItem.PerformClick()))
        FormDataStore.State.ActiveRunId = 7
        Utilities2.IsLoaded = True
        ' A project without prices, tariffs, plants, stores, profiles or heat pumps yet.
        PriceTable.RecordCount = 0 : CashflowLoader.RecordCount = 0 : CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen = 0
        FormDataStore.Parameters(0).StorageStateIndex = 0 : MLastgangimport._loadIndex = 0 : CALDEFEN_Waermepumpe.PumpCount = 0
        Assert.Equal(9, ModalAnswerer.Run(Sub() form.speichernToolStripMenuItem.PerformClick()))
        Assert.False(FormDataStore.State.IsValid)
        Assert.Equal(7, FormDataStore.State.ActiveRunId)
        Assert.False(Utilities2.IsLoaded)
        Assert.True(form.MenuStrip1.Enabled)
        Assert.True(form.ControlBox)
    End Sub

    ' Project > New opens the small project dialog; its OK creates the project: the hidden
    ' INSERT fails with the database's message and the job stops there: no profile 0 is
    ' selected, so no quit question and no second dialog; the dialog closes.
    <Fact>
    Public Sub NewProjectStopsAtItsHiddenInsert()
        SetUp()
        Dim form = ApplicationHost.GetForms().Hauptform
        Dim dialog = ApplicationHost.GetForms().FProjektDatenklein
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() form.toolStripMenuItem2.PerformClick(),
                Sub()
                    Assert.Equal("0", dialog.GetArtTextBox().Text)
                    dialog.GetTextBox1().Text = "Schule Nord"
                    dialog.GetTextBox2().Text = "Bremen"
                    Click(dialog.DatumTB)
                    Assert.False(dialog.Visible)
                End Sub)
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.False(dialog.Visible)
        dialog.Dispose()
    End Sub

    ' Project > Save as (the copy): the dialog comes filled with the current name; its OK takes
    ' name and place into the project data, the hidden INSERT fails with the database's message
    ' and the job stops there (no list reload, no "created"); the dialog closes.
    <Fact>
    Public Sub SaveAsTakesTheNewNameAndStopsAtItsHiddenInsert()
        SetUp()
        ProjectForm.Data.Name = "Schule Nord"
        ProjectForm.Data.Location = "Bremen"
        Dim form = ApplicationHost.GetForms().Hauptform
        Dim dialog = ApplicationHost.GetForms().FProjektDatenklein
        Dim offered As String = Nothing
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() form.speichernUnterToolStripMenuItem.PerformClick(),
                Sub()
                    offered = dialog.GetTextBox1().Text
                    dialog.GetTextBox1().Text = "Schule Süd"
                    dialog.GetTextBox2().Text = "Kiel"
                    Click(dialog.DatumTB)
                    Assert.False(dialog.Visible)
                End Sub)
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.EndsWith("Schule Nord", offered)
        Assert.Equal("Schule Süd", ProjectForm.Data.Name)
        Assert.Equal("Kiel", ProjectForm.Data.Location)
        dialog.Dispose()
    End Sub

    ' Deleting: the open project is refused with a message before anything is asked.
    <Fact>
    Public Sub TheOpenProjectCannotBeDeleted()
        SetUp()
        FormDataStore.State.ActiveRunId = 7
        Assert.Equal(1, ModalAnswerer.Run(Sub() ProfileStore.DeleteRecord(7, "Schule Nord")))
    End Sub

    ' Selecting a project in the list enables its buttons; the delete button passes the row's id
    ' and name, and the open project is refused.
    <Fact>
    Public Sub DeleteButtonTakesTheProjectSelectedInTheList()
        SetUp()
        FormDataStore.State.ActiveRunId = 7
        Dim form = ApplicationHost.GetForms().Hauptform
        Assert.NotEqual(IntPtr.Zero, form.Gebaeudeliste.Handle)
        form.Button112.Enabled = False
        ' The row as RefreshList shows it after its hidden query: id, id, name.
        form.Gebaeudeliste.Items.Clear()
        form.Gebaeudeliste.Items.Add("7").SubItems.AddRange({"7", "Schule Nord"})
        form.Gebaeudeliste.Items(0).Selected = True
        Assert.True(form.Button112.Enabled)
        Assert.Equal(1, ModalAnswerer.Run(Sub() TestSupport.Raise(form.Button112, "OnClick", EventArgs.Empty)))
    End Sub

    ' Export, import (from the menu and from the command line), backup and restore all use
    ' InstallationReportWriter's last folder; its start-up fails at the hidden PDF font names, so
    ' each job stops before its file dialog or file.
    <Fact>
    Public Sub ExportImportBackupAndRestoreStopAtTheReportWritersFonts()
        SetUp()
        Dim form = ApplicationHost.GetForms().Hauptform
        Assert.Throws(Of TypeInitializationException)(Sub() form.exportierenToolStripMenuItem.PerformClick())
        Assert.Throws(Of TypeInitializationException)(Sub() form.importierenToolStripMenuItem.PerformClick())
        Assert.Throws(Of TypeInitializationException)(Sub() DatabaseExport.ImportDataFile(IO.Path.GetTempFileName()))
        Assert.Throws(Of TypeInitializationException)(Sub() form.alleExportierenToolStripMenuItem.PerformClick())
        Assert.Throws(Of TypeInitializationException)(Sub() form.datenbankImportierenToolStripMenuItem.PerformClick())
    End Sub

    ' The project database named in the settings (start-up's TryOpenSourceFile; the suffix is a
    ' hidden string): an existing file becomes the working database and the previous one is kept
    ' as the second; a missing file changes nothing.
    <Fact>
    Public Sub DatabaseNamedInTheSettingsBecomesTheWorkingDatabase()
        Dim file = IO.Path.GetTempFileName()
        Utilities2.TimeText = "previous"
        ConfigManager.Config.FileLoaded = False
        ConfigManager.Config.FilePath = file & ".missing"
        Assert.False(ConfigManager.TryOpenSourceFile())
        Assert.Equal("previous", Utilities2.TimeText)
        ConfigManager.Config.FilePath = file
        Assert.True(ConfigManager.TryOpenSourceFile())
        Assert.True(ConfigManager.Config.FileLoaded)
        Assert.Equal("previous", Utilities2.DateText)
        Assert.Equal(file, Utilities2.TimeText)
    End Sub

    ' The project data dialog: OK takes every box into the project data and renames the open
    ' project (hidden UPDATE: the database's message, then the list's), redraws the title banner
    ' and closes.
    <Fact>
    Public Sub ProjectDataOkTakesTheBoxesAndRedrawsTheBanner()
        SetUp()
        FormDataStore.State.ActiveRunId = 7
        Dim dialog = ApplicationHost.GetForms().FProjektdaten
        dialog.GetTextBox9().Text = "P-12"
        dialog.GetNameTextBox().Text = "Schule Nord"
        dialog.GetTextBox4().Text = "Bremen"
        dialog.GetTextBox13().Text = "a@b.de"
        dialog.GetRemarksTextBox().Text = "remark"
        dialog.Show()
        Using answerer As New ModalAnswerer
            Click(dialog.GetButton1())
            Assert.Equal(2, answerer.Count)
        End Using
        Assert.Equal("P-12", ProjectForm.Data.ProjectNumber)
        Assert.Equal("Schule Nord", ProjectForm.Data.Name)
        Assert.Equal("Bremen", ProjectForm.Data.Location)
        Assert.Equal("a@b.de", ProjectForm.Data.Email)
        Assert.Equal("remark", ProjectForm.Data.Remarks)
        Assert.NotNull(ApplicationHost.GetForms().Hauptform.BannerPictureBox.Image)
        Assert.False(dialog.Visible)
        dialog.Dispose()
    End Sub

End Class
