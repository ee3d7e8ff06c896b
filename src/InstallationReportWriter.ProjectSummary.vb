' Builds two letter-size PDF reports at OutputPath. The first is a project summary: a logo, ruled
' header and footer lines, and a three-row table that pairs optional images with project,
' heat-pump and owner text. The second copies a ListView's headers and rows into a full-width
' table, placed under drawn header and footer texts and the selected heat pump's name. Both
' methods create the file with FileShare.None and close the Document before the stream is disposed
' in Finally. Only then do they call BackupReportFile, so the backup sees the finished file. Both
' read the selection PlantAnalysis.SelectedPlantIndex into MWP_Anlagen.HeatPumps and use only that
' entry's first module.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Module InstallationReportWriter

    ''' <summary>
    ''' Writes the project summary PDF. FormDataStore.Parameters must have an entry 0, and the
    ''' selected heat pump must exist with at least one module, because rows read them without
    ''' checks. Any exception still disposes the stream through Finally but leaves the method before
    ''' BackupReportFile.
    ''' </summary>
    Public Sub WriteInstallationReport()
        ' Holds the image state of the row being built. Each row sets it before any of its columns
        ' reads it.
        Dim fileExists As Boolean
        ' FileMode.Create truncates any earlier report at OutputPath, and FileShare.None keeps
        ' other processes out until the stream is disposed.
        Dim fs As New FileStream(OutputPath, FileMode.Create, FileAccess.Write, FileShare.None)
        Try
        Dim doc As New iTextSharp.text.Document(PageSize.LETTER)
        ' Reused for every text block. Each ReDim discards the previous contents, and filling
        ' starts at index 1, so row 0 and column 0 are never read.
        Dim matrix(,) As String
        Dim columns As Integer
        Dim innerRows, innerColumns As Integer
        Dim table As PdfPTable
        ' GetInstance binds the writer to both the document and the stream. It has to run before
        ' doc.Open so that the writer receives everything added afterwards.
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
        ' The third Font argument is the style, where 0 is normal and 1 is bold. hpl2 is the
        ' regular 14-point font for detail lines and hpl the bold 14-point font for each block's
        ' heading line.
        Dim hpl2 As Font = New Font(RegularFont, 14, 0)
        Dim hpl As Font = New Font(RegularFont, 14, 1)
        Dim pri4 As Font = New Font(RegularFont, 22, 1)
        ' Holds gray, which every outer-table cell uses as its bottom border colour.
        Dim gold As BaseColor = BaseColor.GRAY
        ' Open must come before any doc.Add and before drawing through writer.DirectContent.
        doc.Open()

        ' we add a blank page
        doc.NewPage()
        ' The logo path is the executable's base directory joined to LogoFileName, so it does not
        ' depend on the current working directory.
        Dim image4 As Image = Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        ' ScaleToFit keeps the aspect ratio inside a 150 by 62 point box. The absolute position
        ' puts the lower-left corner at (30, 710) from the bottom-left of the 612 by 792 point
        ' letter page, so a logo of full height reaches y 772.
        image4.ScaleToFit(150, 62)
        image4.Alignment = 0
        image4.SetAbsolutePosition(30, 710)

        ' Because an absolute position is set, doc.Add places the image at that point instead of
        ' in the paragraph flow.
        doc.Add(image4)
        Dim cb As PdfContentByte = writer.DirectContent
        ' Header rule from x 30 to 575 at y 705, five points below the logo's bottom edge. Stroke
        ' is what paints the path; without it the line does not appear.
        cb.SetLineWidth(1.0F)
        cb.MoveTo(30, 705)
        cb.LineTo(575, 705)
        cb.Stroke()
        Dim cbo As PdfContentByte = writer.DirectContent
        cbo.SetLineWidth(1.0F)
        ' Footer rule at y 30, with the same horizontal extent as the header rule.
        cbo.MoveTo(30, 30)
        cbo.LineTo(575, 30)
        cbo.Stroke()
        ' Title line: a table prefix followed by the version-specific title in upper case, bold,
        ' two points larger than TitleFontSize and in TitleColor.
        doc.Add(New Paragraph(StringTable2.chy(643600460) + StringTable.TextTable202(StringTable.TableVersion).ToUpper(), New Font(BoldFont, TitleFontSize + 2, 1, TitleColor)))
        ' These two paragraphs hold only a table string and separate the title from the table.
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))

        ' Three rows of two cells each. Every row pairs a project image with a block of text,
        ' taken from LabelA, LabelC and LabelB in that order.
        Dim rows As Integer = 3
        columns = 2
        ' No widths are set, so the two columns at 100 percent width share the page width equally.
        table = New PdfPTable(columns)
        table.WidthPercentage = 100
        ' n walks the three rows and j the two column slots. Each row's own Select decides which
        ' slot gets the image: rows 1 and 3 put it on the left, row 2 on the right.
        For n As Integer = 1 To rows
            For j As Integer = 1 To columns
                Select Case n
                    Case 1
                        ' fileExists is recomputed for each row and controls that row's layout.
                        ' When the image file is absent or cannot be loaded, the text block spans
                        ' both columns and its lines are centred instead of left aligned.
                        fileExists = System.IO.File.Exists(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelA) AndAlso CanLoadImage(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelA)
                        Select Case j
                            Case 1
                                ' When fileExists is False, nothing is added for this slot, and
                                ' the text cell built for column 2 covers it.
                                If fileExists Then
                                    If CanLoadImage(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelA) Then
                                        ' A FixedHeight of 200, with the image scaled into 240 by
                                        ' 180 and padded 15, gives every image row the same height
                                        ' whatever the picture size. Border 2 selects the bottom
                                        ' edge only, drawn 1 point wide in gray.
                                        Dim picture As Image = iTextSharp.text.Image.GetInstance(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelA)
                                        Dim cell1 As New PdfPCell()
                                        cell1.FixedHeight = 200
                                        cell1.Image = picture
                                        cell1.Image.ScaleToFit(240, 180)
                                        cell1.Image.Alignment = Element.ALIGN_MIDDLE
                                        cell1.BackgroundColor = BaseColor.WHITE
                                        cell1.Border = 2
                                        cell1.BorderWidthBottom = 1
                                        cell1.BorderColorBottom = gold
                                        cell1.Padding = 15
                                        cell1.HorizontalAlignment = Element.ALIGN_CENTER
                                        cell1.VerticalAlignment = Element.ALIGN_MIDDLE
                                        table.AddCell(cell1)
                                    End If
                                End If
                            Case 2
                                ' Row 1's text block is a one-column inner table of six lines,
                                ' with a heading first.
                                Dim table2 As New PdfPTable(1)
                                innerRows = 6
                                innerColumns = 1
                                Dim m As Integer

                                ' ReDim to (6, 1) allows indexes 0 to 6 and 0 to 1. Only entries
                                ' (1, 1) to (6, 1) are filled and then read by the loop below.
                                ReDim matrix(innerRows, innerColumns)
                                matrix(1, 1) = StringTable.TextTable203(StringTable.TableVersion).ToUpper
                                matrix(2, 1) = StringTable2.chy(643529776)
                                matrix(3, 1) = ProjectForm.Data.Name
                                matrix(4, 1) = ProjectForm.Data.Fax
                                ' Two project fields share one line, joined by a table string.
                                matrix(5, 1) = ProjectForm.Data.Code + StringTable2.chy(643529776) + ProjectForm.Data.[Alias]
                                matrix(6, 1) = ProjectForm.Data.Address + StringTable2.chy(643529776) + ProjectForm.Data.Location

                                For m = 1 To innerRows
                                    For n2 As Integer = 1 To innerColumns
                                        Select Case m
                                            Case 1
                                                Dim cel As New PdfPCell(New Phrase(matrix(m, n2), hpl))
                                                cel.BackgroundColor = BaseColor.WHITE
                                                cel.Border = 0
                                                cel.HorizontalAlignment = 0
                                                If Not fileExists Then
                                                    cel.HorizontalAlignment = 1
                                                End If
                                                table2.AddCell(cel)
                                            Case Else
                                                Dim cel As New PdfPCell(New Phrase(matrix(m, n2), hpl2))
                                                cel.BackgroundColor = BaseColor.WHITE
                                                cel.Border = 0
                                                cel.HorizontalAlignment = 0
                                                If Not fileExists Then
                                                    cel.HorizontalAlignment = 1
                                                End If
                                                table2.AddCell(cel)
                                        End Select
                                    Next
                                Next

                                ' Wraps the inner table in one outer cell with the same padding
                                ' and gray bottom border as the image cells, so the image and text
                                ' of a row share one underline.
                                Dim cell2 As New PdfPCell(table2)
                                If Not fileExists Then
                                    ' The text cell spans both columns only when the row's image
                                    ' file does not exist or cannot be loaded, so the row still
                                    ' holds two column slots.
                                    cell2.Colspan = 2
                                End If
                                cell2.Padding = 15
                                cell2.HorizontalAlignment = Element.ALIGN_CENTER
                                cell2.VerticalAlignment = Element.ALIGN_MIDDLE
                                cell2.Border = 2
                                cell2.BorderWidthBottom = 1
                                cell2.BorderColorBottom = gold
                                table.AddCell(cell2)
                        End Select
                    Case 2
                        ' Row 2 reverses row 1: the text block takes column 1 and the image column
                        ' 2.
                        fileExists = System.IO.File.Exists(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelC) AndAlso CanLoadImage(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelC)
                        Select Case j
                            Case 1
                                ' The heat-pump block is seven lines: a heading, a spacer line,
                                ' then five labelled module values.
                                Dim table3 As New PdfPTable(1)
                                innerRows = 7
                                innerColumns = 1
                                Dim m As Integer

                                ReDim matrix(innerRows, innerColumns)
                                ' The heat pump shown is the entry at PlantAnalysis.SelectedPlantIndex,
                                ' and only its first module einzelmodule(0) is read. That index
                                ' must be within HeatPumps, and the entry must have at least one
                                ' module.
                                Dim array2() As WindowsApplication1.MWP_Anlagen.wptyp = WindowsApplication1.MWP_Anlagen.HeatPumps
                                Dim mdk As Integer = PlantAnalysis.SelectedPlantIndex
                                matrix(1, 1) = StringTable.TextTable008(StringTable.TableVersion).ToUpper
                                matrix(2, 1) = StringTable2.chy(643529776)
                                ' Each value line is a version-specific label, a table separator
                                ' and the module field.
                                matrix(3, 1) = StringTable.TextTable177(StringTable.TableVersion) + StringTable2.chy(643507085) + array2(mdk).einzelmodule(0).name
                                matrix(4, 1) = StringTable.TextTable092(StringTable.TableVersion) + StringTable2.chy(643507085) + array2(mdk).einzelmodule(0).hersteller.name
                                ' The module's art value indexes PartTypes, and that entry's name
                                ' is read for the current TableVersion, so art must lie within
                                ' PartTypes.
                                matrix(5, 1) = StringTable.TextTable396(StringTable.TableVersion) + StringTable2.chy(643507085) + WindowsApplication1.MWP_Anlagen.PartTypes(array2(mdk).einzelmodule(0).art).name(StringTable.TableVersion)
                                ' The two output values are converted to text with separate format
                                ' patterns held in the string table.
                                matrix(6, 1) = StringTable.TextTable066(StringTable.TableVersion) + StringTable2.chy(643507085) + CStr(Format(array2(mdk).einzelmodule(0).coleistung, StringTable2.chy(643535509)))
                                matrix(7, 1) = StringTable.TextTable068(StringTable.TableVersion) + StringTable2.chy(643507085) + CStr(Format(array2(mdk).einzelmodule(0).thleistung, StringTable2.chy(643497179)))

                                For m = 1 To innerRows
                                    For n2 As Integer = 1 To innerColumns
                                        Select Case m
                                            Case 1
                                                Dim cel As New PdfPCell(New Phrase(matrix(m, n2), hpl))
                                                cel.BackgroundColor = BaseColor.WHITE
                                                cel.Border = 0
                                                cel.HorizontalAlignment = 0
                                                If Not fileExists Then
                                                    cel.HorizontalAlignment = 1
                                                End If
                                                table3.AddCell(cel)
                                            Case Else
                                                Dim cel As New PdfPCell(New Phrase(matrix(m, n2), hpl2))
                                                cel.BackgroundColor = BaseColor.WHITE
                                                cel.Border = 0
                                                cel.HorizontalAlignment = 0
                                                If Not fileExists Then
                                                    cel.HorizontalAlignment = 1
                                                End If
                                                table3.AddCell(cel)
                                        End Select
                                    Next
                                Next

                                Dim cell2 As New PdfPCell(table3)
                                If Not fileExists Then
                                    cell2.Colspan = 2
                                End If
                                cell2.Border = 2
                                cell2.BorderWidthBottom = 1
                                cell2.BorderColorBottom = gold
                                cell2.Padding = 15
                                cell2.HorizontalAlignment = Element.ALIGN_CENTER
                                cell2.VerticalAlignment = Element.ALIGN_MIDDLE
                                ' An empty LabelC also makes the text span both slots.
                                If FormDataStore.Parameters(0).LabelC = String.Empty Then
                                    cell2.Colspan = 2
                                End If
                                table.AddCell(cell2)
                            Case 2
                                ' The image is added only when the file exists and loads.
                                ' Otherwise the text cell already spans both slots and the row is
                                ' complete.
                                If System.IO.File.Exists(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelC) Then
                                    If CanLoadImage(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelC) Then
                                        Dim picture As Image = iTextSharp.text.Image.GetInstance(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelC)
                                        Dim cell1 As New PdfPCell()
                                        cell1.FixedHeight = 200
                                        cell1.Image = picture
                                        cell1.Image.ScaleToFit(240, 180)
                                        cell1.Image.Alignment = Element.ALIGN_MIDDLE
                                        cell1.BackgroundColor = BaseColor.WHITE
                                        cell1.Border = 2
                                        cell1.BorderWidthBottom = 1
                                        cell1.BorderColorBottom = gold
                                        cell1.Padding = 15
                                        cell1.HorizontalAlignment = Element.ALIGN_CENTER
                                        cell1.VerticalAlignment = Element.ALIGN_MIDDLE
                                        table.AddCell(cell1)
                                    End If
                                End If
                        End Select
                    Case 3
                        ' Row 3 returns to row 1's order, with the image first and the owner text
                        ' second.
                        fileExists = System.IO.File.Exists(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelB) AndAlso CanLoadImage(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelB)
                        Select Case j
                            Case 1
                                If System.IO.File.Exists(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelB) Then
                                    If CanLoadImage(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelB) Then
                                        Dim picture As Image = iTextSharp.text.Image.GetInstance(ImageFileManager.DataFolder + FormDataStore.Parameters(0).LabelB)
                                        Dim cell1 As New PdfPCell()
                                        cell1.FixedHeight = 200
                                        cell1.Image = picture
                                        cell1.Image.ScaleToFit(240, 180)
                                        cell1.Image.Alignment = Element.ALIGN_MIDDLE
                                        cell1.BackgroundColor = BaseColor.WHITE
                                        cell1.Border = 2
                                        cell1.BorderWidthBottom = 1
                                        cell1.BorderColorBottom = gold
                                        cell1.Padding = 15
                                        cell1.HorizontalAlignment = Element.ALIGN_CENTER
                                        cell1.VerticalAlignment = Element.ALIGN_MIDDLE
                                        table.AddCell(cell1)
                                    End If
                                End If
                            Case 2
                                ' The owner block is five lines: a heading, a spacer line, the
                                ' owner, then contact and phone, each prefixed by a label and a
                                ' table separator.
                                Dim table4 As New PdfPTable(1)
                                innerRows = 5
                                innerColumns = 1
                                Dim m As Integer

                                ReDim matrix(innerRows, innerColumns)
                                Dim array2() As WindowsApplication1.MWP_Anlagen.wptyp = WindowsApplication1.MWP_Anlagen.HeatPumps
                                Dim mdk As Integer = PlantAnalysis.SelectedPlantIndex
                                matrix(1, 1) = StringTable.TextTable204(StringTable.TableVersion).ToUpper
                                matrix(2, 1) = StringTable2.chy(643529776)
                                matrix(3, 1) = ProjectForm.Data.Owner
                                matrix(4, 1) = StringTable.TextTable205(StringTable.TableVersion) + StringTable2.chy(643507085) + ProjectForm.Data.Contact
                                matrix(5, 1) = StringTable.TextTable157(StringTable.TableVersion) + StringTable2.chy(643507085) + ProjectForm.Data.Phone

                                For m = 1 To innerRows
                                    For n2 As Integer = 1 To innerColumns
                                        Select Case m
                                            Case 1
                                                Dim cel As New PdfPCell(New Phrase(matrix(m, n2), hpl))
                                                cel.BackgroundColor = BaseColor.WHITE
                                                cel.Border = 0
                                                cel.HorizontalAlignment = 0
                                                If Not fileExists Then
                                                    cel.HorizontalAlignment = 1
                                                End If
                                                table4.AddCell(cel)
                                            Case Else
                                                Dim cel As New PdfPCell(New Phrase(matrix(m, n2), hpl2))
                                                cel.BackgroundColor = BaseColor.WHITE
                                                cel.Border = 0
                                                cel.HorizontalAlignment = 0
                                                If Not fileExists Then
                                                    cel.HorizontalAlignment = 1
                                                End If
                                                table4.AddCell(cel)
                                        End Select
                                    Next
                                Next

                                Dim cell2 As New PdfPCell(table4)
                                If Not fileExists Then
                                    cell2.Colspan = 2
                                End If
                                cell2.Border = 2
                                cell2.BorderWidthBottom = 1
                                cell2.BorderColorBottom = gold
                                cell2.Padding = 15
                                cell2.HorizontalAlignment = Element.ALIGN_CENTER
                                cell2.VerticalAlignment = Element.ALIGN_MIDDLE
                                table.AddCell(cell2)
                        End Select
                End Select
            Next
        Next
        ' Adding the outer table lays out all three rows. A row whose image is missing holds one
        ' cell spanning both columns.
        doc.Add(table)
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        ' Closing line built from table strings, two version texts and today's date. CStr formats
        ' the date in the current culture's short form. It uses the regular font at BodyFontSize
        ' in TitleColor.
        doc.Add(New Paragraph(StringTable2.chy(643600406) + StringTable.TextTable206(StringTable.TableVersion) + StringTable2.chy(643529776) + CStr(DateTime.Now.Date) + StringTable2.chy(643529776) + StringTable.TextTable207(StringTable.TableVersion) + StringTable2.chy(643532695), New Font(RegularFont, BodyFontSize, 0, TitleColor)))
        ' Close finishes the PDF through fs and must run before the stream is disposed.
        doc.Close()
        Finally
            ' Runs even when layout throws, which releases the FileShare.None lock on OutputPath.
            fs.Dispose()
        End Try
        ' Reached only when no exception occurred, because an exception leaves through Finally
        ' before this call.
        BackupReportFile()
    End Sub

    ''' <summary>
    ''' Writes a PDF table from a ListView. The first row holds the column headers, and each
    ''' following row holds one item with its subitems. The selected heat pump must have at least
    ''' one module, because its name becomes the title.
    ''' </summary>
    Public Sub WriteListViewReport(ByVal view As ListView, ByVal caption As String, ByVal mode As Integer)
        Dim fs As New FileStream(OutputPath, FileMode.Create, FileAccess.Write, FileShare.None)
        Try
        Dim doc As New iTextSharp.text.Document(PageSize.LETTER)
        Dim columnwidth() As Single
        Dim matrix(,) As String
        Dim columns As Integer
        Dim rows As Integer
        Dim table As PdfPTable
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
        doc.Open()

        ' we add a blank page
        doc.NewPage()
        Dim image4 As Image = Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        image4.ScaleToFit(150, 62)
        image4.Alignment = 0
        image4.SetAbsolutePosition(30, 710)

        doc.Add(image4)
        Dim cb As PdfContentByte = writer.DirectContent
        cb.SetLineWidth(1.0F)
        cb.MoveTo(30, 705)
        cb.LineTo(575, 705)
        cb.Stroke()
        Dim cbo As PdfContentByte = writer.DirectContent

        cbo.SetLineWidth(1.0F)
        ' The footer rule's height comes from SeparatorLineY rather than the fixed 30 used by the
        ' summary report.
        cbo.MoveTo(30, SeparatorLineY)
        cbo.LineTo(575, SeparatorLineY)
        cbo.Stroke()

        Dim cb2 As PdfContentByte = writer.DirectContent
        ' Direct text must sit between BeginText and EndText. SetTextMatrix moves to an absolute
        ' point, and NewlineShowText then moves by the current leading from that point before
        ' showing the second line.
        cb2.BeginText()
        cb2.SetTextMatrix(HeaderLine1X, HeaderLine1Y)
        cb2.SetFontAndSize(TextBaseFont, TextFontSize)
        cb2.ShowText(HeaderLine1Text)
        cb2.SetTextMatrix(HeaderLine2X, HeaderLine2Y)
        cb2.NewlineShowText(HeaderLine2Text)
        cb2.EndText()

        Dim cb4 As PdfContentByte = writer.DirectContent
        cb4.BeginText()
        cb4.SetTextMatrix(FirstLineX, FirstLineY)
        cb4.SetFontAndSize(TextBaseFont, TextFontSize)
        cb4.ShowText(DocumentTitle)
        cb4.SetTextMatrix(PageLabelX, PageLabelY)
        ' PageNumberText is a shared field built from CurrentPage, a table string and TotalPages.
        ' Both counts are used as they stand when this runs, so callers must set them beforehand.
        PageNumberText = CurrentPage & StringTable2.chy(643507841) & TotalPages
        cb4.NewlineShowText(PageNumberText)
        cb4.EndText()
        Dim cb3 As PdfContentByte = writer.DirectContent
        cb3.BeginText()
        cb3.SetTextMatrix(BottomLeftX, BottomLeftY)
        cb3.SetFontAndSize(TextBaseFont, TextFontSize)
        cb3.ShowText(FooterLeftText)
        cb3.SetTextMatrix(BottomRightX, BottomRightY)
        cb3.NewlineShowText(FooterRightText)
        cb3.EndText()
        ' Names shorter than 46 characters are shown on one title line; longer names are split
        ' across two.
        Dim Len_beg As Integer = Len(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name)
        If Len_beg < 46 Then
            doc.Add(New iTextSharp.text.Paragraph(StringTable2.chy(643600748) + WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        Else
            Dim name_1 As String = ""
            Dim name_2 As String = ""
            ' Splits the name on a table string and tests each word on its own. A word joins
            ' name_1 while the current length of name_1, separators included, plus the word stays
            ' under 46; otherwise it goes to name_2. A short word that follows an overflowing one
            ' can therefore still land on the first line.
            Dim arrquantit() As String = Split(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.chy(643529776), , CompareMethod.Binary)
            Dim delta As Integer = UBound(arrquantit, 1)
            For tt As Integer = 0 To delta Step 1
                If Len(name_1) + Len(arrquantit(tt)) < 46 Then
                    name_1 = name_1 + StringTable2.chy(643529776) + arrquantit(tt)
                Else
                    name_2 = name_2 + StringTable2.chy(643529776) + arrquantit(tt)
                End If
            Next
            ' Trim strips the leading and trailing spaces of each line before it is prefixed and
            ' added.
            doc.Add(New iTextSharp.text.Paragraph(StringTable2.chy(643600748) + Trim(name_1), New Font(BoldFont, TitleFontSize, 1, TitleColor)))
            doc.Add(New iTextSharp.text.Paragraph(StringTable2.chy(643600748) + Trim(name_2), New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        End If

        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        doc.Add(New Paragraph(StringTable.TextTable290(StringTable.TableVersion).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
        doc.Add(New Paragraph(StringTable2.chy(643529776)))
        ' we retrieve the total numbers of rows (this time without substracting)
        rows = CInt(view.Items.Count + 1)
        ' We retrieve the total number of columns in the list
        columns = view.Columns.Count
        ' The matrix is 1-based: row 1 holds the headers and row m holds item m - 2. For example,
        ' 3 items and 4 columns give ReDim (4, 4), and rows 2 to 4 read Items(0) to Items(2).
        ReDim matrix(rows, columns)

        'we loop through the list and add the column names in the matrix
        'using 2 loops (m is for rows, n for columns)
        For m As Integer = 1 To rows
            For n As Integer = 1 To columns
                Select Case m
                    Case 1
                        matrix(1, n) = view.Columns(n - 1).Text
                    Case Else
                        Select Case n
                            Case 1
                                matrix(m, n) = view.Items(m - 2).Text
                            Case Else
                                ' SubItems(0) is the item's own text, so column n reads SubItems(n
                                ' - 1). An item with fewer subitems leaves its later cells as
                                ' Nothing.
                                If view.Items(m - 2).SubItems.Count >= n Then
                                    matrix(m, n) = view.Items(m - 2).SubItems(n - 1).Text
                                End If
                        End Select
                End Select
            Next
        Next
        ' we create a table with the same number of columns as the list
        table = New PdfPTable(columns)
        table.WidthPercentage = 100
        ' Sized to columns - 1, which gives exactly one width slot per column.
        ReDim columnwidth(columns - 1)

        'we loop through the columns and set the width percentages
        For n As Integer = 1 To columns
            Select Case n
                Case 1
                    columnwidth(n - 1) = 17
                Case 2
                    columnwidth(n - 1) = 49
                Case 3
                    columnwidth(n - 1) = 9
                Case 4
                    columnwidth(n - 1) = 15
            End Select
        Next
        ' SetWidths needs the array length to equal the table's column count, which the ReDim
        ' above guarantees.
        table.SetWidths(columnwidth)
        'we add the cells for the iTextSharp Table

        For m As Integer = 1 To rows
            For n As Integer = 1 To columns
                ' Only the top, left and right border widths are set to zero, so each cell keeps
                ' just its bottom border.
                Dim c1 As New PdfPCell
                c1.Phrase = New iTextSharp.text.Phrase(matrix(m, n), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                ' The size is set to 10 after the Phrase is created, and header-row cells change
                ' it again to BodyFontSize below.
                c1.Phrase.Font.Size = 10
                c1.BorderWidthTop = 0
                c1.BorderWidthLeft = 0
                c1.BorderWidthRight = 0
                ' Row styling runs first and column styling second, so the column rules win.
                ' Column 1 is left aligned, column 2 left, column 3 centred, and the other data
                ' cells are right aligned.
                Select Case m
                    'the first row will be recognizable by a bigger font
                    Case 1
                        c1.PaddingBottom = 5
                        c1.Phrase.Font.Color = BaseColor.BLACK
                        c1.HorizontalAlignment = 1
                        c1.Phrase.Font.Size = BodyFontSize
                    Case Else
                        'other rows have a white background
                        c1.BackgroundColor = BaseColor.WHITE
                        c1.HorizontalAlignment = 2
                End Select
                Select Case n
                    Case 1
                        ' Data rows in column 1 get HeaderBackground; the header row's first cell
                        ' is switched back to white just below.
                        c1.BackgroundColor = HeaderBackground
                        c1.Phrase.Font.Color = BaseColor.BLACK
                        c1.HorizontalAlignment = 0

                        c1.Phrase.Font.Color = BaseColor.BLACK
                        If m = 1 Then c1.BackgroundColor = BaseColor.WHITE
                    Case 2
                        c1.HorizontalAlignment = 0
                    Case 3
                        c1.HorizontalAlignment = 1
                    ' Applies when the current column is the last one and is not already matched
                    ' by cases 1 to 3. With four columns this right-aligns the fourth header.
                    Case columns
                        Select Case m
                            Case 1
                                c1.HorizontalAlignment = 2
                        End Select
                End Select
                'we add the cell with the text to the table
                table.AddCell(c1)
            Next
        Next
        'we add the table to the pdf
        doc.Add(table)
        ' Follows the same order as the summary report: close the document, dispose the stream in
        ' Finally, then make the backup.
        doc.Close()
        Finally
            fs.Dispose()
        End Try
        BackupReportFile()
    End Sub
End Module
