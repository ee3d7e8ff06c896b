' Builds the installation report as a PDF from the plant data and the report selection form.
' ExportReport drives everything: it checks the settings and the logo, asks for a target file,
' deletes the temporary file, then calls one section writer per checked option in a fixed order,
' and finally copies the temporary file to the chosen path and opens it. CountSelectedOptions
' works out the page total for the report before any section is written. The module-level fields
' hold the fonts, colours, text positions and labels that are set here and read by the section
' writers.
Imports System.Data.OleDb
Imports Devart.Data.MySql
Imports System.Security.Cryptography
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Module InstallationReportWriter

#Region "GlobaleVariablen"
    ''' <summary>
    ''' Assigned by ExportReport on each run. RegularFont depends on the language table, and
    ''' BoldFont is taken from the bold Font object.
    ''' </summary>
    Dim RegularFont As iTextSharp.text.pdf.BaseFont
    Dim BoldFont As iTextSharp.text.pdf.BaseFont
    ''' <summary>
    ''' Holds the process returned when the finished file is opened through its associated program.
    ''' </summary>
    Private ConverterProcess As Process 'Variable zum öffnen der PDF-Datei

    Private OutputPath As String = IO.Path.GetTempPath & StringTable2.chy(643603982)
    Private LogoFileName As String = StringTable2.chy(643507143)
    Private ChartImagePath As String = IO.Path.GetTempPath & StringTable2.chy(643604219)
    Private TempFilePath As String = IO.Path.GetTempPath & StringTable2.chy(643604202)
    Private _archivePath As String = IO.Path.GetTempPath & StringTable2.chy(643604180)
    ''' <summary>
    ''' Set from the save dialog. A fixed suffix is appended when the chosen name does not already
    ''' end with it.
    ''' </summary>
    Private _savePath As String 'Dateipfad für die zu erstellende PDFs
    ''' <summary>
    ''' Module-level, so the folder chosen in one export becomes the dialog's starting folder for
    ''' the next one in the same session.
    ''' </summary>
    Public LastExportDirectory As String 'Zuletzt geöffneter Ordner
    Private SectionNumber As Integer
    Private BaseDate As DateTime
    Private PeriodEndDate As DateTime
    ''' <summary>
    ''' Set to CountSelectedOptions before the sections of a full report are written.
    ''' </summary>
    Private _optionCount As Integer
    ''' <summary>
    ''' Reset to 1 after the installation page and raised by one after most sections, so each writer
    ''' sees its own position in the report.
    ''' </summary>
    Private CurrentPage As Integer

    Private _reportTitle As String
    Private PageNumberText As String

    'Festlegen einiger allgemeingültiger Formate
    Private HeaderBackground As BaseColor = iTextSharp.text.BaseColor.LightGray
    ''' <summary>
    ''' CMYK components with full cyan and yellow give green. RedColor below mixes full magenta and
    ''' yellow.
    ''' </summary>
    Private GreenColor As CMYKColor = New iTextSharp.text.pdf.CMYKColor(1.0F, 0.0F, 1.0F, 0.0F)
    Private RedColor As CMYKColor = New iTextSharp.text.pdf.CMYKColor(0.0F, 1.0F, 1.0F, 0.0F)
    Private _textColor As BaseColor = iTextSharp.text.BaseColor.BLACK
    Private TitleColor As BaseColor = iTextSharp.text.BaseColor.BLACK
    Private HeaderFontSize As Integer = 20
    Private BodyFontSize As Integer = 12

    ''' <summary>
    ''' The third argument embeds the font in the PDF. All of these fonts are created once, when the
    ''' module is first used.
    ''' </summary>
    Private _regularFont As BaseFont = BaseFont.CreateFont(StringTable2.chy(643604054), StringTable2.chy(643604038), True)
    ''' <summary>
    ''' Declared as Object, so ExportReport reads its BaseFont property through late binding.
    ''' </summary>
    Private _boldFont As Object = FontFactory.GetFont(StringTable2.chy(643604021), 10, iTextSharp.text.Font.BOLD) '10p
    Private _russianFont As BaseFont = BaseFont.CreateFont(StringTable2.chy(643604009), StringTable2.chy(643603995), True)
    Private _extraFont As BaseFont = BaseFont.CreateFont(StringTable2.chy(643604009), StringTable2.chy(643603995), True)

    Private CellFontSize As Integer = 10
    Private TitleFontSize As Integer = 15
    ''' <summary>
    ''' iText measures in points of 1/72 inch, so 72 is a one-inch margin.
    ''' </summary>
    Private _pageMargin As Integer = 72

    Public _headerText As String = StringTable.TextTable123(StringTable.TableVersion)

    Public FooterText As String = StringTable.TextTable124(StringTable.TableVersion)

    ''' <summary>
    ''' Formatted once when the module is initialised, so it keeps that date until the application
    ''' restarts. It is not refreshed for each export.
    ''' </summary>
    Private _reportDate As String = Format(DateValue(Now), StringTable2.chy(643485612))

    Private TextBaseFont As iTextSharp.text.pdf.BaseFont = BaseFont.CreateFont(StringTable2.chy(643604009), StringTable2.chy(643604164), True)

    Private TextFontSize As Integer = 7
    ''' <summary>
    ''' Copies FooterText only at initialisation. Later assignments to FooterText do not reach this
    ''' field.
    ''' </summary>
    Public FooterLeftText As String = FooterText
    Private FooterRightText As String = Format(DateValue(Now), StringTable2.chy(643485612))

    'Legende
    Private BottomLeftX As Integer = 35
    Private BottomLeftY As Integer = 20
    Private BottomRightX As Integer = 35
    Private BottomRightY As Integer = 10
    Private FooterLeftX As Integer = 35
    Private FooterLeftY As Integer = 20
    Private FooterRightX As Integer = 35
    Private FooterRightY As Integer = 10

    ''' <summary>
    ''' Takes the header text at initialisation only.
    ''' </summary>
    Public DocumentTitle As String = _headerText

    Private FirstLineX As Integer = 555
    Private FirstLineY As Integer = 20
    Private PageLabelX As Integer = 555
    Private PageLabelY As Integer = 10

    Private FooterInfoX As Integer = 785
    Private FooterInfoY As Integer = 20
    Private InfoSubX As Integer = 785
    Private InfoSubY As Integer = 10

    Public HeaderLine1Text As String = StringTable.TextTable125(StringTable.TableVersion)
    Public HeaderLine2Text As String = StringTable.TextTable126(StringTable.TableVersion)
    Private SeparatorLineY As Integer = 30
    Private HeaderLine1X As Integer = 130
    Private HeaderLine1Y As Integer = 20
    Private HeaderLine2X As Integer = 123
    Private HeaderLine2Y As Integer = 10

    Public ExportPrimaryLabel As String = StringTable.TextTable125(StringTable.TableVersion)
    Public ExportSecondaryLabel As String = StringTable.TextTable126(StringTable.TableVersion)

    Private LowerLineY As Integer = 30
    Private HeaderX As Integer = 235
    Private HeaderY As Integer = 20
    Private HeaderSubX As Integer = 228
    Private HeaderSubY As Integer = 10

    Private UpperLineY As Integer = 505

#End Region

    ''' <summary>
    ''' Returns True when iTextSharp can load an image from the path and False on any exception,
    ''' whether the file is missing, unreadable or in an unsupported format. The loaded image is
    ''' discarded.
    ''' </summary>
    Public Function CanLoadImage(ByVal imagePath As String) As Boolean
        Try
            Dim image As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(imagePath)
            Return True
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Adds up the pages that the checked options will produce, reading column counts from the
    ''' details form and the module count of the selected plant. Options 1, 16 and 17 are not
    ''' counted.
    ''' </summary>
    Public Function CountSelectedOptions() As Integer
        'Berechnung für Zuordnung
        Dim count As Integer
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption2.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption3.Checked Then
            ' One page for the summary list, plus one more for the single-module list when the
            ' plant has more than one module.
            Dim modulePages As Integer = 1
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule > 1 Then
                modulePages += 1
            End If
            count += modulePages
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption4.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption5.Checked Then
            Dim historyColumns As Integer = ApplicationHost.GetForms.DetailsForm.ListViewTwo.Columns.Count
            ' Splits the history list across pages by column count. For example, 20 columns fall
            ' in the 13 to 23 band and give 2 pages.
            If historyColumns <= 12 Then
                count += 1
            ElseIf historyColumns <= 23 Then
                count += 2
            Else
                count += 3
            End If
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption6.Checked Then
            Dim columnCount As Integer = ApplicationHost.GetForms.DetailsForm.ListViewThree.Columns.Count
            Dim pages As Integer
            ' The same banding with limits of 13 and 25. The result is doubled for plants with
            ' several modules because a second list is then written. Example: 30 columns with 2
            ' modules gives 3 × 2 = 6 pages.
            If columnCount <= 13 Then
                pages = 1
            ElseIf columnCount <= 25 Then
                pages = 2
            Else
                pages = 3
            End If
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule > 1 Then
                pages = pages * 2
            End If
            count += pages
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption7.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption8.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption9.Checked Then
            count += 1
        End If

        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption10.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption11.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption12.Checked Then
            count += 1
        End If

        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption13.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption14.Checked Then
            count += 1
        End If
        If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption15.Checked Then
            count += 1
        End If
        Return count
    End Function


    ''' <summary>
    ''' reportType 0 writes the full report with the selected sections. Type 1 writes only the
    ''' energy report with options from EnergyReportOptionsForm. Type 2 writes nothing here.
    ''' </summary>
    Public Sub ExportReport(ByVal reportType As Integer)
        Dim passCount As Integer 'Metasteuervariable, wie oft muss etwas abgearbeitet werden
        Dim isOffsetFree As Boolean = True 'Zur bestimmung ob ein modul zeitversatzfrei ist
        'Eine Anlage muss ausgewählt sein, sonst kann man gar nicht drucken
        If DatabaseSettings.Settings.IsAlternate = True Then
            ResultTable.FillListView(True, False)

            If ApplicationHost.GetForms.InputCheckForm.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        ' 0 asks through ReportConfirmDialog and stops on cancel. 1 to 4 set the selection directly, and any other
        ' value leaves it unchanged.
        Select Case DatabaseSettings.Settings.SelectedOption
            Case 0
                If ApplicationHost.GetForms.ReportConfirmDialog.ShowDialog = DialogResult.Cancel Then
                    Exit Sub
                End If
            Case 1
                ColumnLabels.SetSelection(1)
            Case 2
                ColumnLabels.SetSelection(2)
            Case 3
                ColumnLabels.SetSelection(3)
            Case 4
                ColumnLabels.SetSelection(4)
        End Select
        'Einsetzen der richtigen Textvariablen mit der richtigen Sprache
        Select Case StringTable.TableVersion
            Case 4 'RUS
                RegularFont = _russianFont
            Case Else
                RegularFont = _regularFont
        End Select
        ' Late-bound call on the Object-typed field, which needs Option Strict Off.
        BoldFont = _boldFont.BaseFont
        'Einsetzen einiger Textvariablen
        HeaderLine1Text = StringTable.TextTable125(StringTable.TableVersion)
        HeaderLine2Text = StringTable.TextTable126(StringTable.TableVersion)
        ExportPrimaryLabel = StringTable.TextTable125(StringTable.TableVersion)
        ExportSecondaryLabel = StringTable.TextTable126(StringTable.TableVersion)
        Dim dialog As New SaveFileDialog
        ' The four detail buttons stay disabled while the export runs and are re-enabled on cancel
        ' and after the sections are written.
        ApplicationHost.GetForms.DetailsForm.ButtonOne.Enabled = False
        ApplicationHost.GetForms.DetailsForm.SecondButton.Enabled = False
        ApplicationHost.GetForms.DetailsForm.ThirdButton.Enabled = False
        ApplicationHost.GetForms.DetailsForm.Button04.Enabled = False

        ' The logo must load from the application folder before anything is written. Otherwise the
        ' export stops with a message.
        If Not CanLoadImage(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName) = True Then
            MsgBox(StringResources.MessageTable067(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
            'Well we shouldn't get the message above, but nevertheless. 
            ColumnLabels.SetSelection(FormTextLoader.StepCounter)
            Exit Sub
        End If
        'Individuell Datei festlegen wenn erwünscht
10:
        ' Reached again through GoTo 10 after the name-conflict message, so the title, filter,
        ' folder and proposed name are set afresh before the dialog reopens.
        dialog.Title = StringResources.MessageTable068(FormTextLoader.StepCounter)
        dialog.Filter = StringTable2.chy(643604155)
        ' In VB, Nothing compares equal to String.Empty, so the first export of a session also
        ' starts on the desktop.
        If LastExportDirectory = String.Empty Then
            dialog.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        Else
            dialog.InitialDirectory = LastExportDirectory
        End If
        Select Case reportType 'Abhängig ob Gesamt, Zuordnung oder Modul
            Case 0
                ' The proposed name is a language-specific prefix, then the first single module's
                ' name with one substring replaced, a separator, the project name and the
                ' extension. Case 2 leaves out the project name.
                dialog.FileName = StringResources.MessageTable069(StringTable.TableVersion) & Replace(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643507116), StringTable2.chy(643501715), 1, -1, CompareMethod.Binary) & StringTable2.chy(643498142) & ProjectForm.Data.Name & StringTable2.chy(643604131)
            Case 1
                dialog.FileName = StringResources.MessageTable070(StringTable.TableVersion) & Replace(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643507116), StringTable2.chy(643501715), 1, -1, CompareMethod.Binary) & StringTable2.chy(643498142) & ProjectForm.Data.Name & StringTable2.chy(643604131)
            Case 2
                dialog.FileName = StringResources.MessageTable071(StringTable.TableVersion) & Replace(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643507116), StringTable2.chy(643501715), 1, -1, CompareMethod.Binary) & StringTable2.chy(643604131)
        End Select
        If dialog.ShowDialog = DialogResult.Cancel Then
            ApplicationHost.GetForms.DetailsForm.ButtonOne.Enabled = True
            ApplicationHost.GetForms.DetailsForm.SecondButton.Enabled = True
            ApplicationHost.GetForms.DetailsForm.ThirdButton.Enabled = True
            ApplicationHost.GetForms.DetailsForm.Button04.Enabled = True
            ' Cancelling restores the buttons and the selection that were changed above, then
            ' returns without writing.
            ColumnLabels.SetSelection(FormTextLoader.StepCounter)
            Exit Sub
        End If
        _savePath = dialog.FileName
        ' Right returns the whole string when it is shorter than four characters, so very short
        ' names also get the suffix.
        If Not Right(_savePath, 4) = StringTable2.chy(643604131) Then
            _savePath = _savePath & StringTable2.chy(643604131)
        End If
        ' GetDirectoryName can throw on a malformed path. The exception is swallowed, and the
        ' previous folder stays remembered.
        Try
            LastExportDirectory = Path.GetDirectoryName(dialog.FileName)
        Catch
        End Try
        'Namenskonflikt abfangen
        If dialog.ValidateNames = False Then
            MsgBox(StringResources.MessageTable072(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
            GoTo 10
        End If
        ' The pass count is 2 without time offset. With offset it is 2 plus modules minus 1, so a
        ' plant with 3 modules gives 4. It is passed to options 11 and 14.
        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zeitversatz_vorhanden = False Then
            passCount = 2
        ElseIf MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zeitversatz_vorhanden = True Then
            passCount = 2 + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule - 1
        End If
        Dim bar As ProgressBar = ApplicationHost.GetForms.DetailsForm.ProgressBar
        bar.Visible = True
        bar.Minimum = 0
        bar.Value = 0
        'Falls es die Datei schon gibt, wird sie gelöscht
        If File.Exists(TempFilePath) = True Then
            IO.File.Delete(TempFilePath)
        End If
        Select Case reportType
            Case 0 'Case 0 is PDF
                ' A full report counts its pages first and stores the total in four shared
                ' counters before any section is written.
                _optionCount = CountSelectedOptions()
                TotalPages = _optionCount : PageCount = _optionCount : env = _optionCount : PageTotal = _optionCount
                'Variable für Reihenfolgenfesstellung, wenn Zuordnung gewählt wurde
                ComputeReportPeriod()
                ' Case 0 has 18 unconditional steps plus one inside option 3, so Value reaches at
                ' most 19 and stays within this maximum.
                bar.Maximum = 20
                bar.Value += 1
                ' DoEvents handles pending window messages so the bar repaints while the sections
                ' are written on the UI thread.
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                ' The installation page is written before any option, and CurrentPage counts from
                ' it.
                WriteInstallationReport()
                CurrentPage = 1
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                ' Option 1 writes the energy report with fixed column flags. Case 1 takes these
                ' flags from the options form instead.
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption1.Checked Then
                    BuildEnergyReport(True, False, True, False)
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                ' The InputCheckForm option is cleared and the list refilled before this section is written,
                ' so it is written from the refilled list.
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption2.Checked Then
                    ApplicationHost.GetForms.InputCheckForm.ErrorsOnlyCheckBox.Checked = False
                    ResultTable.FillListView(True, True)
                    WriteListViewReport(ApplicationHost.GetForms.InputCheckForm.InputCheckListView, StringTable.TextTable342(StringTable.TableVersion), 20)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)

                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption3.Checked Then
                    WritePdfReport(ApplicationHost.GetForms.DetailsForm.ListViewFive, StringTable.TextTable215(StringTable.TableVersion), 20)
                    CurrentPage = CurrentPage + 1
                    'Die Anzahl der Einzelmodule wird mir ins PDF geschrieben, wenn mehr als eins vorhanden ist
                    If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule > 1 Then
                        WritePdfReport(ApplicationHost.GetForms.DetailsForm.DetailsListView, StringTable.TextTable215(StringTable.TableVersion) & StringTable2.chy(643501715) & StringTable.TextTable128(StringTable.TableVersion), 25)
                        CurrentPage = CurrentPage + 1
                    End If
                    bar.Value += 1
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(50)
                End If
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption4.Checked Then
                    GenerateReport()
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption5.Checked Then 'Historieliste
                    GenerateReport2()
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)

                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption6.Checked Then
                    ExportListViewToPdf(ApplicationHost.GetForms.DetailsForm.ListViewThree, ApplicationHost.GetForms.DetailsForm.TabPageFour.Text, 25)
                    CurrentPage = CurrentPage + 1
                    'Die Anzahl der Einzelmodule wird mir ins PDF geschrieben, wenn mehr als eins vorhanden ist
                    If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule > 1 Then
                        ExportListViewToPdf(ApplicationHost.GetForms.DetailsForm.ItemsListView, ApplicationHost.GetForms.DetailsForm.TabPageFour.Text & StringTable2.chy(643529776) & StringTable.TextTable128(StringTable.TableVersion), 25)
                        CurrentPage = CurrentPage + 1
                    End If
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption7.Checked Then
                    BuildReportPdf()
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption8.Checked Then
                    BuildReportWithChart()
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption9.Checked Then
                    BuildReportWithoutChart()
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)

                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption10.Checked Then
                    ' Options 10 to 15 share one writer. The flag selects one of two variants, and
                    ' the count is 1, passCount or Utilities2.StatusCode.
                    GenerateReportWithOptions(True, 1)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption11.Checked Then
                    GenerateReportWithOptions(True, passCount)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption12.Checked Then
                    GenerateReportWithOptions(True, Utilities2.StatusCode)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption13.Checked Then
                    GenerateReportWithOptions(False, 1)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption14.Checked Then
                    GenerateReportWithOptions(False, passCount)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption15.Checked Then
                    GenerateReportWithOptions(False, Utilities2.StatusCode)
                    CurrentPage = CurrentPage + 1
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)

                ' Options 16 and 17 do not advance CurrentPage, and CountSelectedOptions counts no
                ' page for them.
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption16.Checked Then
                    BuildComparisonChartReport()
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
                If ApplicationHost.GetForms.FBerichtAuswahl.ReportOption17.Checked Then
                    BuildChartReport()
                End If
                bar.Value += 1
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(50)
            Case 1
                bar.Maximum = 1
                ' The four check boxes set which columns the energy report includes.
                BuildEnergyReport(ApplicationHost.GetForms.EnergyReportOptionsForm.PreviousPlantColumnCheckBox.Checked, ApplicationHost.GetForms.EnergyReportOptionsForm.BlankColumnACheckBox.Checked, ApplicationHost.GetForms.EnergyReportOptionsForm.NewPlantColumnCheckBox.Checked, ApplicationHost.GetForms.EnergyReportOptionsForm.BlankColumnBCheckBox.Checked)
                bar.Value += 1
            Case 2

        End Select
        ' The bar is hidden and the buttons and selection are restored before the copy, so they
        ' come back even when the copy fails.
        bar.Visible = False
        bar = Nothing
        ApplicationHost.GetForms.DetailsForm.ButtonOne.Enabled = True
        ApplicationHost.GetForms.DetailsForm.SecondButton.Enabled = True
        ApplicationHost.GetForms.DetailsForm.ThirdButton.Enabled = True
        ApplicationHost.GetForms.DetailsForm.Button04.Enabled = True
        ColumnLabels.SetSelection(FormTextLoader.StepCounter)
        Try
            ' Overwrites an existing file at the target. If the copy fails, a message is shown and
            ' the file is not opened.
            File.Copy(TempFilePath, _savePath, True)
        Catch
            MsgBox(StringResources.MessageTable073(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
            Exit Sub
        End Try
        ' Without an associated program, a helper process is started hidden with the quoted path.
        ' Otherwise the shell opens the file with its registered program.
        If (Utilities2.GetAssociatedExecutable(_savePath)) = String.Empty Then
            Try
                ' Replace with a start of 4 returns only the text from the fourth character on, so
                ' the first three characters are put back in front. For example, the drive prefix
                ' of a path is kept as it is while the rest gets the replacement, and the whole
                ' path is wrapped in the quote string.
                _savePath = Left(_savePath, 3) & StringTable2.chy(643498754) & Replace(_savePath, StringTable2.chy(643501723), StringTable2.chy(643604116), 4, -1, CompareMethod.Binary) & StringTable2.chy(643498754)
                Dim viewer As New Process
                viewer.StartInfo.FileName = StringTable2.chy(643604110)
                viewer.StartInfo.Arguments = StringTable2.chy(643600764) & _savePath
                viewer.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                viewer.Start()
            Catch ex As Exception
                MsgBox(StringResources.MessageTable074(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms.Hauptform.Text)
            End Try
        Else
            ConverterProcess = Process.Start(_savePath)   ' open the PDF document
        End If
    End Sub

End Module
