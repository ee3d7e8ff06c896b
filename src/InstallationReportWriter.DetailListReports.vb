' Builds a landscape A4 PDF report in one of two layouts, both filled from list views on the
' details form. Each layout draws the same page frame through direct content: a logo, two
' horizontal rules, header text, title and page-number text, and footer text. It then adds a title
' naming the first module of the selected heat pump, a section heading, and either a table or a
' fallback message. Tables are built by copying list-view headers and sub-item text into a 1-based
' string array, then turning each entry into a styled PdfPCell. The output stream is always
' disposed in Finally, but BackupReportFile runs only if the Try block finishes without an
' exception.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO

Partial Module InstallationReportWriter
    ''' <summary>
    ''' Module-level number placed after CurrentPage and a string-table separator in the page-number
    ''' text of both reports.
    ''' </summary>
    Dim env As Integer

    ''' <summary>
    ''' Writes the report from ListViewOne. When ChartTwo is visible, an enlarged copy of that chart
    ''' is placed as an image above the table.
    ''' </summary>
    Public Sub BuildReportWithChart()
        Dim writer As PdfWriter
        Dim doc As Document
        ' FileMode.Create truncates any existing file, and FileShare.None makes this open fail
        ' while another handle holds the file. Because it sits before Try, a failure here skips
        ' both Finally and the backup.
        Dim mypdffile As New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Try
        doc = New Document(PageSize.A4.Rotate)
        ' The writer must be bound to the document and stream before Open, or nothing reaches the
        ' file.
        writer = PdfWriter.GetInstance(doc, mypdffile)
        doc.Open()
        doc.NewPage()
        'logo und text
        Dim bild1 As Image
        ' The logo path is relative to the application base directory, so a missing file throws
        ' here, and Finally still releases the stream.
        bild1 = Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        bild1.ScaleToFit(150, 62)
        bild1.Alignment = Image.ALIGN_LEFT
        ' An absolute position draws the logo at fixed coordinates instead of in the paragraph
        ' flow below.
        bild1.SetAbsolutePosition(35, 510)
        doc.Add(bild1)
        'Oben links eine Linie_oben
        Dim linieoben As PdfContentByte
        ' DirectContent returns the writer's shared content layer, so every PdfContentByte
        ' variable below refers to the same object, and settings such as line width carry over
        ' between blocks.
        linieoben = writer.DirectContent
        linieoben.SetLineWidth(1)
        ' The rule runs from x 35 to 805, inside the 842-point width of rotated A4.
        linieoben.MoveTo(35, UpperLineY)
        linieoben.LineTo(805, UpperLineY)
        linieoben.Stroke()
        Dim linieseite As PdfContentByte
        linieseite = writer.DirectContent
        linieseite.SetLineWidth(1)
        linieseite.MoveTo(30, LowerLineY) 'links
        linieseite.LineTo(805, LowerLineY) 'rechts
        linieseite.Stroke()

        'Hier kommt die Untermenü_überschrift links oben hin
        Dim text_links_oben As PdfContentByte
        text_links_oben = writer.DirectContent
        ' Text operators must sit between BeginText and EndText, and a font must be set before
        ' ShowText.
        text_links_oben.BeginText()
        text_links_oben.SetTextMatrix(HeaderX, HeaderY)
        text_links_oben.SetFontAndSize(TextBaseFont, TextFontSize)
        text_links_oben.ShowText(ExportPrimaryLabel)
        text_links_oben.SetTextMatrix(HeaderSubX, HeaderSubY)
        text_links_oben.NewlineShowText(ExportSecondaryLabel)
        text_links_oben.EndText()

        Dim texte_rechte_seite As PdfContentByte
        texte_rechte_seite = writer.DirectContent
        texte_rechte_seite.BeginText()
        texte_rechte_seite.SetTextMatrix(FooterInfoX, FooterInfoY)
        texte_rechte_seite.SetFontAndSize(TextBaseFont, TextFontSize)
        texte_rechte_seite.ShowText(DocumentTitle)
        texte_rechte_seite.SetTextMatrix(InfoSubX, InfoSubY)
        ' The page label is stored in the shared PageNumberText field as CurrentPage, then a
        ' separator, then env.
        PageNumberText = CurrentPage & StringTable2.chy(643507841) & env
        texte_rechte_seite.NewlineShowText(PageNumberText)
        texte_rechte_seite.EndText()

        Dim text_fusszeile As PdfContentByte
        text_fusszeile = writer.DirectContent
        text_fusszeile.BeginText()
        text_fusszeile.SetTextMatrix(FooterLeftX, FooterLeftY)
        text_fusszeile.SetFontAndSize(TextBaseFont, TextFontSize)
        text_fusszeile.ShowText(FooterLeftText)
        text_fusszeile.SetTextMatrix(FooterRightX, FooterRightY)
        text_fusszeile.NewlineShowText(FooterRightText)
        text_fusszeile.EndText()

        'Logotitel zur überschrift
        doc.Add(New Paragraph(StringTable2.chy(643600748) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, Font.BOLD, TitleColor)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))

        doc.Add(New Paragraph(StringTable.TextTable170(StringTable.TableVersion).ToUpper, New Font(RegularFont, HeaderFontSize, Font.NORMAL, BaseColor.BLACK)))

        ' An empty list view skips both the chart and the table and falls through to the message
        ' at the end.
        If Not ApplicationHost.GetForms().DetailsForm().ListViewOne().Items.Count = 0 Then
            ' The chart depends on visibility, but the table below is written whenever the list
            ' has items.
            If ApplicationHost.GetForms().DetailsForm().ChartTwo().Visible = True Then


                Dim oChart As New Chart
                Dim oMemoryStream As New MemoryStream
                ' Serializing into a new Chart clones the on-screen chart, so the resizing and
                ' font changes below leave the form's chart untouched.
                ApplicationHost.GetForms().DetailsForm().ChartTwo().Serializer.Save(oMemoryStream)
                oChart.Serializer.Load(oMemoryStream)

                With oChart
                    ' 3200 x 880 has the same 40:11 ratio as the 800 x 220 fit box, so ScaleToFit
                    ' shrinks the image by exactly 0.25. The 32 to 48 point fonts then appear at
                    ' roughly 8 to 12 points.
                    .Width = 3200
                    .Height = 880


                    .AntiAliasing = System.Windows.Forms.DataVisualization.Charting.AntiAliasingStyles.Graphics
                    ' The cloned chart must have at least one title, series, chart area and
                    ' legend, or these Item(0) lookups throw.
                    .Titles.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 48, System.Drawing.FontStyle.Regular)

                    .Series.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Bold)

                    .ChartAreas.Item(0).AxisX.TitleFont =
        New System.Drawing.Font(StringTable2.chy(643600894), 40, System.Drawing.FontStyle.Regular)

                    .ChartAreas.Item(0).AxisY.TitleFont =
        New System.Drawing.Font(StringTable2.chy(643600894), 40, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisX.LabelStyle.Font =
        New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.LabelStyle.Font =
        New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.LabelStyle.Format = StringTable2.chy(643530951)


                    .Legends.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    ' Removing the first title leaves the saved image without a chart title.
                    .Titles.Remove(.Titles.Item(0))
                End With

                ' Writes a PNG to ChartImagePath, replacing any earlier file, and iText reads it
                ' back from disk on the next lines.
                oChart.SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)
                Dim diagramm1 As Image
                diagramm1 = Image.GetInstance(ChartImagePath)
                diagramm1.ScaleToFit(800, 220)
                diagramm1.Alignment = Image.ALIGN_CENTER
                doc.Add(diagramm1)
            End If
            doc.Add(New Paragraph(StringTable2.chy(643529776)))
            ' One extra row holds the headers, and column 0 is left out because the copy loop
            ' starts at index 1. For example, 5 columns and 3 items give 4 rows by 4 columns.
            Dim Anzahl_Reihen As Integer = ApplicationHost.GetForms().DetailsForm().ListViewOne().Items.Count + 1
            Dim Anzahl_Spalten As Integer = ApplicationHost.GetForms().DetailsForm().ListViewOne().Columns.Count - 1
            ' VB array bounds are inclusive and the loops start at 1, so row 0 and column 0 stay
            ' unused.
            Dim string_array(Anzahl_Reihen, Anzahl_Spalten) As String

            For x = 1 To (Anzahl_Reihen)
                For y = 1 To Anzahl_Spalten
                    If x = 1 Then
                        string_array(1, y) = ApplicationHost.GetForms().DetailsForm().ListViewOne().Columns(y).Text
                    Else
                        ' Array row x maps to item x - 2. Items with fewer sub-items than columns
                        ' leave the remaining entries as Nothing instead of indexing out of range.
                        If ApplicationHost.GetForms().DetailsForm().ListViewOne().Items(x - 2).SubItems.Count >= (y) + 1 Then
                            string_array(x, y) = ApplicationHost.GetForms().DetailsForm().ListViewOne().Items(x - 2).SubItems(y).Text

                        End If
                    End If
                Next
            Next


            ' Cells are added row by row, and the table starts a new row after every
            ' Anzahl_Spalten cells.
            Dim PdfTable As New PdfPTable(Anzahl_Spalten)
            PdfTable.WidthPercentage = 100
            ' These are relative widths. With exactly four columns they total 100, giving 25%,
            ' 10%, 10% and 55%.
            Dim width_of_cell(Anzahl_Spalten - 1) As Single


            For i = 1 To Anzahl_Spalten
                Select Case i
                    Case 1 : width_of_cell(i - 1) = 25
                    Case 2 : width_of_cell(i - 1) = 10
                    Case 3 : width_of_cell(i - 1) = 10
                    Case 4 : width_of_cell(i - 1) = 55
                End Select
            Next


            PdfTable.SetWidths(width_of_cell)
            ' Blanks the header cell above the first column.
            string_array(1, 1) = String.Empty
            For i = 1 To Anzahl_Reihen
                For a = 1 To Anzahl_Spalten
                    Dim PdfCellx As PdfPCell
                    PdfCellx = New PdfPCell()
                    PdfCellx.Phrase = (New Phrase(string_array(i, a), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK)))
                    ' Overrides the CellFontSize passed just above, so cell text ends up at size
                    ' 8.
                    PdfCellx.Phrase.Font.Size = 8
                    ' Only the bottom border remains, which draws a rule under every row.
                    PdfCellx.BorderWidthTop = 0
                    PdfCellx.BorderWidthLeft = 0
                    PdfCellx.BorderWidthRight = 0
                    ' The row pass comes first: the header row is centered on HeaderBackground,
                    ' and data rows are right-aligned on white.
                    Select Case (i)
                        Case 1 : PdfCellx.BackgroundColor = HeaderBackground
                            PdfCellx.Phrase.Font.Color = BaseColor.BLACK
                            PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                        Case Else : PdfCellx.BackgroundColor = BaseColor.WHITE
                            PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                    End Select
                    ' The column pass then overrides the row pass. For example, cell (3,4) of a
                    ' 4-column table ends up left-aligned on white, while the top-left cell is
                    ' reset to white with 5 points of bottom padding. With a single column, Case 1
                    ' matches before Case Anzahl_Spalten.
                    Select Case (a)
                        Case 1 : PdfCellx.BackgroundColor = HeaderBackground
                            PdfCellx.Phrase.Font.Color = BaseColor.BLACK
                            PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                            If i = 1 Then
                                PdfCellx.BackgroundColor = BaseColor.WHITE
                                PdfCellx.PaddingBottom = (5)
                                PdfCellx.Phrase.Font.Color = BaseColor.BLACK
                            End If
                        Case Anzahl_Spalten
                            If i > 1 Then : PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_LEFT : End If
                    End Select
                    PdfTable.AddCell(PdfCellx)

                Next
            Next
            doc.Add(PdfTable)

        Else
            doc.Add(New Paragraph(StringTable2.chy(643529776)))
            doc.Add(New Paragraph(StringTable.TextTable385(StringTable.TableVersion), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK)))
        End If
        ' Close flushes the PDF and must come before the stream is disposed in Finally.
        doc.Close()
        Finally
            mypdffile.Dispose()
        End Try
        ' Runs only after the file has been closed and released.
        BackupReportFile()
    End Sub
    ''' <summary>
    ''' Writes the ListViewFour report with the same page frame but no chart, a different heading
    ''' and fallback text, other column widths, and centered middle columns.
    ''' </summary>
    Public Sub BuildReportWithoutChart()
        Dim writer As PdfWriter
        Dim doc As Document
        Dim mypdffile As New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Try
        doc = New Document(PageSize.A4.Rotate)
        writer = PdfWriter.GetInstance(doc, mypdffile)

        doc.Open()
        doc.NewPage()
        'logo und text
        Dim bild1 As Image
        bild1 = Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        bild1.ScaleToFit(150, 62)
        bild1.Alignment = Image.ALIGN_LEFT
        bild1.SetAbsolutePosition(35, 510)
        doc.Add(bild1)
        Dim linieoben As PdfContentByte
        linieoben = writer.DirectContent
        linieoben.SetLineWidth(1)
        linieoben.MoveTo(35, UpperLineY)
        linieoben.LineTo(805, UpperLineY)
        linieoben.Stroke()
        Dim linieseite As PdfContentByte
        linieseite = writer.DirectContent
        linieseite.SetLineWidth(1)
        linieseite.MoveTo(30, LowerLineY) 'links
        linieseite.LineTo(805, LowerLineY) 'rechts
        linieseite.Stroke()

        'Hier kommt die Untermenü_überschrift links oben hin
        Dim text_links_oben As PdfContentByte
        text_links_oben = writer.DirectContent
        text_links_oben.BeginText()
        text_links_oben.SetTextMatrix(HeaderX, HeaderY)
        text_links_oben.SetFontAndSize(TextBaseFont, TextFontSize)
        text_links_oben.ShowText(ExportPrimaryLabel)
        text_links_oben.SetTextMatrix(HeaderSubX, HeaderSubY)
        text_links_oben.NewlineShowText(ExportSecondaryLabel)
        text_links_oben.EndText()

        Dim texte_rechte_seite As PdfContentByte
        texte_rechte_seite = writer.DirectContent
        texte_rechte_seite.BeginText()
        texte_rechte_seite.SetTextMatrix(FooterInfoX, FooterInfoY)
        texte_rechte_seite.SetFontAndSize(TextBaseFont, TextFontSize)
        texte_rechte_seite.ShowText(DocumentTitle)
        texte_rechte_seite.SetTextMatrix(InfoSubX, InfoSubY)
        PageNumberText = CurrentPage & StringTable2.chy(643507841) & env
        texte_rechte_seite.NewlineShowText(PageNumberText)
        texte_rechte_seite.EndText()

        Dim text_fusszeile As PdfContentByte
        text_fusszeile = writer.DirectContent
        text_fusszeile.BeginText()
        text_fusszeile.SetTextMatrix(FooterLeftX, FooterLeftY)
        text_fusszeile.SetFontAndSize(TextBaseFont, TextFontSize)
        text_fusszeile.ShowText(FooterLeftText)
        text_fusszeile.SetTextMatrix(FooterRightX, FooterRightY)
        text_fusszeile.NewlineShowText(FooterRightText)
        text_fusszeile.EndText()


        'Logotitel zur überschrift
        doc.Add(New Paragraph(StringTable2.chy(643600748) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, Font.BOLD, TitleColor)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable.TextTable217(StringTable.TableVersion).ToUpper, New Font(RegularFont, HeaderFontSize, Font.NORMAL, BaseColor.BLACK)))

        ' Computed before the check, so Anzahl_Reihen > 1 means the list has at least one item.
        Dim Anzahl_Reihen As Integer = ApplicationHost.GetForms().DetailsForm().ListViewFour().Items.Count + 1
        Dim Anzahl_Spalten As Integer = ApplicationHost.GetForms().DetailsForm().ListViewFour().Columns.Count - 1

        If Anzahl_Reihen > 1 Then
            doc.Add(New Paragraph(StringTable2.chy(643529776)))
            Dim string_array(Anzahl_Reihen, Anzahl_Spalten) As String

            For x = 1 To (Anzahl_Reihen)
                For y = 1 To Anzahl_Spalten
                    If x = 1 Then
                        string_array(1, y) = ApplicationHost.GetForms().DetailsForm().ListViewFour().Columns(y).Text
                    Else
                        If ApplicationHost.GetForms().DetailsForm().ListViewFour().Items(x - 2).SubItems.Count >= (y) + 1 Then
                            string_array(x, y) = ApplicationHost.GetForms().DetailsForm().ListViewFour().Items(x - 2).SubItems(y).Text

                        End If
                    End If
                Next
            Next


            Dim PdfTable As New PdfPTable(Anzahl_Spalten)
            PdfTable.WidthPercentage = 100
            Dim width_of_cell(Anzahl_Spalten - 1) As Single


            ' These relative widths total 100 with four columns, giving 30%, 10%, 10% and 50%.
            For i = 1 To Anzahl_Spalten
                Select Case i
                    Case 1 : width_of_cell(i - 1) = 30
                    Case 2 : width_of_cell(i - 1) = 10
                    Case 3 : width_of_cell(i - 1) = 10
                    Case 4 : width_of_cell(i - 1) = 50
                End Select
            Next


            PdfTable.SetWidths(width_of_cell)
            ' The top-left cell keeps HeaderBackground here, because Case 1 below has no
            ' header-row reset.
            string_array(1, 1) = String.Empty
            For i = 1 To Anzahl_Reihen
                For a = 1 To Anzahl_Spalten
                    Dim PdfCellx As PdfPCell
                    PdfCellx = New PdfPCell()
                    PdfCellx.Phrase = (New Phrase(string_array(i, a), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK)))
                    PdfCellx.Phrase.Font.Size = 8
                    PdfCellx.BorderWidthTop = 0
                    PdfCellx.BorderWidthLeft = 0
                    PdfCellx.BorderWidthRight = 0
                    Select Case (i)
                        Case 1 : PdfCellx.BackgroundColor = HeaderBackground
                            PdfCellx.Phrase.Font.Color = BaseColor.BLACK
                            PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                        Case Else : PdfCellx.BackgroundColor = BaseColor.WHITE
                            PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                    End Select
                    ' Case order matters. With 2 or 3 columns, the last column matches Case
                    ' Anzahl_Spalten first and is left-aligned, not centered.
                    Select Case (a)
                        Case 1 : PdfCellx.BackgroundColor = HeaderBackground
                            PdfCellx.Phrase.Font.Color = BaseColor.BLACK
                            PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        Case Anzahl_Spalten
                            If i > 1 Then
                                PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                            End If
                        Case 2, 3
                            If i > 1 Then
                                PdfCellx.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                            End If
                    End Select
                    PdfTable.AddCell(PdfCellx)

                Next
            Next
            doc.Add(PdfTable)
        Else
            doc.Add(New Paragraph(StringTable2.chy(643529776)))
            ' The fallback message replaces the table when ListViewFour has no items.
            doc.Add(New Paragraph(StringTable.TextTable122(StringTable.TableVersion), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK)))
        End If

        doc.Close()
        Finally
            mypdffile.Dispose()
        End Try
        ' As in the chart report, the backup follows only a successful close.
        BackupReportFile()

    End Sub

End Module
