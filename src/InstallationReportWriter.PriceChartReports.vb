' Builds three PDF reports for the plant chosen by PlantAnalysis.SelectedPlantIndex. Each report
' is written to OutputPath and then handed to BackupReportFile. The two chart reports walk the
' items of a details list view and ask ChartRenderer to fill the shared PriceChart control for
' each index. They export that control as a PNG to ChartImagePath and place the picture in a
' landscape A4 document, two charts per page, redrawing the logo, rules and header and footer text
' after each page break. The table report instead fills a one-column table of centred lines on a
' Letter page; all three release the file stream in a Finally block before the backup step.
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Friend Module InstallationReportWriter


    ''' <summary>
    ''' Writes the price chart report, one chart for each item of DetailsForm.ListViewTwo for which
    ''' BuildPriceBarChart returns True. Items whose chart is not built are skipped without leaving
    ''' a gap. An exception propagates once the stream is disposed, so BackupReportFile runs only
    ''' after the document has closed.
    ''' </summary>
    Public Sub BuildChartReport()

        Dim chartIndex As Integer
        ' Set to True once a chart lands on the current page and reset by each page break.
        ' Together with chartCount it decides when to break and whether the closing paragraph is
        ' needed.
        Dim pageHasContent As Boolean
        ' Counts charts actually placed, not list items. Because it is a Byte, CByte throws
        ' OverflowException if it would pass 255.
        Dim chartCount As Byte
        Dim logo As iTextSharp.text.Image
        Dim upperLine, lowerLine, headerText, infoText, footerText As iTextSharp.text.pdf.PdfContentByte

        ' FileMode.Create truncates any existing report at OutputPath. FileShare.None keeps other
        ' processes from opening the file until the Finally block disposes the stream.
        Dim stream As IO.FileStream = New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Try
        ' Rotating A4 gives a landscape page of 842 by 595 points. The fixed coordinates below,
        ' with x up to 805 and the logo at y 510, are laid out for that space.
        Dim document As Document = New Document(PageSize.A4.Rotate)
        ' GetInstance binds the writer to the stream. The document must be opened after this call
        ' and before anything is added.
        Dim writer As PdfWriter = PdfWriter.GetInstance(document, stream)
        document.Open()
        document.NewPage()
        logo = iTextSharp.text.Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        ' The logo is fitted into 150 by 62 points, keeping its aspect ratio. Its lower left
        ' corner goes to (35, 510), so its top stays under the 595-point page height.
        logo.ScaleToFit(150.0F, 62.0F)
        logo.Alignment = iTextSharp.text.Image.LEFT_ALIGN
        logo.SetAbsolutePosition(CSng(35), CSng(510))
        document.Add(logo)
        ' Rules and header and footer text are drawn on the writer's direct content at absolute
        ' coordinates, outside the flow of paragraphs and images, so they do not push the charts
        ' down. The references are kept so the same drawing can be repeated on every new page.
        upperLine = writer.DirectContent
        upperLine.SetLineWidth(1)
        upperLine.MoveTo(CSng(35), CSng(UpperLineY))
        upperLine.LineTo(CSng(805), CSng(UpperLineY))
        upperLine.Stroke()
        lowerLine = writer.DirectContent
        lowerLine.SetLineWidth(1)
        ' The lower rule starts at x 30 while the upper one starts at x 35; both end at x 805.
        lowerLine.MoveTo(CSng(30), CSng(LowerLineY))
        lowerLine.LineTo(CSng(805), CSng(LowerLineY))
        lowerLine.Stroke()
        headerText = writer.DirectContent
        ' Direct-content text must sit between BeginText and EndText. SetTextMatrix moves the pen
        ' before each string, and NewlineShowText moves by the text leading before it draws the
        ' second string.
        headerText.BeginText()
        headerText.SetTextMatrix(CSng(HeaderX), CSng(HeaderY))
        headerText.SetFontAndSize(TextBaseFont, TextFontSize)
        headerText.ShowText(ExportPrimaryLabel)
        headerText.SetTextMatrix(CSng(HeaderSubX), CSng(HeaderSubY))
        headerText.NewlineShowText(ExportSecondaryLabel)
        headerText.EndText()
        infoText = writer.DirectContent
        With infoText
            .BeginText()
            .SetTextMatrix(CSng(FooterInfoX), CSng(FooterInfoY))
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(DocumentTitle)
            .SetTextMatrix(CSng(InfoSubX), CSng(InfoSubY))
            ' PageNumberText is a module-level value, refreshed here from TextTable153 for the
            ' current TableVersion before it is drawn, and again on every later page.
            PageNumberText = StringTable.TextTable153(StringTable.TableVersion)
            .NewlineShowText(PageNumberText)
            .EndText()
        End With
        footerText = writer.DirectContent
        With footerText
            .BeginText()
            .SetTextMatrix(CSng(FooterLeftX), CSng(FooterLeftY))
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(FooterLeftText)
            .SetTextMatrix(CSng(FooterRightX), CSng(FooterRightY))
            .NewlineShowText(FooterRightText)
            .EndText()
        End With
        ' The title joins a fixed prefix with the upper-cased name of module 0 of the selected
        ' entry, so einzelmodule must hold at least one element. The two paragraphs that follow
        ' add vertical space before the first chart.
        document.Add(New Paragraph(StringTable2.chy(643600748) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        document.Add(New Paragraph(StringTable2.chy(643529776)))
        document.Add(New Paragraph(StringTable2.chy(643529776), New Font(Font.TIMES_ROMAN, 26, 0, BaseColor.BLACK)))
        ' chartIndex is 1-based, and the item count is read again on each pass. With an empty list
        ' the body never runs. CByte(chartIndex) throws OverflowException for lists longer than
        ' 255 items.
        For chartIndex = 1 To ApplicationHost.GetForms().DetailsForm().ListViewTwo().Items.Count
            ' BuildPriceBarChart fills the shared PriceChart control for this index and reports
            ' whether it succeeded. Only then is the control restyled and exported, so a False
            ' result adds nothing to the page.
            If ChartRenderer.BuildPriceBarChart(CByte(chartIndex), ApplicationHost.GetForms().PriceChartForm().PriceChart()) Then
                With ApplicationHost.GetForms().PriceChartForm().PriceChart()
                    ' The control is enlarged to 2400 by 800 pixels before export. That is the
                    ' same 3:1 ratio as the 600 by 200 box the image is scaled into below, so the
                    ' picture shrinks by a factor of four, which is why the fonts set next are 24
                    ' to 48 points.
                    .Width = 2400
                    .Height = 800
                    .AntiAliasing = AntiAliasingStyles.Graphics
                    .Titles.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 48, System.Drawing.FontStyle.Regular)
                    .Series.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 24, System.Drawing.FontStyle.Bold)
                    .ChartAreas.Item(0).AxisX.TitleFont = New System.Drawing.Font(StringTable2.chy(643600894), 40, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.TitleFont = New System.Drawing.Font(StringTable2.chy(643600894), 40, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.LabelStyle.Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.LabelStyle.Format = StringTable2.chy(643530951)
                    .Legends.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)

                    For pointIndex As Integer = 0 To .Series.Item(0).Points.Count - 1

                        ' Colour equality in System.Drawing also compares whether a colour is a
                        ' named one, so only points holding the named Color.Red or Color.Green
                        ' match. FromArgb yields an unnamed colour, so a recoloured point does not
                        ' match again on a later pass.
                        If .Series.Item(0).Points(pointIndex).Color = Drawing.Color.Red Then
                            .Series.Item(0).Points(pointIndex).Color = Drawing.Color.FromArgb(RedColor.ToArgb)
                        End If
                        If .Series.Item(0).Points(pointIndex).Color = Drawing.Color.Green Then
                            .Series.Item(0).Points(pointIndex).Color = Drawing.Color.FromArgb(GreenColor.ToArgb)
                        End If
                        ' Points drawn with the Star10 marker get a 30-pixel marker in the
                        ' HeaderBackground colour at the enlarged export size.
                        If .Series.Item(0).Points(pointIndex).MarkerStyle = DataVisualization.Charting.MarkerStyle.Star10 Then
                            .Series(0).Points(pointIndex).MarkerSize = 30
                            .Series(0).Points(pointIndex).MarkerColor = Drawing.Color.FromArgb(HeaderBackground.ToArgb)
                        End If

                    Next

                    ' Every chart is written to the same ChartImagePath, replacing the previous
                    ' file. It is read back just below, before the next chart overwrites it.
                    .SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)
                End With
                Dim chartImage As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ChartImagePath)
                ' With the 3:1 bitmap the picture comes out at exactly 600 by 200 points, about 70
                ' percent of the 842-point page width. ALIGN_CENTER centres it between the
                ' margins.
                chartImage.ScaleToFit(600.0F, 200.0F)
                chartImage.Alignment = iTextSharp.text.Image.ALIGN_CENTER
                document.Add(chartImage)
                chartCount = CByte(chartCount + 1)
                pageHasContent = True
            End If
            ' Breaks the page after every second placed chart. With five items that all chart,
            ' breaks follow items 2 and 4, and item 5 sits alone on the last page. If item 2
            ' fails, the counter reaches 2 at item 3 and the break comes there. The chartIndex
            ' test prevents a break after the last item.
            If chartCount Mod 2 = 0 And pageHasContent = True And chartIndex < ApplicationHost.GetForms().DetailsForm().ListViewTwo().Items.Count Then
                pageHasContent = False
                ' NewPage carries nothing over from the previous page. The logo, both rules, the
                ' three text blocks and the title paragraphs are therefore repeated with the first
                ' page's coordinates.
                document.NewPage()
                logo.ScaleToFit(150.0F, 62.0F)
                ' Alignment 0 is the same value as the Image.LEFT_ALIGN used on the first page.
                logo.Alignment = 0
                logo.SetAbsolutePosition(CSng(35), CSng(510))
                document.Add(logo)
                upperLine.SetLineWidth(1)
                upperLine.MoveTo(CSng(35), CSng(UpperLineY))
                upperLine.LineTo(CSng(805), CSng(UpperLineY))
                upperLine.Stroke()
                lowerLine.SetLineWidth(1)
                lowerLine.MoveTo(CSng(30), CSng(LowerLineY))
                lowerLine.LineTo(CSng(805), CSng(LowerLineY))
                lowerLine.Stroke()
                headerText.BeginText()
                headerText.SetTextMatrix(CSng(HeaderX), CSng(HeaderY))
                headerText.SetFontAndSize(TextBaseFont, TextFontSize)
                headerText.ShowText(ExportPrimaryLabel)
                headerText.SetTextMatrix(CSng(HeaderSubX), CSng(HeaderSubY))
                headerText.NewlineShowText(ExportSecondaryLabel)
                headerText.EndText()
                With infoText
                    .BeginText()
                    .SetTextMatrix(CSng(FooterInfoX), CSng(FooterInfoY))
                    .SetFontAndSize(TextBaseFont, TextFontSize)
                    .ShowText(DocumentTitle)
                    .SetTextMatrix(CSng(InfoSubX), CSng(InfoSubY))
                    PageNumberText = StringTable.TextTable153(StringTable.TableVersion)
                    .NewlineShowText(PageNumberText)
                    .EndText()
                End With
                With footerText
                    .BeginText()
                    .SetTextMatrix(CSng(FooterLeftX), CSng(FooterLeftY))
                    .SetFontAndSize(TextBaseFont, TextFontSize)
                    .ShowText(FooterLeftText)
                    .SetTextMatrix(CSng(FooterRightX), CSng(FooterRightY))
                    .NewlineShowText(FooterRightText)
                    .EndText()
                End With
                document.Add(New Paragraph(StringTable2.chy(643600748) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
                document.Add(New Paragraph(StringTable2.chy(643529776)))
                document.Add(New Paragraph(StringTable2.chy(643529776), New Font(Font.TIMES_ROMAN, 26, 0, BaseColor.BLACK)))
            End If
        Next
        ' This runs when no chart was placed at all, or when every item after the last page break
        ' failed to chart. In either case one more paragraph is added to the final page.
        If pageHasContent = False Then document.Add(New Paragraph(StringTable2.chy(643529776)))
        ' Close finishes writing the PDF into the stream. It sits inside Try, so the Finally block
        ' disposes the stream whether or not Close succeeds.
        document.Close()
        Finally
            stream.Dispose()
        End Try
        ' Reached only when no exception occurred, so the backup sees a completed file.
        BackupReportFile()
    End Sub
    ''' <summary>
    ''' Uses the same layout and paging as BuildChartReport, but walks DetailsForm.ListViewThree and
    ''' builds each chart with BuildListPriceBarChart, which also receives that list view. Only the
    ''' red and green recolouring is applied; Star10 markers are left as the renderer set them.
    ''' </summary>
    Public Sub BuildComparisonChartReport()

        Dim chartIndex As Integer
        Dim pageHasContent As Boolean
        Dim chartCount As Byte
        Dim logo As iTextSharp.text.Image
        Dim upperLine, lowerLine, headerText, infoText, footerText As iTextSharp.text.pdf.PdfContentByte

        Dim stream As IO.FileStream = New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Try
        Dim document As Document = New Document(PageSize.A4.Rotate)
        Dim writer As PdfWriter = PdfWriter.GetInstance(document, stream)
        document.Open()
        document.NewPage()
        logo = iTextSharp.text.Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        logo.ScaleToFit(150.0F, 62.0F)
        logo.Alignment = iTextSharp.text.Image.LEFT_ALIGN
        logo.SetAbsolutePosition(CSng(35), CSng(510))
        document.Add(logo)
        upperLine = writer.DirectContent
        upperLine.SetLineWidth(1)
        upperLine.MoveTo(CSng(35), CSng(UpperLineY))
        upperLine.LineTo(CSng(805), CSng(UpperLineY))
        upperLine.Stroke()
        lowerLine = writer.DirectContent
        lowerLine.SetLineWidth(1)
        lowerLine.MoveTo(CSng(30), CSng(LowerLineY))
        lowerLine.LineTo(CSng(805), CSng(LowerLineY))
        lowerLine.Stroke()
        headerText = writer.DirectContent
        headerText.BeginText()
        headerText.SetTextMatrix(CSng(HeaderX), CSng(HeaderY))
        headerText.SetFontAndSize(TextBaseFont, TextFontSize)
        headerText.ShowText(ExportPrimaryLabel)
        headerText.SetTextMatrix(CSng(HeaderSubX), CSng(HeaderSubY))
        headerText.NewlineShowText(ExportSecondaryLabel)
        headerText.EndText()
        infoText = writer.DirectContent
        With infoText
            .BeginText()
            .SetTextMatrix(CSng(FooterInfoX), CSng(FooterInfoY))
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(DocumentTitle)
            .SetTextMatrix(CSng(InfoSubX), CSng(InfoSubY))
            PageNumberText = StringTable.TextTable153(StringTable.TableVersion)
            .NewlineShowText(PageNumberText)
            .EndText()
        End With
        footerText = writer.DirectContent
        With footerText
            .BeginText()
            .SetTextMatrix(CSng(FooterLeftX), CSng(FooterLeftY))
            .SetFontAndSize(TextBaseFont, TextFontSize)
            .ShowText(FooterLeftText)
            .SetTextMatrix(CSng(FooterRightX), CSng(FooterRightY))
            .NewlineShowText(FooterRightText)
            .EndText()
        End With
        document.Add(New Paragraph(StringTable2.chy(643600748) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        document.Add(New Paragraph(StringTable2.chy(643529776)))
        document.Add(New Paragraph(StringTable2.chy(643529776), New Font(Font.TIMES_ROMAN, 26, 0, BaseColor.BLACK)))
        ' The same 1-based bound applies, re-read on each pass, along with the same 255-item limit
        ' from CByte.
        For chartIndex = 1 To ApplicationHost.GetForms().DetailsForm().ListViewThree().Items.Count
            If ChartRenderer.BuildListPriceBarChart(CByte(chartIndex), ApplicationHost.GetForms().PriceChartForm().PriceChart(), ApplicationHost.GetForms().DetailsForm().ListViewThree()) Then
                With ApplicationHost.GetForms().PriceChartForm().PriceChart()
                    .Width = 2400
                    .Height = 800
                    .AntiAliasing = AntiAliasingStyles.Graphics
                    .Titles.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 48, System.Drawing.FontStyle.Regular)
                    .Series.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 24, System.Drawing.FontStyle.Bold)
                    .ChartAreas.Item(0).AxisX.TitleFont = New System.Drawing.Font(StringTable2.chy(643600894), 40, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.TitleFont = New System.Drawing.Font(StringTable2.chy(643600894), 40, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.LabelStyle.Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)
                    .ChartAreas.Item(0).AxisY.LabelStyle.Format = StringTable2.chy(643530951)
                    .Legends.Item(0).Font = New System.Drawing.Font(StringTable2.chy(643600894), 32, System.Drawing.FontStyle.Regular)

                    For pointIndex As Integer = 0 To .Series.Item(0).Points.Count - 1

                        If .Series.Item(0).Points(pointIndex).Color = Drawing.Color.Red Then
                            .Series.Item(0).Points(pointIndex).Color = Drawing.Color.FromArgb(RedColor.ToArgb)
                        End If
                        If .Series.Item(0).Points(pointIndex).Color = Drawing.Color.Green Then
                            .Series.Item(0).Points(pointIndex).Color = Drawing.Color.FromArgb(GreenColor.ToArgb)
                        End If

                    Next

                    .SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)
                End With
                Dim chartImage As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ChartImagePath)
                chartImage.ScaleToFit(600.0F, 200.0F)
                chartImage.Alignment = iTextSharp.text.Image.ALIGN_CENTER
                document.Add(chartImage)
                chartCount = CByte(chartCount + 1)
                pageHasContent = True
            End If
            ' Applies the same two-charts-per-page rule as BuildChartReport, counted against
            ' ListViewThree's items.
            If chartCount Mod 2 = 0 And pageHasContent = True And chartIndex < ApplicationHost.GetForms().DetailsForm().ListViewThree().Items.Count Then
                pageHasContent = False
                document.NewPage()
                logo.ScaleToFit(150.0F, 62.0F)
                logo.Alignment = 0
                logo.SetAbsolutePosition(CSng(35), CSng(510))
                document.Add(logo)
                upperLine.SetLineWidth(1)
                upperLine.MoveTo(CSng(35), CSng(UpperLineY))
                upperLine.LineTo(CSng(805), CSng(UpperLineY))
                upperLine.Stroke()
                lowerLine.SetLineWidth(1)
                lowerLine.MoveTo(CSng(30), CSng(LowerLineY))
                lowerLine.LineTo(CSng(805), CSng(LowerLineY))
                lowerLine.Stroke()
                headerText.BeginText()
                headerText.SetTextMatrix(CSng(HeaderX), CSng(HeaderY))
                headerText.SetFontAndSize(TextBaseFont, TextFontSize)
                headerText.ShowText(ExportPrimaryLabel)
                headerText.SetTextMatrix(CSng(HeaderSubX), CSng(HeaderSubY))
                headerText.NewlineShowText(ExportSecondaryLabel)
                headerText.EndText()
                With infoText
                    .BeginText()
                    .SetTextMatrix(CSng(FooterInfoX), CSng(FooterInfoY))
                    .SetFontAndSize(TextBaseFont, TextFontSize)
                    .ShowText(DocumentTitle)
                    .SetTextMatrix(CSng(InfoSubX), CSng(InfoSubY))
                    PageNumberText = StringTable.TextTable153(StringTable.TableVersion)
                    .NewlineShowText(PageNumberText)
                    .EndText()
                End With
                With footerText
                    .BeginText()
                    .SetTextMatrix(CSng(FooterLeftX), CSng(FooterLeftY))
                    .SetFontAndSize(TextBaseFont, TextFontSize)
                    .ShowText(FooterLeftText)
                    .SetTextMatrix(CSng(FooterRightX), CSng(FooterRightY))
                    .NewlineShowText(FooterRightText)
                    .EndText()
                End With
                document.Add(New Paragraph(StringTable2.chy(643600748) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
                document.Add(New Paragraph(StringTable2.chy(643529776)))
                document.Add(New Paragraph(StringTable2.chy(643529776), New Font(Font.TIMES_ROMAN, 26, 0, BaseColor.BLACK)))
            End If
        Next
        ' As in BuildChartReport, this runs only when no chart sits on the final page.
        If pageHasContent = False Then document.Add(New Paragraph(StringTable2.chy(643529776)))
        document.Close()
        Finally
            stream.Dispose()
        End Try
        BackupReportFile()
    End Sub
    ''' <summary>
    ''' Writes a single-page summary of module 0 of the selected entry, as centred lines in a
    ''' one-column table on a portrait Letter page, then backs up the file like the chart reports.
    ''' It draws no header or footer text.
    ''' </summary>
    Public Sub BuildTableReport()
        Dim logo As iTextSharp.text.Image
        Dim upperLine, lowerLine As iTextSharp.text.pdf.PdfContentByte
        Dim document As Document
        Dim stream As IO.FileStream = New IO.FileStream(OutputPath, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Try
        ' Letter is 612 by 792 points in portrait, so the logo and rules use their own coordinates
        ' instead of the landscape values the chart reports share.
        document = New Document(PageSize.LETTER)
        Dim regularFont16, boldFont30 As Font
        Dim row, column As Integer
        Dim table As PdfPTable
        Dim cells As String(,)
        Dim writer As PdfWriter = PdfWriter.GetInstance(document, stream)
        document.Open()
        document.NewPage()
        logo = iTextSharp.text.Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        ' ScalePercent(35) shrinks the logo to 35 percent of its natural size. Its lower left
        ' corner at (30, 710) sits just above the upper rule at y 705.
        logo.ScalePercent(35)
        logo.Alignment = iTextSharp.text.Image.LEFT_ALIGN
        logo.SetAbsolutePosition(30, 710)
        document.Add(logo)
        upperLine = writer.DirectContent
        upperLine.SetLineWidth(1)
        upperLine.MoveTo(30, 705)
        upperLine.LineTo(575, 705)
        upperLine.Stroke()
        lowerLine = writer.DirectContent
        lowerLine.SetLineWidth(1)
        ' Both rules span x 30 to 575 and frame the content between y 705 and y 30.
        lowerLine.MoveTo(30, 30)
        lowerLine.LineTo(575, 30)
        lowerLine.Stroke()
        ' Font style 1 is bold, so the title is 30-point bold light gray, built from the
        ' upper-cased name of module 0.
        document.Add(New Paragraph(StringTable2.chy(643600859) & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(RegularFont, 30, 1, BaseColor.LightGray)))
        document.Add(New Paragraph(StringTable2.chy(643529776)))
        ' This and the other MessageTable lookups are indexed by FormTextLoader.StepCounter.
        document.Add(New Paragraph(StringResources.MessageTable078(FormTextLoader.StepCounter), New Font(RegularFont, 16, 0, BaseColor.BLACK)))
        ' Visual Basic array bounds are upper indexes, so this array is 18 by 2. The loop below
        ' reads only column 1 of rows 1 to 17, so row 0 and column 0 stay Nothing.
        cells = New String(17, 1) {}
        cells(1, 1) = StringResources.MessageTable079(FormTextLoader.StepCounter)
        cells(2, 1) = (StringTable2.chy(643529776))
        cells(3, 1) = (StringTable2.chy(643529776))
        With WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex)
            cells(4, 1) = (String.Empty)
            ' Each labelled row joins a label, a separator string from StringTable2 and a value
            ' taken from module 0. The rows between them hold the spacer string.
            cells(5, 1) = (StringTable.TextTable092(StringTable.TableVersion) & StringTable2.chy(643507085) & .einzelmodule(0).hersteller.name)
            cells(6, 1) = (StringTable2.chy(643529776))
            cells(7, 1) = (StringResources.MessageTable080(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & .einzelmodule(0).name)
            cells(8, 1) = (StringTable2.chy(643529776))
            ' The type name is looked up in PartTypes by the module's art value and then by
            ' TableVersion, so art must be a valid index into PartTypes.
            cells(9, 1) = (StringResources.MessageTable081(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & WindowsApplication1.MWP_Anlagen.PartTypes(.einzelmodule(0).art).name(StringTable.TableVersion))
            cells(10, 1) = (StringTable2.chy(643529776))
            ' Rows 11 and 13 each show two numeric values of module 0. The values are formatted
            ' with format strings from StringTable2 and joined by another table string.
            cells(11, 1) = (StringResources.MessageTable082(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & Format(.einzelmodule(0).coleistung, StringTable2.chy(643497179)) & StringTable2.chy(643507841) & Format(.einzelmodule(0).eer, StringTable2.chy(643506936)))
            cells(12, 1) = (StringTable2.chy(643529776))
            cells(13, 1) = (StringResources.MessageTable083(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & Format(.einzelmodule(0).thleistung, StringTable2.chy(643497179)) & StringTable2.chy(643507841) & Format(.einzelmodule(0).cop, StringTable2.chy(643506936)))
            cells(14, 1) = (StringTable2.chy(643529776))
            cells(15, 1) = (StringTable2.chy(643529776))
            cells(14, 1) = (StringTable2.chy(643529776))
            cells(15, 1) = (StringResources.MessageTable084(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & FormDataStore.State.DatabaseName & StringTable2.chy(643529776) & FormDataStore.State.DatabasePath)
            cells(16, 1) = (String.Empty)
            ' Now.Date has a midnight time, so CStr gives only the short date in the current
            ' culture.
            cells(17, 1) = (StringResources.MessageTable085(FormTextLoader.StepCounter) & StringTable2.chy(643507085) & CStr(Now.Date))
        End With
        ' A single column at 100 percent width makes each cell a full-width line between the page
        ' margins.
        table = New PdfPTable(1)
        table.WidthPercentage = 100
        regularFont16 = New Font(Font.HELVETICA, 16, 0)
        boldFont30 = New Font(Font.HELVETICA, 30, 1)
        ' Rows 1 to 3 use the 30-point bold font and the rest use 16-point normal. Each cell is
        ' white, borderless (Border 0) and centred (HorizontalAlignment 1 is
        ' Element.ALIGN_CENTER). Empty strings still add a row, which spaces the lines apart.
        For row = 1 To 17
            For column = 1 To 1
                Select Case row
                    Case 1 To 3
                        Dim titleCell As New PdfPCell(New Phrase(cells(row, column), boldFont30))
                        titleCell.BackgroundColor = iTextSharp.text.BaseColor.WHITE
                        titleCell.Border = 0
                        titleCell.HorizontalAlignment = 1
                        table.AddCell(titleCell)
                    Case Else
                        Dim textCell As New PdfPCell(New Phrase(cells(row, column), regularFont16))
                        textCell.BackgroundColor = iTextSharp.text.BaseColor.WHITE
                        textCell.Border = 0
                        textCell.HorizontalAlignment = 1
                        table.AddCell(textCell)
                End Select
            Next
        Next
        ' The table is added in one piece after all 17 cells exist, so it follows the title
        ' paragraphs in the normal flow.
        document.Add(table)
        document.Close()
        Finally
            stream.Dispose()
        End Try
        ' As in the chart reports, this line is reached only when the document closed without an
        ' exception.
        BackupReportFile()
    End Sub
End Module
