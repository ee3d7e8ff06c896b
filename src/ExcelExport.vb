' Exports the selected heat pump plant's results to a new Excel workbook through late-bound COM
' calls, then opens the saved file. ExportDiagrams asks for a target file and starts an Excel
' instance that holds two workbooks. For each output it calls a writer, which fills sheet 1 of the
' second workbook (bufferWorkbook) and leaves that sheet in bufferSheet. ExportDiagrams then
' titles the buffer sheet and invokes a method on it with the target workbook's last sheet as a
' named argument. The two module fields are the state shared between caller and writers, so
' bufferWorkbook must be set before any writer runs.
Imports System.Reflection
Imports Excel = Microsoft.Office.Interop.Excel

Module ExcelExport
    ''' <summary>
    ''' Scratch workbook; every writer reads sheet 1 from it. It is set before the first writer call
    ''' and cleared once the instance has been told to end.
    ''' </summary>
    Private bufferWorkbook As Object
    ''' <summary>
    ''' Sheet 1 of bufferWorkbook as last fetched by a writer; ExportDiagrams uses it right after
    ''' each writer call, so a writer call and its follow-up steps must stay paired.
    ''' </summary>
    Private bufferSheet As Object

    ''' <summary>
    ''' Runs the export on the UI thread: disables the four detail-form buttons, loops on the save
    ''' dialog, writes the fixed sheets plus one per imported load profile, saves, ends Excel and
    ''' opens the file. The buttons are re-enabled on every exit: inside the cancel branch before
    ''' Exit Sub, and by the shared lines after the Try for both success and failure.
    ''' </summary>
    Public Sub ExportDiagrams() '*** Diagramme in Excel generieren ***
        Dim fileName As String
        Dim period, profileIndex As Integer
        Dim coolingValues, heatingValues As MSenken.waermelastgangtyp
        Dim workbook, excelApp As Object
        Dim saveDialog As New SaveFileDialog
        fileName = String.Empty
        Dim sheetObject As Object
        Dim valueIndex As Integer
        Dim ex As Exception
        ' A status code of 1 selects column 1 of the plant's (hour, period) arrays; any other
        ' value selects column 2.
        Dim yearMode As Byte = Utilities2.StatusCode
        Dim progress As ProgressBar

        If yearMode = 1 Then
            period = 1
        Else
            period = 2
        End If
        Try
            ' Disabled for the whole run so the export can't be restarted while
            ' Application.DoEvents lets UI messages through between sheets.
            ApplicationHost.GetForms().DetailsForm().ButtonOne().Enabled = False
            ApplicationHost.GetForms().DetailsForm().SecondButton().Enabled = False
            ApplicationHost.GetForms().DetailsForm().ThirdButton().Enabled = False
            ApplicationHost.GetForms().DetailsForm().Button04().Enabled = False

            ' Only a valid, unlocked file name leaves this loop; Cancel leaves the whole method.
            Do
