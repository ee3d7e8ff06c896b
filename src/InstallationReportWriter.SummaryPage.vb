' Builds a one-page PDF summary report for the selected heat pump plant. It then adds that report
' to a running collection file. BuildReportPdf first draws the logo, rule lines, header, title
' with page label and footer at fixed coordinates on the writer's direct content. After that it
' adds flowing paragraphs, a plant data table, a cost results table and a high-resolution copy of
' the details form's chart. Once the output stream is released, it calls BackupReportFile. That
' routine stops any running ConverterProcess and then copies the new PDF to TempFilePath, or
' merges it onto the existing contents there through an archive copy. Both routines share
' module-level state such as OutputPath, TempFilePath, _archivePath and the layout coordinates and
' fonts.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module InstallationReportWriter
    ''' <summary>
    ''' Writes the report to OutputPath in one pass and then hands the finished file to
    ''' BackupReportFile, so the PDF must be complete and closed before that call.
    ''' </summary>
    Public Sub BuildReportPdf()
        Dim cb As PdfContentByte
        Dim cb1 As PdfContentByte
        Dim cb2 As PdfContentByte
        ' FileMode.Create replaces any earlier report at OutputPath. Because the stream is opened
        ' before the Try, a failure here leaves nothing to dispose.
        Dim fs As New FileStream(OutputPath, FileMode.Create, FileAccess.Write, FileShare.None)
        Try
        Dim doc As Document = New Document(PageSize.LETTER)
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
        ' The document must be opened before anything is drawn or added.
        doc.Open()
        doc.NewPage()

        '------------------------------------------
        ' Logo einfügen
        '------------------------------------------
        Dim logo As Image = Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        ' ScaleToFit keeps the aspect ratio within 150 by 62 points. The image's bottom-left
        ' corner sits at 710, so its top reaches at most 772 on the 792-point letter page.
        logo.ScaleToFit(150.0F, 62.0F)
        logo.Alignment = 0
        logo.SetAbsolutePosition(30.0F, 710.0F)
        doc.Add(logo)
        '------------------------------------------
        ' Trennlinie einfügen
        '------------------------------------------
        cb = writer.DirectContent
        cb.SetLineWidth(1.0F)
        cb.MoveTo(30.0F, 705.0F)
        cb.LineTo(575.0F, 705.0F)
        cb.Stroke()
        '------------------------------------------
        ' Briefkopf einfügen
        '------------------------------------------
        cb1 = writer.DirectContent
        cb1.SetLineWidth(1.0F)
        cb1.MoveTo(30.0F, SeparatorLineY)
        cb1.LineTo(575.0F, SeparatorLineY)
        cb1.Stroke()

        Dim cbbb As PdfContentByte = writer.DirectContent
        ' Text drawing must be bracketed by BeginText and EndText, and the font must be set before
        ' the first ShowText.
        cbbb.BeginText()
        cbbb.SetTextMatrix(HeaderLine1X, HeaderLine1Y)
        cbbb.SetFontAndSize(TextBaseFont, TextFontSize)
        cbbb.ShowText(HeaderLine1Text)
        cbbb.SetTextMatrix(HeaderLine2X, HeaderLine2Y)
        ' NewlineShowText moves down by the current text leading from the position set just before
        ' it, then draws the second header line.
        cbbb.NewlineShowText(HeaderLine2Text)
        cbbb.EndText()

        '------------------------------------------
        ' Überschrift einfügen
        '------------------------------------------
        Dim cb22 As PdfContentByte = writer.DirectContent
        cb22.BeginText()
        cb22.SetTextMatrix(FirstLineX, FirstLineY)
        cb22.SetFontAndSize(TextBaseFont, TextFontSize)
        cb22.ShowText(DocumentTitle)
        cb22.SetTextMatrix(PageLabelX, PageLabelY)
        ' PageNumberText is stored in the module field and joins CurrentPage and TotalPages with a
        ' separator from StringTable2. With page 1 of 3 it reads 1, the separator, then 3.
        PageNumberText = CurrentPage & StringTable2.chy(643507841) & TotalPages
        cb22.NewlineShowText(PageNumberText)
        cb22.EndText()

        '------------------------------------------
        ' Fußzeile einfügen
        '------------------------------------------
        cb2 = writer.DirectContent
        cb2.BeginText()
        cb2.SetTextMatrix(BottomLeftX, BottomLeftY)
        cb2.SetFontAndSize(TextBaseFont, TextFontSize)
        cb2.ShowText(FooterLeftText)
        cb2.SetTextMatrix(BottomRightX, BottomRightY)
        cb2.NewlineShowText(FooterRightText)
        cb2.EndText()

        ' The length of the first module's name decides whether the bold title fits on one line.
        ' The limit is 46 characters.
        Dim mystringlen1 As Integer = Len(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name)
        If mystringlen1 < 46 Then
            doc.Add(New Paragraph(StringTable2.chy(643600748) & MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        Else
            Dim string1 As String = String.Empty
            Dim string2 As String = String.Empty
            ' The name is split on a separator string and the words are re-joined with that same
            ' string.
            Dim mystring11() As String = Split(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643529776))
            Dim w As Integer = UBound(mystring11)
            For i As Integer = 0 To w
                ' Each word is tested against the current length of string1 alone, so a later
                ' short word can still join the first line after a longer one moved to the second.
                ' The separator's own length is not counted: with string1 at 40 characters and a
                ' 5-character word, 45 is below 46 and the word is appended.
                If Len(string1) + Len(mystring11(i)) < 46 Then
                    string1 = string1 & StringTable2.chy(643529776) & mystring11(i)
                Else
                    string2 = string2 & StringTable2.chy(643529776) & mystring11(i)
                End If
            Next
            ' If the name is a single 50-character word with no separator, string1 stays empty and
            ' the whole word goes into the second paragraph.
            doc.Add(New Paragraph(StringTable2.chy(643600748) & Trim(string1), New Font(BoldFont, TitleFontSize, 1, TitleColor)))
            doc.Add(New Paragraph(StringTable2.chy(643600748) & Trim(string2), New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        End If
        '------------------------------------------
        ' Leerzeile einfügen
        '-------------------------------------------
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        '-------------------------------------------
        ' Anrede einfügen
        '-------------------------------------------
        doc.Add(New Paragraph((StringTable.TextTable172(StringTable.TableVersion) & StringTable2.chy(643529776) & StringTable.TextTable121(StringTable.TableVersion) & StringTable2.chy(643553685) & SectionNumber & StringTable2.chy(643529776) & StringTable.TextTable038(StringTable.TableVersion)).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        '-------------------------------------------
        ' Einleitung einfügen
        '-------------------------------------------
        doc.Add(New Paragraph(StringTable.TextTable129(StringTable.TableVersion), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))

        '---------------------------
        ' Tabelle Anlagedaten
        '---------------------------
        Dim n1, n2 As Integer
        n1 = 7
        n2 = 3
        ' VB array bounds are inclusive, so fg1 spans indices 0 to 7 by 0 to 3. Row 0 and column 0
        ' are unused because the fill and the table loops start at 1.
        Dim fg1(n1, n2) As String
        fg1(1, 1) = StringTable.TextTable130(StringTable.TableVersion) : fg1(1, 2) = StringTable2.chy(643529776) : fg1(1, 3) = StringTable2.chy(643529776)
        fg1(2, 1) = StringTable.TextTable092(StringTable.TableVersion) : fg1(2, 2) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).hersteller.name : fg1(2, 3) = StringTable2.chy(643529776)
        fg1(3, 1) = StringTable.TextTable064(StringTable.TableVersion) : fg1(3, 2) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name : fg1(3, 3) = StringTable2.chy(643529776)
        ' The type name is looked up in PriceTable.Records by the module's art value.
        fg1(4, 1) = StringTable.TextTable065(StringTable.TableVersion) : fg1(4, 2) = PriceTable.Records(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).art).Names(StringTable.TableVersion) : fg1(4, 3) = StringTable2.chy(643529776)
        ' Each of the two power rows shows a capacity and a ratio in one cell, each formatted with
        ' its own pattern and joined by a separator.
        fg1(5, 1) = StringResources.MessageTable076(FormTextLoader.StepCounter) & StringTable.TextTable131(StringTable.TableVersion) : fg1(5, 2) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).coleistung, StringTable2.chy(643535509)) & StringTable2.chy(643507841) & Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).eer, StringTable2.chy(643512411)) : fg1(5, 3) = StringTable2.chy(643529776)
        fg1(6, 1) = StringResources.MessageTable077(FormTextLoader.StepCounter) & StringTable.TextTable131(StringTable.TableVersion) : fg1(6, 2) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung, StringTable2.chy(643535509)) & StringTable2.chy(643507841) & Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).cop, StringTable2.chy(643512411)) : fg1(6, 3) = StringTable2.chy(643529776)
        ' A negative ersparnis selects TextTable132 as the label. Zero or a positive value selects
        ' TextTable133.
        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).ersparnis < 0 Then
            fg1(7, 1) = StringTable.TextTable132(StringTable.TableVersion)
        Else
            fg1(7, 1) = StringTable.TextTable133(StringTable.TableVersion)
        End If
        ' The selected catalog entry's Name is appended to the format pattern, so it is rendered
        ' together with the number.
        fg1(7, 2) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).ersparnis, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) : fg1(7, 3) = StringTable2.chy(643529776)
        '--------------
        ' Tabelle erzeugen
        '--------------
        Dim table1 As PdfPTable = New PdfPTable(n2)
        table1.WidthPercentage = 100
        For r1 As Integer = 1 To n1
            For c1 As Integer = 1 To n2
                Dim cell As New PdfPCell()
                ' Each cell gets its own new Font, so the colour and size changes below affect
                ' only that cell.
                cell.Phrase = New Phrase(fg1(r1, c1), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                ' Only the bottom border is kept, which separates the rows with horizontal lines.
                cell.BorderWidthTop = 0.0F
                cell.BorderWidthLeft = 0.0F
                cell.BorderWidthRight = 0.0F
                Select Case r1
                    Case 1
                        cell.Phrase.Font.Color = BaseColor.BLACK
                        cell.HorizontalAlignment = Element.ALIGN_RIGHT
                    Case Else
                        cell.BackgroundColor = BaseColor.WHITE
                        cell.HorizontalAlignment = Element.ALIGN_RIGHT
                End Select
                ' The column switch runs after the row switch and overrides it. For example, cell
                ' (4,2) stays white and right-aligned, cell (4,1) gets HeaderBackground and left
                ' alignment, and cell (1,1) is white, left-aligned and padded by 5.
                Select Case c1
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = BaseColor.BLACK
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        If r1 = 1 Then
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.PaddingBottom = 5
                            cell.Phrase.Font.Color = BaseColor.BLACK
                        End If
                    Case 3
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                End Select
                ' Size 8 overrides the CellFontSize given when the cell's font was created.
                cell.Phrase.Font.Size = 8
                table1.AddCell(cell)
            Next
        Next
        doc.Add(table1)

        '----------------------
        ' Leerzeile einfügen
        '----------------------
        doc.Add(New Paragraph(StringTable2.chy(643529776)))

        '---------------------------
        ' Tabelle Ergebnisdaten
        '---------------------------
        n1 = 9
        ' A positive heat feed-in revenue adds one row for it, so the results table has 9 or 10
        ' rows.
        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0) > 0 Then
            n1 += 1
        End If
        n2 = 3
        Dim table2(n1, n2) As String

        table2(1, 1) = String.Empty
        ' Row 1 holds the column headings. Column 2 is filled from
        ' CALDEFEN_Anlagen.PreviousPortfolio and column 3 from the selected heat pump.
        table2(1, 2) = StringTable.TextTable135(StringTable.TableVersion) & StringTable2.chy(643529776) & StringTable.TextTable008(StringTable.TableVersion)
        table2(1, 3) = StringTable.TextTable134(StringTable.TableVersion) & StringTable2.chy(643529776) & StringTable.TextTable008(StringTable.TableVersion)

        table2(2, 1) = StringTable.TextTable045(StringTable.TableVersion)
        ' In several rows column 2 gets a fixed text from StringTable2 plus the catalog name
        ' instead of a figure.
        table2(2, 2) = StringTable2.chy(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
        ' The investment shown is the unit's investment, plus the storage tank's esp value, plus
        ' the RunTimeSeconds parameter of the first form data set.
        table2(2, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest(0) + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).Volume + FormDataStore.Parameters(0).RunTimeSeconds, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

        table2(3, 1) = StringTable.TextTable049(StringTable.TableVersion)
        table2(3, 2) = StringTable2.chy(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
        ' Only the label changes with stromerzeuger_aktiv. The value in column 3 always adds the
        ' generator's fuel cost to the external power cost.
        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).stromerzeuger_aktiv = True Then
            table2(3, 1) = StringTable.TextTable136(StringTable.TableVersion) & StringTable2.chy(643507841) & StringTable.TextTable371(StringTable.TableVersion)
        Else
            table2(3, 1) = StringTable.TextTable136(StringTable.TableVersion)
        End If

        table2(3, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremdgesamt + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).stromerzeuger_brennstoffkosten(0), StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

        table2(4, 1) = StringTable.TextTable001(StringTable.TableVersion)
        ' Column 2 sums entries 11 and 17 of the previous portfolio's kosten, and column 3 stays
        ' blank.
        table2(4, 2) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(11, 0, 0) + CALDEFEN_Anlagen.PreviousPortfolio.kosten(17, 0, 0), StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
        table2(4, 3) = String.Empty

        table2(5, 2) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(13, 0, 0), StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
        table2(5, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummekaeltegesamt, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

        ' These labels are read from the live DetailsForm, so that form and its labels must exist
        ' when the report is built.
        table2(6, 1) = ApplicationHost.GetForms().DetailsForm.LabelSeven.Text
        table2(6, 2) = StringTable2.chy(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
        table2(6, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummeinstandgesamt, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

        table2(7, 1) = ApplicationHost.GetForms().DetailsForm.LabelSix.Text
        table2(7, 2) = StringTable2.chy(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
        table2(7, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummegeneralgesamt, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

        table2(8, 1) = StringTable2.chy(643507409) & StringTable.TextTable137(StringTable.TableVersion)
        table2(8, 2) = StringTable2.chy(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
        table2(8, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlaggesamt, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

        ' gfds tracks the next free row. With zero revenue the total lands in row 9, which equals
        ' n1 9. With positive revenue the feed-in row takes 9 and the total takes 10, which equals
        ' n1 10.
        Dim gfds As Integer = 9
        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0) > 0 Then
            table2(gfds, 1) = StringTable2.chy(643507409) & StringTable.TextTable193(StringTable.TableVersion) & StringTable2.chy(643529776) & StringTable.TextTable345(StringTable.TableVersion)
            table2(gfds, 2) = StringTable2.chy(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            table2(gfds, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0), StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            gfds = gfds + 1
        End If

        table2(gfds, 1) = StringTable.TextTable138(StringTable.TableVersion)
        table2(gfds, 2) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0), StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
        table2(gfds, 3) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostengesamt, StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
        ' The styling matches the first table, except that row 1 gets HeaderBackground and column
        ' 3 keeps right alignment.
        Dim table3 As PdfPTable = New PdfPTable(n2)
        table3.WidthPercentage = 100
        For r1 As Integer = 1 To n1
            For c1 As Integer = 1 To n2
                Dim cell As New PdfPCell()
                cell.Phrase = New Phrase(table2(r1, c1), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                cell.BorderWidthTop = 0.0F
                cell.BorderWidthLeft = 0.0F
                cell.BorderWidthRight = 0.0F
                Select Case r1
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = BaseColor.BLACK
                        cell.HorizontalAlignment = Element.ALIGN_RIGHT
                    Case Else
                        cell.BackgroundColor = BaseColor.WHITE
                        cell.HorizontalAlignment = Element.ALIGN_RIGHT
                End Select
                Select Case c1
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = BaseColor.BLACK
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        ' For the top-left cell this resets the header background set by the row
                        ' switch to white.
                        If r1 = 1 Then
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.PaddingBottom = 5
                            cell.Phrase.Font.Color = BaseColor.BLACK
                        End If
                End Select
                cell.Phrase.Font.Size = 8
                table3.AddCell(cell)
            Next
        Next
        doc.Add(table3)
        '--------------------
        ' Grafik einfügen
        '--------------------
        Dim chart2 As New Chart()
        Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream()
        ' The on-screen chart is copied through its serializer, so the resizing and font changes
        ' below do not touch the form's chart.
        ApplicationHost.GetForms().DetailsForm.ChartOne.Serializer.Save(ms)
        chart2.Serializer.Load(ms)
        With chart2
            ' The chart is rendered at 2000 by 1600 pixels and later fitted into 500 by 400
            ' points. Both ratios are 4, so the 5:4 shape is kept and a 48-pixel title prints at
            ' about 12 points.
            .Width = 2000
            .Height = 1600
            .AntiAliasing = AntiAliasingStyles.Graphics
            ' Titles(0), Series(0), ChartAreas(0) and Legends(0) must all exist in the copied
            ' chart, or this block throws.
            .Titles(0).Font = New Drawing.Font(StringTable2.chy(643600894), 48, Drawing.FontStyle.Regular)
            .Series(0).Font = New Drawing.Font(StringTable2.chy(643600894), 32, Drawing.FontStyle.Bold)
            .ChartAreas(0).AxisX.TitleFont = New Drawing.Font(StringTable2.chy(643600894), 40, Drawing.FontStyle.Regular)
            .ChartAreas(0).AxisY.TitleFont = New Drawing.Font(StringTable2.chy(643600894), 40, Drawing.FontStyle.Regular)
            .ChartAreas(0).AxisX.LabelStyle.Font = New Drawing.Font(StringTable2.chy(643600894), 32, Drawing.FontStyle.Regular)
            .ChartAreas(0).AxisY.LabelStyle.Font = New Drawing.Font(StringTable2.chy(643600894), 32, Drawing.FontStyle.Regular)
            .ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.chy(643530951)
            .Legends(0).Font = New Drawing.Font(StringTable2.chy(643600894), 32, Drawing.FontStyle.Regular)
        End With
        ' The PNG is written to ChartImagePath and read back by iText, replacing the previous
        ' run's image.
        chart2.SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)
        Dim jpg As iTextSharp.text.Image
        jpg = iTextSharp.text.Image.GetInstance(ChartImagePath)
        jpg.ScaleToFit(500.0F, 400.0F)
        jpg.Alignment = iTextSharp.text.Image.MIDDLE_ALIGN
        doc.Add(jpg)
        '--------------------
        ' Dokument schließen
        '--------------------
        doc.Close()
        Finally
            ' Releases the file handle whether or not the build succeeded.
            fs.Dispose()
        End Try

        ' Runs only after the stream is disposed and only when no exception occurred, so the
        ' copies below see a complete file.
        BackupReportFile()
    End Sub
    ''' <summary>
    ''' Keeps TempFilePath as an accumulating PDF. The first report is copied there, and later
    ''' reports are appended to its existing contents.
    ''' </summary>
    Public Sub BackupReportFile()
        ' A still-running converter is killed and awaited, then given 100 milliseconds before the
        ' files are copied.
        If Not ConverterProcess Is Nothing Then
            If Not ConverterProcess.HasExited Then
                ConverterProcess.Kill()
                ConverterProcess.WaitForExit()
                Threading.Thread.Sleep(100)
            End If
        End If
        ' There are three cases: no temp file gets a plain copy, an empty temp file is
        ' overwritten, and otherwise the new report is merged after the existing contents.
        If Not File.Exists(TempFilePath) Then
            File.Copy(OutputPath, TempFilePath)
        Else
            If ApplicationHost.GetProject().FileSystem.GetFileInfo(TempFilePath).Length = 0 Then
                File.Copy(OutputPath, TempFilePath, True)
            Else
                ' File.Copy without the overwrite flag throws if the destination exists, so any
                ' old archive is deleted first.
                If File.Exists(_archivePath) Then File.Delete(_archivePath)
                ' The temp file is copied away first because it is also the merge target. The
                ' archive copy supplies its earlier pages, followed by the new report.
                File.Copy(TempFilePath, _archivePath)
                Dim quelle(1) As String
                quelle(0) = _archivePath
                quelle(1) = OutputPath
                PdfMerger.MergeFiles(TempFilePath, quelle)
            End If
        End If
    End Sub
End Module
