' Builds single-page landscape A4 PDF reports with iTextSharp, writes them to OutputPath and then
' calls BackupReportFile. Both public methods draw the same page frame first: a logo, two
' horizontal rules, header labels, a title with a page label, and a footer. They draw it directly
' on the writer's content layer, then add headings through the normal document flow.
' GenerateReport fills an eight-row, four-column table from MLastgangimport and MWaerme values and
' appends the LoadProfileForm chart. GenerateReportWithOptions adds a caption picked by its
' arguments and the ChartForm chart built by ChartRenderer.BuildHeatingStackChart. Each chart is
' resized and restyled on its live form control, saved as a PNG to ChartImagePath and read back
' into the PDF, so that path and the module fields are shared state between the two methods.
Partial Module InstallationReportWriter

#Region "Lastgangmanagement"

#Region "Variablendeklaration"

    ''' <summary>
    ''' Read, never written, by both report methods below as the total in the page label; as a
    ''' module field it starts at 0 until set.
    ''' </summary>
    Private PageTotal As Integer

#End Region

#End Region

#Region "Report erstellen"

    ''' <summary>
    ''' erstellt den PDF-Report für den Lastgangbericht
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GenerateReport()

        ' Dokumenterstellung
        Dim fileStream As New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        ' The stream uses FileMode.Create, so an existing report is truncated, and FileShare.None,
        ' so the file stays locked until the Finally block disposes it; an exception while
        ' building the page still releases the file but skips document.Close and BackupReportFile.
        Try
        ' PageSize.A4.Rotate gives a landscape page of about 842 by 595 points, which is why the
        ' fixed coordinates below run up to x 805 and place the logo at y 510 near the top edge.
        Dim document As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate())
        ' The writer must exist before document.Open so that the opened document and everything
        ' added to it is written into fileStream.
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(document, fileStream)
        document.Open()
        document.NewPage()

        ' Logo
        Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        ' ScaleToFit keeps the aspect ratio, so the logo is at most 150 by 62 points;
        ' SetAbsolutePosition sets its lower-left corner and takes it out of the text flow.
        logo.ScaleToFit(150, 62)
        logo.Alignment = 0 ' 0 = left, 1 = middle, 2 = right
        logo.SetAbsolutePosition(35, 510)
        document.Add(logo)

        ' Linie oben
        Dim upperLine As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
        ' Every PdfContentByte variable in this method refers to the same writer.DirectContent, so
        ' line width and font settings carry over between blocks, and each BeginText must be
        ' closed by EndText before lines are drawn again.
        upperLine.SetLineWidth(1.0F)
        upperLine.MoveTo(35, UpperLineY)
        upperLine.LineTo(805, UpperLineY)
        upperLine.Stroke()

        ' Linie unten
        Dim lowerLine As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
        lowerLine.SetLineWidth(1.0F)
        lowerLine.MoveTo(30, LowerLineY)
        lowerLine.LineTo(805, LowerLineY)
        lowerLine.Stroke()

        Dim labelText As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

        labelText.BeginText()
        labelText.SetTextMatrix(HeaderX, HeaderY)
        labelText.SetFontAndSize(TextBaseFont, TextFontSize)
        labelText.ShowText(ExportPrimaryLabel)
        labelText.SetTextMatrix(HeaderSubX, HeaderSubY)
        labelText.NewlineShowText(ExportSecondaryLabel)
        labelText.EndText()

        Dim titleText As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

        With titleText
            .BeginText()
            .SetTextMatrix(FooterInfoX, FooterInfoY)
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(DocumentTitle)
            .SetTextMatrix(InfoSubX, InfoSubY)
            ' PageNumberText is a module-level field overwritten on every run; it is CurrentPage,
            ' a separator string and PageTotal joined together.
            PageNumberText = CStr(CurrentPage) & StringTable2.GetString(643507841) & CStr(PageTotal)
            .NewlineShowText(PageNumberText)
            .EndText()
        End With

        Dim footerText As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

        With footerText
            .BeginText()
            .SetTextMatrix(FooterLeftX, FooterLeftY)
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(FooterLeftText)
            .SetTextMatrix(FooterRightX, FooterRightY)
            .NewlineShowText(FooterRightText)
            .EndText()
        End With

        ' Überschriften
        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643600748) & MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New iTextSharp.text.Font(BoldFont, TitleFontSize, 1, TitleColor)))

        ' These paragraphs follow the heading in flow order below the top margin; the heading uses
        ' module 0 of the heat pump at SelectedPlantIndex, so that plant needs at least one
        ' module.
        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643529776), New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 26.0F, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)))

        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable139(StringTable.TableVersion).ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))

        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643529776)))

        ' Tabellen
        ' Tabellendimensionen
        Dim rowCount As Integer = 8
        Dim columnCount As Integer = 4

        ' Tabelle ausfüllen
        Dim cells(rowCount, columnCount) As String

        ' cells has bounds 0..8 and 0..4, so row and column 0 stay unused and the loops below read
        ' rows 1..8 and columns 1..4. Row 1 is the top strip, rows 2 and 6 are section headings,
        ' row 5 is a spacer, and rows 3-4 and 7-8 hold label/value pairs in columns 1-2 and 3-4;
        ' cells never assigned stay Nothing.
        cells(1, 1) = StringTable2.GetString(643529776)
        cells(1, 2) = StringTable2.GetString(643529776)

        cells(2, 1) = StringTable.TextTable140(StringTable.TableVersion)
        cells(2, 2) = StringTable2.GetString(643529776)
        cells(3, 1) = StringTable.TextTable141(StringTable.TableVersion)
        cells(4, 1) = StringTable.TextTable142(StringTable.TableVersion)

        ' Wenn nur eine Vergleichsperiode auswerten
        If MLastgangimport._loadIndex = 1 Then
            ' When _loadIndex is 1, the entry of _loadProfiles at index 1 names the single period
            ' and row 4 column 2 stays Nothing; any other count gives a composed text containing
            ' the count in row 3 and TextTable281 in row 4.
            cells(3, 2) = MLastgangimport._loadProfiles(1).bezeichnung
            ' ansonsten
        Else
            cells(4, 2) = StringTable.TextTable281(StringTable.TableVersion)
            cells(3, 2) = StringTable.TextTable284(StringTable.TableVersion) & StringTable2.GetString(643529776) & MLastgangimport._loadIndex & StringTable2.GetString(643529776) & StringTable.TextTable285(StringTable.TableVersion)

        End If

        cells(3, 3) = StringTable.TextTable144(StringTable.TableVersion)
        cells(4, 3) = StringTable.TextTable351(StringTable.TableVersion)
        ' The annual value is the sum of wertheizungsumme and wertww from
        ' YearlyNormalizedValues(0, 0), formatted with a pattern from StringTable2.
        cells(4, 4) = Format(MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme + MWaerme.YearlyNormalizedValues(0, 0).wertww, StringTable2.GetString(643600873))
        cells(5, 1) = String.Empty
        cells(5, 2) = StringTable2.GetString(643529776)
        cells(6, 1) = StringTable.TextTable143(StringTable.TableVersion)
        cells(6, 2) = StringTable2.GetString(643529776)
        cells(7, 1) = StringTable.TextTable141(StringTable.TableVersion)
        cells(8, 1) = StringTable.TextTable142(StringTable.TableVersion)
        ' Wenn nur eine Vergleichsperiode auswerten
        If MLastgangimport._loadIndex = 1 Then
            ' Same choice as for rows 3 and 4, except that the composed text ends with
            ' TextTable286 instead of TextTable285.
            cells(7, 2) = MLastgangimport._loadProfiles(1).bezeichnung
            ' ansonsten
        Else
            cells(8, 2) = StringTable.TextTable281(StringTable.TableVersion)
            cells(7, 2) = StringTable.TextTable284(StringTable.TableVersion) & StringTable2.GetString(643529776) & MLastgangimport._loadIndex & StringTable2.GetString(643529776) & StringTable.TextTable286(StringTable.TableVersion)
        End If

        cells(7, 3) = StringTable.TextTable144(StringTable.TableVersion)
        ' Joins the formatted value of CoolingEntries(1) with its datum and with the zeit entry
        ' for the current TableVersion, each preceded by a label text; the entry at index 1 is
        ' read, not index 0.
        cells(7, 4) = Format(MWaerme.CoolingEntries(1).wert, StringTable2.GetString(643488106)) & StringTable2.GetString(643529776) & StringTable.TextTable145(StringTable.TableVersion) & StringTable2.GetString(643529776) & MWaerme.CoolingEntries(1).datum & StringTable2.GetString(643529776) & StringTable.TextTable146(StringTable.TableVersion) & StringTable2.GetString(643529776) & MWaerme.CoolingEntries(1).zeit(StringTable.TableVersion)
        cells(8, 3) = StringTable.TextTable351(StringTable.TableVersion)
        ' Unlike row 4, this value is wertkaelte alone, divided by Utilities2.StatusCode before
        ' formatting.
        cells(8, 4) = Format(MWaerme.YearlyNormalizedValues(0, 0).wertkaelte / Utilities2.StatusCode, StringTable2.GetString(643600873))

        ' Goodiewert eintragen
        If FormDataStore.Parameters(0).IsActive And FormDataStore.Parameters(0).ShowGoodie Then
            ' Runs only when Parameters(0) is both active and set to show the goodie; And, not
            ' AndAlso, evaluates both flags. The appended value comes from Parameters(1) and is
            ' added after the existing text of cells(8, 4).
            cells(8, 4) = cells(8, 4) & StringTable2.GetString(643511713) & StringTable.TextTable380(StringTable.TableVersion) & StringTable2.GetString(643507085) & Format(FormDataStore.Parameters(1).GoodieValue, StringTable2.GetString(643506702)) & StringTable2.GetString(643498663)
        End If

        Dim table As New iTextSharp.text.pdf.PdfPTable(columnCount)

        ' At 100 percent the table spans the full width between the page margins.
        table.WidthPercentage = 100

        ' Spaltenbreite
        Dim widths(columnCount - 1) As Single
        ' Widths are relative: 20, 40, 20 and 20 sum to 100, so column 2 gets 40 percent of the
        ' table and each other column 20 percent; SetWidths needs exactly columnCount entries.
        For columnIndex As Integer = 1 To columnCount
            Select Case columnIndex
                Case 1, 3
                    widths(columnIndex - 1) = 20
                Case 2
                    widths(columnIndex - 1) = 40
                Case 4
                    widths(columnIndex - 1) = 20
            End Select
        Next

        table.SetWidths(widths)

        Dim cell As iTextSharp.text.pdf.PdfPCell

        For row As Integer = 1 To rowCount
            For col As Integer = 1 To columnCount
                ' Each cell gets its own new Font, so the later SetStyle and Size changes affect
                ' only that cell.
                cell = New iTextSharp.text.pdf.PdfPCell

                cell.Phrase = New iTextSharp.text.Phrase(cells(row, col), New iTextSharp.text.Font(RegularFont, CellFontSize, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

                ' Only the bottom border keeps its default width, so rows are separated by
                ' horizontal rules without vertical lines.
                cell.BorderWidthTop = 0
                cell.BorderWidthLeft = 0
                cell.BorderWidthRight = 0

                Select Case row

                    Case 1 ' Überschriften
                        ' Later assignments win: row 1 ends with a white background, centered text
                        ' and Border = 0, which removes even the bottom rule.
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                        cell.Border = 0
                        cell.HorizontalAlignment = 1
                        cell.BackgroundColor = iTextSharp.text.BaseColor.WHITE
                    Case Else
                        cell.BackgroundColor = iTextSharp.text.BaseColor.WHITE
                        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT

                        If row = 5 Then
                            ' Clearing the bottom border on the spacer row leaves a gap without a
                            ' rule between the two blocks.
                            cell.BorderWidthBottom = 0
                        End If

                        Select Case col

                            Case 1, 3
                                cell.BackgroundColor = HeaderBackground
                                cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                                cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                                ' Label columns 1 and 3 keep the HeaderBackground shading only in
                                ' rows 3, 4, 7 and 8; rows 2, 5 and 6 are reset to white.
                                If row = 1 Or row = 5 Or row = 2 Or row = 6 Then
                                    cell.BackgroundColor = iTextSharp.text.BaseColor.WHITE
                                End If

                                If row = 2 Or row = 6 Then
                                    ' Extra bottom padding gives the section headings in columns 1
                                    ' and 3 of rows 2 and 6 room above their rule.
                                    cell.PaddingBottom = 5
                                    cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                                End If
                        End Select

                End Select

                Select Case row
                    Case 2, 6
                        ' Rows 2 and 6 are bold in all four columns.
                        cell.Phrase.Font.SetStyle(iTextSharp.text.Font.BOLD)
                End Select

                ' Setting Size last overrides CellFontSize, so every cell of the table is set in 8
                ' point.
                cell.Phrase.Font.Size = 8

                table.AddCell(cell)
            Next
        Next

        document.Add(table)

        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643529776)))

        ' Diagramm erstellen
        ChartRenderer.ConfigureLineChart(Not ApplicationHost.GetForms.Hauptform.ChkSimpleView.Checked, True, True, True, ApplicationHost.GetForms.LoadProfileForm.ChartLoadProfile)

        ' The chart configured just before is the control on LoadProfileForm itself, so the size
        ' and fonts set below stay on the on-screen chart after the report is written.
        Dim chart As System.Windows.Forms.DataVisualization.Charting.Chart = ApplicationHost.GetForms.LoadProfileForm.ChartLoadProfile

        ' Rendering at 3200 by 1000 pixels and later fitting into 800 by 250 points scales by
        ' exactly 0.25 in both directions, so the 48, 40 and 32 point fonts appear at about 12, 10
        ' and 8 points in the PDF.
        chart.Width = 3200
        chart.Height = 1000
        chart.AntiAliasing = System.Windows.Forms.DataVisualization.Charting.AntiAliasingStyles.Graphics

        chart.Titles(0).Font = New System.Drawing.Font(StringTable2.GetString(643600894), 48, System.Drawing.FontStyle.Regular)
        chart.Series(0).Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Bold)
        chart.ChartAreas(0).AxisX.TitleFont = New System.Drawing.Font(StringTable2.GetString(643600894), 40, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisY.TitleFont = New System.Drawing.Font(StringTable2.GetString(643600894), 40, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisY.LabelStyle.Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643530951)
        chart.Legends(0).Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Regular)
        ' The PNG at ChartImagePath is overwritten on each run and read back just below; both
        ' report methods use the same path.
        chart.SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)

        ' Only the local reference is cleared; the form still holds the control.
        chart = Nothing

        ' Diagramm in Report aufnehmen
        Dim chartImage As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ChartImagePath)
        chartImage.ScaleToFit(800, 250)
        chartImage.Alignment = 1 ' 0 = left, 1 = middle, 2 = right
        document.Add(chartImage)

        ' Close writes the remaining PDF data, so it must run before the stream is disposed in
        ' Finally.
        document.Close()
        Finally
            fileStream.Dispose()
        End Try

        ' Reached only when the PDF was closed without an exception, because an exception
        ' propagates through Finally and skips this call.
        BackupReportFile()

    End Sub

    ''' <summary>
    ''' Draws the same page frame as GenerateReport, but instead of the table it shows a caption
    ''' chosen by primaryView and selection and the chart that BuildHeatingStackChart draws into
    ''' ChartForm.
    ''' </summary>
    Public Sub GenerateReportWithOptions(primaryView As Boolean, selection As Byte)

        ' selection is capped at Utilities2.StatusCode, so any larger value is treated as
        ' StatusCode and gets that caption below; smaller values, including 0, pass through
        ' unchanged.
        If selection > Utilities2.StatusCode Then
            selection = Utilities2.StatusCode
        End If

        ' Dokumenterstellung
        Dim fileStream As New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Try
        ' Page setup, frame, title and footer repeat GenerateReport step for step, so a layout
        ' change has to be made in both methods.
        Dim document As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate())
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(document, fileStream)
        document.Open()
        document.NewPage()

        ' Logo
        Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        logo.ScaleToFit(150, 62)
        logo.Alignment = 0 ' 0 = left, 1 = middle, 2 = right
        logo.SetAbsolutePosition(35, 510)
        document.Add(logo)

        ' Linie oben
        Dim upperLine As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
        upperLine.SetLineWidth(1.0F)
        upperLine.MoveTo(35, UpperLineY)
        upperLine.LineTo(805, UpperLineY)
        upperLine.Stroke()

        ' Linie unten
        Dim lowerLine As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
        lowerLine.SetLineWidth(1.0F)
        lowerLine.MoveTo(30, LowerLineY)
        lowerLine.LineTo(805, LowerLineY)
        lowerLine.Stroke()

        Dim labelText As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

        labelText.BeginText()
        labelText.SetTextMatrix(HeaderX, HeaderY)
        labelText.SetFontAndSize(TextBaseFont, TextFontSize)
        labelText.ShowText(ExportPrimaryLabel)
        labelText.SetTextMatrix(HeaderSubX, HeaderSubY)
        labelText.NewlineShowText(ExportSecondaryLabel)
        labelText.EndText()

        Dim titleText As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

        With titleText
            .BeginText()
            .SetTextMatrix(FooterInfoX, FooterInfoY)
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(DocumentTitle)
            .SetTextMatrix(InfoSubX, InfoSubY)
            PageNumberText = CStr(CurrentPage) & StringTable2.GetString(643507841) & CStr(PageTotal)
            .NewlineShowText(PageNumberText)
            .EndText()
        End With

        Dim footerText As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

        With footerText
            .BeginText()
            .SetTextMatrix(FooterLeftX, FooterLeftY)
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(FooterLeftText)
            .SetTextMatrix(FooterRightX, FooterRightY)
            .NewlineShowText(FooterRightText)
            .EndText()
        End With

        ' Überschriften
        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643600748) & MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New iTextSharp.text.Font(BoldFont, TitleFontSize, 1, TitleColor)))
        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643529776)))
        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643529776)))
        ' The section heading uses TextTable218 in place of TextTable139.
        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable218(StringTable.TableVersion).ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
        document.Add(New iTextSharp.text.Paragraph(StringTable2.GetString(643529776)))

        ' Diagramm erstellen
        ChartRenderer.BuildHeatingStackChart(Not ApplicationHost.GetForms.Hauptform.ChkSimpleView.Checked, primaryView, selection, 0, 0, PlantAnalysis.SelectedPlantIndex, ApplicationHost.GetForms.DetailsForm.FirstCheck.Checked, ApplicationHost.GetForms.DetailsForm.SecondCheck.Checked, ApplicationHost.GetForms.DetailsForm.ThirdCheck.Checked, ApplicationHost.GetForms.DetailsForm.CheckBox01.Checked, ApplicationHost.GetForms.ChartForm.GetChart, False)

        ' The caption is added before the chart image, so it appears above it. primaryView False
        ' uses TextTable150 to 152 and True uses TextTable147 to 149; selection 1, 2 or StatusCode
        ' picks the entry, and a value matching no Case, such as 0, adds no caption.
        Select Case primaryView
            Case False
                Select Case selection
                    Case 1
                        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable150(StringTable.TableVersion), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
                    Case 2
                        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable151(StringTable.TableVersion), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
                    Case Utilities2.StatusCode
                        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable152(StringTable.TableVersion), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
                End Select
            Case True
                Select Case selection
                    Case 1
                        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable147(StringTable.TableVersion), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
                    Case 2
                        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable148(StringTable.TableVersion), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
                    Case Utilities2.StatusCode
                        document.Add(New iTextSharp.text.Paragraph(StringTable.TextTable149(StringTable.TableVersion), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
                End Select
        End Select

        ' BuildHeatingStackChart drew into this same control, using the inverted simple-view
        ' setting, both arguments, the selected plant and the four DetailsForm check boxes; the
        ' control is resized and exported here.
        Dim chart As System.Windows.Forms.DataVisualization.Charting.Chart = ApplicationHost.GetForms.ChartForm.GetChart

        chart.Width = 3200
        ' 3200 by 1400 fitted into 800 by 350 again scales by 0.25, so the image fills exactly 800
        ' by 350 points and the legend font of 16 comes out near 4 points.
        chart.Height = 1400
        chart.AntiAliasing = System.Windows.Forms.DataVisualization.Charting.AntiAliasingStyles.Graphics

        chart.Titles(0).Font = New System.Drawing.Font(StringTable2.GetString(643600894), 48, System.Drawing.FontStyle.Regular)
        chart.Series(0).Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Bold)
        chart.ChartAreas(0).AxisX.TitleFont = New System.Drawing.Font(StringTable2.GetString(643600894), 40, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisY.TitleFont = New System.Drawing.Font(StringTable2.GetString(643600894), 40, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisY.LabelStyle.Font = New System.Drawing.Font(StringTable2.GetString(643600894), 32, System.Drawing.FontStyle.Regular)
        chart.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetString(643530951)
        chart.Legends(0).Font = New System.Drawing.Font(StringTable2.GetString(643600894), 16, System.Drawing.FontStyle.Regular)
        ' The title is removed from the ChartForm control itself before saving, so the
        ' image has no title. The font set on it above is discarded along with it.
        chart.Titles.Remove(chart.Titles(0))
        ' As in GenerateReport, this overwrites the shared PNG at ChartImagePath, which is read
        ' back just below.
        chart.SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)

        chart = Nothing

        ' Diagramm in Report aufnehmen
        Dim chartImage As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ChartImagePath)
        chartImage.ScaleToFit(800, 350)
        chartImage.Alignment = 1 ' 0 = left, 1 = middle, 2 = right
        document.Add(chartImage)

        document.Close()
        Finally
            fileStream.Dispose()
        End Try

        ' Skipped when any earlier step throws, as in GenerateReport.
        BackupReportFile()

    End Sub

#End Region

End Module