10:
                saveDialog.Title = StringResources.dns(FormTextLoader.StepCounter)
                saveDialog.Filter = StringResources.dnt(FormTextLoader.StepCounter)

                ' Opens in the previous export folder, or on the desktop when none is remembered
                ' yet.
                If InstallationReportWriter.LastExportDirectory = String.Empty Then
                    saveDialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                Else
                    saveDialog.InitialDirectory = InstallationReportWriter.LastExportDirectory
                End If

                ' The default name is the first module's name with one substring replaced, then a
                ' separator, the project name and the file suffix; that suffix is the string
                ' checked below.
                saveDialog.FileName = Replace(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643507116), StringTable2.chy(643501715)) & StringTable2.chy(643498142) & ProjectForm.Data.Name & StringTable2.chy(643495083)
                If saveDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    ApplicationHost.GetForms().DetailsForm().ButtonOne().Enabled = True
                    ApplicationHost.GetForms().DetailsForm().SecondButton().Enabled = True
                    ApplicationHost.GetForms().DetailsForm().ThirdButton().Enabled = True
                    ApplicationHost.GetForms().DetailsForm().Button04().Enabled = True
                    Exit Sub
                End If

                fileName = saveDialog.FileName

                ' Compares the last five characters with the suffix, so a name typed without it
                ' gets it appended, while a name already ending in it stays unchanged.
                If Microsoft.VisualBasic.Right(fileName, 5) <> StringTable2.chy(643495083) Then
                    fileName = fileName & StringTable2.chy(643495083)
                End If

                ' Remembers the chosen folder for the next export; a failure here is swallowed so
                ' it can't stop the export.
                Try
                    InstallationReportWriter.LastExportDirectory = System.IO.Path.GetDirectoryName(saveDialog.FileName)
                Catch
                End Try

                ' When the dialog's ValidateNames setting is off, a message is shown and the
                ' dialog reopens; otherwise a file that Utilities2 reports as locked reopens it
                ' with a different message.
                If Not saveDialog.ValidateNames Then
                    MsgBox(StringResources.dnu(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                Else
                    If Not Utilities2.IsFileLocked(fileName) Then
                        Exit Do
                    End If
                    MsgBox(StringResources.dnv(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                End If
            Loop

            'Excel Anwendungsobjekt starten
            progress = ApplicationHost.GetForms().DetailsForm().ProgressBar()
            progress.Visible = True
            progress.Minimum = 0
            ' The maximum is 11 fixed steps plus one per imported profile, plus 2 with a heat
            ' store and 1 with several modules. The code below advances at most 10 fixed steps
            ' plus one per written profile and one for each of those two cases. Example: 3
            ' profiles, no store and one module give a Maximum of 14 against at most 13
            ' increments, so Value never passes Maximum and the setter can't throw.
            progress.Maximum = 5 + MLastgangimport._loadIndex + 2 + 1 + 1 + 2
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).UpperLimit > 0 Then
                progress.Maximum += 2
            End If
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule > 1 Then
                progress.Maximum += 1
            End If

            progress.Value = 0

            ' Creates the COM application by ProgID. From here on it is used only late-bound; the
            ' Excel interop type appears only in worksheet casts.
            excelApp = CreateObject(StringTable2.chy(643495071))

            CallByName(excelApp, StringTable2.chy(643495047), CallType.Let, False)

            ' workbook is the target that is saved. bufferWorkbook below comes from the same call
            ' chain, giving a second workbook in the same instance.
            workbook = CallByName(CallByName(excelApp, StringTable2.chy(643495795), CallType.Get), StringTable2.chy(643495779), CallType.Get)

            ' Deletes the worksheet at the index returned by the nested read until that value is
            ' 1, so the target keeps a single sheet, which is later given a fixed title as sheet
            ' 1.
            Do While CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get) <> 1
                CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet).Delete()
            Loop

            bufferWorkbook = CallByName(CallByName(excelApp, StringTable2.chy(643495795), CallType.Get), StringTable2.chy(643495779), CallType.Get)

            ''''''' Werte in Excel einfügen '''''''''''''''

            WriteListView(ApplicationHost.GetForms().DetailsForm().ListViewThree(), False)
            ' Repeated for each sheet: a writer fills the buffer sheet, and its title is a
            ' resource string cut to 31 characters, Excel's sheet-name limit. A method is then
            ' invoked with the target's current last sheet, progress advances, DoEvents keeps the
            ' window responsive and a 50 ms pause follows.
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dnw(FormTextLoader.StepCounter), 31))
            ' The last sheet is looked up fresh through the same nested read as in the deletion
            ' loop, so the argument is whatever sheet sits at that index at that moment.
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ' Written only for plants with more than one module, matching the extra progress step
            ' reserved for that case.
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule > 1 Then
                WriteListView(ApplicationHost.GetForms().DetailsForm().ItemsListView(), False)
                CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dnx(FormTextLoader.StepCounter), 31))
                bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
                progress.Value += 1
                Application.DoEvents()
                System.Threading.Thread.Sleep(50)
            End If

            ' These two lists use percentFormat True, so rows flagged in WriteListView become
            ' fractions; the first two lists use False.
            WriteListView(ApplicationHost.GetForms().DetailsForm().ListViewTwo(), True)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dny(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            WriteListView(ApplicationHost.GetForms().DetailsForm().ItemList(), True)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dnz(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ' ReDim without Preserve gives a fresh array with indices 0 to 8760. Only 1 to 8760
            ' are filled, because WriteLoadProfile reads from hour index 1.
            ReDim heatingValues.wertexcel(8760)
            For valueIndex = 1 To 8760
                ' Hourly heat demand is the three tariff heating series plus hot water; for
                ' example, 2 + 1 + 0.5 + 0.3 gives 3.8 for that hour.
                heatingValues.wertexcel(valueIndex) = MWaerme.HighTariffHeatingValues(valueIndex) + MWaerme.MidTariffHeatingValues(valueIndex) + MWaerme.LowTariffHeatingValues(valueIndex) + MWaerme.HotWaterValues(valueIndex)
            Next
            WriteLoadProfile(heatingValues)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.doa(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ReDim coolingValues.wertexcel(8760)
            For valueIndex = 1 To 8760
                coolingValues.wertexcel(valueIndex) = MWaerme.CoolingValues(valueIndex)
            Next
            WriteLoadProfile(coolingValues)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringTable.TextTable402(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ReDim heatingValues.wertexcel(8760)
            For valueIndex = 1 To 8760
                heatingValues.wertexcel(valueIndex) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).waermeerzeugunggesamt(valueIndex, period)
            Next
            WriteLoadProfile(heatingValues)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.doc(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ReDim coolingValues.wertexcel(8760)
            For valueIndex = 1 To 8760
                coolingValues.wertexcel(valueIndex) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).kaelteerzeugung(valueIndex, period)
            Next
            WriteLoadProfile(coolingValues)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dod(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ReDim heatingValues.wertexcel(8760)
            For valueIndex = 1 To 8760
                ' Math.Max keeps only the positive part of the balance: an hour at -3.2 is written
                ' as 0, and one at 5 stays 5.
                heatingValues.wertexcel(valueIndex) = Math.Max(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermesaldogesamt(valueIndex, period), 0)
            Next
            WriteLoadProfile(heatingValues)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.doe(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ReDim coolingValues.wertexcel(8760)
            For valueIndex = 1 To 8760
                coolingValues.wertexcel(valueIndex) = Math.Max(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kaeltesaldo(valueIndex, period), 0)
            Next
            WriteLoadProfile(coolingValues)
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dof(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ' Uses the same condition on the first store's upper limit as the progress sizing.
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).UpperLimit > 0 Then
                ReDim heatingValues.wertexcel(8760)
                For valueIndex = 1 To 8760
                    heatingValues.wertexcel(valueIndex) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).pufferaktivitaetheizung(0, valueIndex, period)
                Next
                WriteLoadProfile(heatingValues)
                CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.dop(FormTextLoader.StepCounter), 31))
                bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
                progress.Value += 1
                Application.DoEvents()
                System.Threading.Thread.Sleep(50)
            End If

            ' Profiles are 1-based up to _loadIndex. A profile whose bezeichnung equals the doh
            ' resource text is skipped and advances no progress.
            For profileIndex = 1 To MLastgangimport._loadIndex
                If MLastgangimport._loadProfiles(profileIndex).bezeichnung <> StringResources.doh(FormTextLoader.StepCounter) Then
                    WriteLoadProfile(MLastgangimport._loadProfiles(profileIndex))
                    ' The cleaned name is cut to 26 characters to leave room for the column label,
                    ' the formatted profile number and the closing string. The number keeps titles
                    ' of profiles with equal names apart.
                    CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(CleanSheetName(MLastgangimport._loadProfiles(profileIndex).bezeichnung), 26) & TextTables.Column01(FormTextLoader.StepCounter) & Format(profileIndex, StringTable2.chy(643501568)) & StringTable2.chy(643498663))
                    bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
                    progress.Value += 1
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(50)
                End If
            Next

            saveDialog.FileName = Replace(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643507116), StringTable2.chy(643501715)) & StringTable2.chy(643498142) & ProjectForm.Data.Name & StringTable2.chy(643495083)

            ' Clears the errors-only box and refills the input check list first, so the sheet
            ' shows the refilled list rather than the last on-screen filter. The one-argument
            ' overload writes it without cleanup or number conversion.
            ApplicationHost.GetForms().InputCheckForm().ErrorsOnlyCheckBox().Checked = False
            ResultTable.FillListView(True, True)
            WriteListView(ApplicationHost.GetForms().InputCheckForm().InputCheckListView())
            CallByName(bufferSheet, StringTable2.chy(643495740), CallType.Let, Left(StringResources.doi(FormTextLoader.StepCounter), 31))
            bufferSheet.GetType().InvokeMember(StringTable2.chy(643495729), BindingFlags.InvokeMethod, Nothing, bufferSheet, New Object() {CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get), StringTable2.chy(643495752), CallType.Get)), Excel.Worksheet)}, Nothing, Nothing, New String() {StringTable2.chy(643495722)})
            progress.Value += 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)

            ' Sheet 1, kept by the deletion loop, gets a fixed resource title; the next call acts
            ' on sheet 2.
            CType(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, 1), Excel.Worksheet).Name = StringResources.doj(FormTextLoader.StepCounter)
            CallByName(CallByName(workbook, StringTable2.chy(643495765), CallType.Get, 2), StringTable2.chy(643495710), CallType.Method)

            ' Passes fileName to a method on the target workbook; this is the path opened at the
            ' end. Then the same property is set to True on both workbooks, bufferWorkbook gets
            ' its own method call, and the instance receives the call the error path also uses to
            ' end it.
            CallByName(workbook, StringTable2.chy(643495695), CallType.Method, fileName)
            CallByName(workbook, StringTable2.chy(643495934), CallType.Let, True)
            CallByName(bufferWorkbook, StringTable2.chy(643495934), CallType.Let, True)
            CallByName(bufferWorkbook, StringTable2.chy(643495922), CallType.Method)
            CallByName(excelApp, StringTable2.chy(643495910), CallType.Method)

            ' Drops the references so no variable keeps the COM objects alive.
            sheetObject = Nothing
            workbook = Nothing
            bufferSheet = Nothing
            bufferWorkbook = Nothing
            excelApp = Nothing
            progress.Visible = False
            progress = Nothing

            ' With a plain path, Process.Start opens the file through the shell in the program
            ' associated with its type.
            Process.Start(fileName)
        Catch ex
            ' Shuts down the hidden Excel instance so no invisible process stays running.
            If excelApp IsNot Nothing Then
                ' Each step is guarded so a second failure can't escape the Catch, and each
                ' workbook is touched only if it was obtained before the error.
                Try
                    If workbook IsNot Nothing Then
                        CallByName(workbook, StringTable2.chy(643495934), CallType.Let, True)
                    End If
                    If bufferWorkbook IsNot Nothing Then
                        CallByName(bufferWorkbook, StringTable2.chy(643495934), CallType.Let, True)
                    End If
                    CallByName(excelApp, StringTable2.chy(643495910), CallType.Method)
                Catch
                End Try
            End If
            ' The module fields are cleared even if cleanup failed, so the next export starts from
            ' fresh state.
            workbook = Nothing
            bufferSheet = Nothing
            bufferWorkbook = Nothing
            excelApp = Nothing
            ' The message depends on whether GetAssociatedExecutable returns an empty string for
            ' fileName; fileName is still empty if the failure came before a file was chosen.
            If Utilities2.GetAssociatedExecutable(fileName) = String.Empty Then
                MsgBox(StringResources.dok(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            Else
                MsgBox(StringResources.dol(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            End If
            ' The bar is hidden through the form, because the local progress variable may not have
            ' been assigned when the error occurred.
            ApplicationHost.GetForms().DetailsForm().ButtonOne().Enabled = True
            ApplicationHost.GetForms().DetailsForm().SecondButton().Enabled = True
            ApplicationHost.GetForms().DetailsForm().ThirdButton().Enabled = True
            ApplicationHost.GetForms().DetailsForm().Button04().Enabled = True
            ApplicationHost.GetForms().DetailsForm().ProgressBar().Visible = False
        End Try

        ' Runs after success and after a caught error; only the cancel branch skips it, and that
        ' branch re-enables the buttons itself.
        ApplicationHost.GetForms().DetailsForm().ButtonOne().Enabled = True
        ApplicationHost.GetForms().DetailsForm().SecondButton().Enabled = True
        ApplicationHost.GetForms().DetailsForm().ThirdButton().Enabled = True
        ApplicationHost.GetForms().DetailsForm().Button04().Enabled = True
    End Sub

    ''' <summary>
    ''' Copies a ListView into the buffer sheet in one bulk assignment, strips marker strings, then
    ''' converts non-empty cells to numbers and sets a format per cell. Column 0 is never converted.
    ''' With percentFormat True, flagged data rows are divided by 100 and other rows become Long
    ''' with a catalog-based format; with False, every data cell becomes Double.
    ''' </summary>
    Public Sub WriteListView(ByVal sourceList As ListView, ByVal percentFormat As Boolean)
        Dim lastColumn As Integer
        Dim rowCount As Integer = sourceList.Items.Count
        lastColumn = sourceList.Columns.Count - 1
        Dim cells(,) As String
        ' One flag slot per sheet row; a data row is flagged when any of its cells held the marker
        ' string.
        Dim rowFlags(rowCount) As String
        ReDim cells(rowCount, lastColumn)
        Dim col, row As Integer
        Dim sheet As Object

        For col = 0 To lastColumn
            cells(0, col) = sourceList.Columns(col).Text
        Next

        For row = 1 To rowCount
            ' Fills only as many columns as the item has subitems, so a shorter item leaves its
            ' remaining cells as Nothing.
            For col = 0 To sourceList.Items(row - 1).SubItems.Count - 1
                Select Case col
                    Case 0
                        cells(row, col) = sourceList.Items(row - 1).Text
                    Case Else
                        cells(row, col) = sourceList.Items(row - 1).SubItems(col).Text
                End Select
            Next
        Next

        ' Column 0 is skipped. In order, a catalog-name string is removed, the marker is removed
        ' and the row flagged, then one more string is removed; the marker test therefore sees
        ' text after the first removal.
        For row = 1 To rowCount
            For col = 1 To lastColumn
                cells(row, col) = Replace(cells(row, col), StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name, String.Empty)
                If InStr(cells(row, col), StringTable2.chy(643547678)) > 0 Then
                    cells(row, col) = Replace(cells(row, col), StringTable2.chy(643547678), String.Empty)
                    rowFlags(row) = StringTable2.chy(643549720)
                End If
                cells(row, col) = Replace(cells(row, col), StringTable2.chy(643532695), String.Empty)
            Next
        Next

        ' The buffer sheet is fetched again each time, so the caller's follow-up steps act on the
        ' sheet just written. The next call acts on the sheet's whole cell collection before the
        ' new block goes in.
        bufferSheet = CallByName(bufferWorkbook, StringTable2.chy(643495899), CallType.Get, 1)
        CallByName(CallByName(bufferSheet, StringTable2.chy(643495882), CallType.Get), StringTable2.chy(643495870), CallType.Method)
        ' The range is sized to the array, rowCount + 1 by lastColumn + 1 from a fixed anchor; for
        ' example, 3 items with 4 columns give a 4 by 4 block in one COM call instead of 16.
        CallByName(CallByName(CallByName(bufferSheet, StringTable2.chy(643495858), CallType.Get, StringTable2.chy(643495846)), StringTable2.chy(643495833), CallType.Get, rowCount + 1, lastColumn + 1), StringTable2.chy(643495820), CallType.Let, cells)

        sheet = bufferSheet
        ' Sheet row and column are the array indices plus one, since Excel cells are 1-based.
        For row = 0 To rowCount
            For col = 0 To lastColumn
                Select Case row
                    Case 0
                        Select Case col
                            Case 0
                            Case Else
                                ' Header cells after column 0 are handled; the last column only
                                ' when percentFormat is set. Numeric headers become Long, others
                                ' are written back unchanged, and both get the same format.
                                If percentFormat Or col < lastColumn Then
                                    If CallByName(CallByName(sheet, StringTable2.chy(643495882), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get) <> String.Empty Then
                                        If IsNumeric(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get)) Then
                                            CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Let, CLng(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get)))
                                        Else
                                            CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Let, CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get))
                                        End If
                                        CallByName(CallByName(sheet, StringTable2.chy(643495882), CallType.Get, row + 1, col + 1), StringTable2.chy(643495528), CallType.Let, StringTable2.chy(643547201))
                                    End If
                                End If
                        End Select
                    Case Else
                        Select Case col
                            Case 0
                            Case Else
                                If CallByName(CallByName(sheet, StringTable2.chy(643495882), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get) <> String.Empty Then
                                    If percentFormat Then
                                        ' A flagged cell reading 45 is written as 0.45 with one
                                        ' format. Unflagged cells go through CLng, which rounds
                                        ' half to even (12.5 gives 12, 13.5 gives 14), and get a
                                        ' format built around the catalog entry's Note.
                                        If rowFlags(row) = StringTable2.chy(643549720) Then
                                            CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Let, CDbl(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get)) / 100)
                                            CallByName(CallByName(sheet, StringTable2.chy(643495882), CallType.Get, row + 1, col + 1), StringTable2.chy(643495528), CallType.Let, StringTable2.chy(643506936))
                                        Else
                                            CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Let, CLng(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get)))
                                            CallByName(CallByName(sheet, StringTable2.chy(643495882), CallType.Get, row + 1, col + 1), StringTable2.chy(643495528), CallType.Let, StringTable2.chy(643495509) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Note & StringTable2.chy(643508132))
                                        End If
                                    Else
                                        ' Every non-empty data cell goes through CDbl; a value
                                        ' that can't be converted raises an error that
                                        ' ExportDiagrams catches.
                                        CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Let, CDbl(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get, row + 1, col + 1), StringTable2.chy(643495808), CallType.Get)))
                                        CallByName(CallByName(sheet, StringTable2.chy(643495882), CallType.Get, row + 1, col + 1), StringTable2.chy(643495528), CallType.Let, StringTable2.chy(643508112))
                                    End If
                                End If
                        End Select
                End Select
            Next
        Next

        ' Closing calls act on the whole sheet, then set the same property to True on two fixed
        ' ranges; the one-argument overload ends the same way.
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get), StringTable2.chy(643495499), CallType.Get), StringTable2.chy(643495476), CallType.Method)
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495466), CallType.Get, StringTable2.chy(643495448)), StringTable2.chy(643495442), CallType.Get), StringTable2.chy(643495431), CallType.Let, True)
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495672), CallType.Get, StringTable2.chy(643495661)), StringTable2.chy(643495442), CallType.Get), StringTable2.chy(643495431), CallType.Let, True)
        sheet = Nothing
    End Sub

    ''' <summary>
    ''' Writes one year as three columns: date label, hour label and value. The calendar has 365
    ''' days with February fixed at 28, giving 8760 rows; hourIndex runs 1 to 8760, so
    ''' profile.wertexcel must cover those indices.
    ''' </summary>
    Public Sub WriteLoadProfile(ByVal profile As MSenken.waermelastgangtyp)
        Dim daysInMonth, hourIndex As Integer
        Dim labels(,) As String
        Dim values(,) As Double
        Dim headers() As String
        Dim monthNo, hourNo, dayNo As Byte
        ' Date labels carry the year before the current system year.
        Dim lastYear As Integer = Year(Now) - 1
        Dim sheet As Object

        ReDim headers(2)
        ' Arrays have 8761 rows, but only rows 0 to 8759 are filled, and only rowIndex rows (8760)
        ' reach the sheet.
        ReDim labels(8760, 1)
        ReDim values(8760, 0)

        headers(0) = StringResources.dom(FormTextLoader.StepCounter)
        headers(1) = StringResources.don(FormTextLoader.StepCounter)
        headers(2) = StringResources.doo(FormTextLoader.StepCounter)

        Dim rowIndex As Integer = 0
        For monthNo = 1 To 12
            Select Case monthNo
                Case 1, 3, 5, 7, 8, 10, 12
                    daysInMonth = 31
                Case 4, 6, 9, 11
                    daysInMonth = 30
                Case 2
                    daysInMonth = 28
            End Select
            For dayNo = 1 To daysInMonth
                For hourNo = 0 To 23
                    ' hourIndex starts at 0 and is incremented first, so it is always rowIndex +
                    ' 1: 1 February at hour 0 is rowIndex 744 and reads wertexcel(745).
                    hourIndex = hourIndex + 1
                    labels(rowIndex, 0) = Format(dayNo, StringTable2.chy(643501568)) & StringTable2.chy(643532695) & Format(monthNo, StringTable2.chy(643501568)) & StringTable2.chy(643532695) & lastYear
                    labels(rowIndex, 1) = Format(hourNo + 1, StringTable2.chy(643501568)) & StringTable2.chy(643495655)
                    values(rowIndex, 0) = profile.wertexcel(hourIndex)
                    rowIndex = rowIndex + 1
                Next
            Next
        Next

        bufferSheet = CallByName(bufferWorkbook, StringTable2.chy(643495899), CallType.Get, 1)
        CallByName(CallByName(bufferSheet, StringTable2.chy(643495882), CallType.Get), StringTable2.chy(643495870), CallType.Method)
        ' Headers go to a one-row, three-column range, labels to a rowIndex by 2 range and values
        ' to a rowIndex by 1 range, each at its own fixed anchor and each in one COM assignment.
        CallByName(CallByName(CallByName(bufferSheet, StringTable2.chy(643495858), CallType.Get, StringTable2.chy(643495846)), StringTable2.chy(643495833), CallType.Get, 1, 3), StringTable2.chy(643495820), CallType.Let, New Object() {headers})
        CallByName(CallByName(CallByName(bufferSheet, StringTable2.chy(643495858), CallType.Get, StringTable2.chy(643495641)), StringTable2.chy(643495833), CallType.Get, rowIndex, 2), StringTable2.chy(643495820), CallType.Let, labels)
        CallByName(CallByName(CallByName(bufferSheet, StringTable2.chy(643495858), CallType.Get, StringTable2.chy(643495632)), StringTable2.chy(643495833), CallType.Get, rowIndex, 1), StringTable2.chy(643495820), CallType.Let, values)

        sheet = bufferSheet
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get), StringTable2.chy(643495499), CallType.Get), StringTable2.chy(643495476), CallType.Method)
        sheet = Nothing
    End Sub

    ''' <summary>
    ''' Plainer overload: headers and cells are copied verbatim, with no marker cleanup, number
    ''' conversion or cell formats. It reads SubItems(col) for every column, so each item needs at
    ''' least Columns.Count subitems.
    ''' </summary>
    Public Sub WriteListView(ByVal sourceList As ListView)
        Dim lastColumn As Integer
        Dim rowCount As Integer = sourceList.Items.Count
        lastColumn = sourceList.Columns.Count - 1
        Dim cells(rowCount, lastColumn) As String
        Dim col, row As Integer
        Dim sheet As Object

        For col = 0 To lastColumn
            cells(0, col) = sourceList.Columns(col).Text
        Next

        For row = 1 To rowCount
            For col = 0 To lastColumn
                Select Case col
                    Case 0
                        cells(row, col) = sourceList.Items(row - 1).Text
                    Case Else
                        cells(row, col) = sourceList.Items(row - 1).SubItems(col).Text
                End Select
            Next
        Next

        bufferSheet = CallByName(bufferWorkbook, StringTable2.chy(643495899), CallType.Get, 1)
        CallByName(CallByName(bufferSheet, StringTable2.chy(643495882), CallType.Get), StringTable2.chy(643495870), CallType.Method)
        CallByName(CallByName(CallByName(bufferSheet, StringTable2.chy(643495858), CallType.Get, StringTable2.chy(643495846)), StringTable2.chy(643495833), CallType.Get, rowCount + 1, lastColumn + 1), StringTable2.chy(643495820), CallType.Let, cells)

        sheet = bufferSheet
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495540), CallType.Get), StringTable2.chy(643495499), CallType.Get), StringTable2.chy(643495476), CallType.Method)
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495466), CallType.Get, StringTable2.chy(643495448)), StringTable2.chy(643495442), CallType.Get), StringTable2.chy(643495431), CallType.Let, True)
        CallByName(CallByName(CallByName(sheet, StringTable2.chy(643495672), CallType.Get, StringTable2.chy(643495661)), StringTable2.chy(643495442), CallType.Get), StringTable2.chy(643495431), CallType.Let, True)
        sheet = Nothing
    End Sub

    ''' <summary>
    ''' Applies seven fixed replacements in sequence: one pattern is removed outright and the others
    ''' are swapped for replacement strings. The caller cuts the result to 26 characters afterwards,
    ''' so the replacements see the full name.
    ''' </summary>
    Public Function CleanSheetName(ByVal text As String) As String
        text = Replace(text, StringTable2.chy(643501707), StringTable2.chy(643532695))
        text = Replace(text, StringTable2.chy(643501723), StringTable2.chy(643501715))
        text = Replace(text, StringTable2.chy(643507116), StringTable2.chy(643501715))
        text = Replace(text, StringTable2.chy(643495627), String.Empty)
        text = Replace(text, StringTable2.chy(643495619), StringTable2.chy(643501715))
        text = Replace(text, StringTable2.chy(643481788), StringTable2.chy(643499403))
        text = Replace(text, StringTable2.chy(643508132), StringTable2.chy(643498663))
        Return text
    End Function
End Module
