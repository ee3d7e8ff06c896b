' Writes a letter-size PDF report to OutputPath for the entry at PlantAnalysis.SelectedPlantIndex:
' a logo and title, a run of borderless tables, a cost bar chart and a closing note. Every table
' is built the same way: headerdata is redimensioned as a 1-based string grid, its cells are
' filled, relative widths are set, and cells are added row by row with colors and alignment chosen
' by row and column. All figures come from shared module state (MWP_Anlagen, CALDEFEN_Anlagen,
' FormDataStore, CatalogLoader, PriceTable, StringTable), so the calculations that fill that state
' must run before this is called. Errors inside the main block close the PDF and the stream and
' are reported in message boxes.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module InstallationReportWriter

    ''' <summary>
    ''' Each of the four flags that is True adds one column to the cost comparison table, after its
    ''' label column. Only withPreviousPlant and withNewPlant write values into their column. The
    ''' other two flags only widen the table, and the columns they add come after the filled ones
    ''' and stay empty. Any existing file at OutputPath is replaced.
    ''' </summary>
    Public Sub BuildEnergyReport(ByVal withPreviousPlant As Boolean, ByVal withBlankColumnA As Boolean, ByVal withNewPlant As Boolean, ByVal withBlankColumnB As Boolean)

        ' FileMode.Create creates the file or truncates it, and FileShare.None makes the open fail
        ' if another process holds the file. This line, the writer and the date check all run
        ' before the Try, so their exceptions go to the caller rather than to the message boxes
        ' below.
        Dim fs As New FileStream(OutputPath, FileMode.Create, FileAccess.Write, FileShare.None)
        ' Letter pages are 612 by 792 points with the origin at the bottom left, and the absolute
        ' coordinates used for the logo and the two rules below rely on this size.
        Dim doc As New Document(PageSize.LETTER)
        Dim headertable As PdfPTable
        Dim headerwidths As Single()
        Dim headerdata As String(,)
        Dim headercolumns As Integer
        Dim bodyrows As Integer
        Dim includeFirstTariff, includeSecondTariff As Boolean
        ' GetInstance binds the document to the stream. It must run before doc.Open so that
        ' everything added later is written into fs.
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)

        ' erstes_geschaeftsjahr is StatusCode times 12, or StatusCode minus one times 12 when the
        ' start date is not the first of January. It is the divisor for the second-to-last row of
        ' the comparison table. Example: a StatusCode of 20 gives 240 for a start on 1 January and
        ' 228 for a start on 1 March.
        Dim erstes_geschaeftsjahr As Integer
        Dim jahresverbrauch As Integer
        ' Month and Day are both 1 only on the first of January. The same test is repeated before
        ' the operating-figures table, so both parts use the same count.
        If Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
            jahresverbrauch = Utilities2.StatusCode
            erstes_geschaeftsjahr = Utilities2.StatusCode * 12
        Else

            jahresverbrauch = Utilities2.StatusCode - 1

            erstes_geschaeftsjahr = (Utilities2.StatusCode - 1) * 12

        End If

        Try

            ' The document must be open before any content is added or DirectContent is drawn on.
            doc.Open()
            doc.NewPage()

            ' The logo path is the application base directory joined with a StringTable2 entry.
            ' Image.GetInstance throws if the file cannot be read, and that sends control to the
            ' Catch.
            Dim i As Image = Image.GetInstance(AppDomain.CurrentDomain.BaseDirectory & StringTable2.GetText(643507143))
            i.ScaleToFit(150, 62)
            i.Alignment = 0
            ' SetAbsolutePosition places the image's bottom-left corner at (30, 710). After
            ' scaling to at most 150 by 62 points, its top stays at or below 772, inside the
            ' 792-point page, and the rule drawn at y 705 sits just under it.
            i.SetAbsolutePosition(30, 710)

            doc.Add(i)

            ' DirectContent draws on the current page apart from the flowing layout, so the two
            ' horizontal rules appear on the first page only: one at y 705 under the logo and one
            ' at y 30 near the bottom. Both run from x 30 to 575, inside the 612-point page width.
            Dim cb As PdfContentByte = writer.DirectContent
            cb.SetLineWidth(1.0F)
            cb.MoveTo(30, 705.0F)
            cb.LineTo(575.0F, 705.0F)
            cb.Stroke()

            Dim cbf As PdfContentByte = writer.DirectContent
            cbf.SetLineWidth(1.0F)
            cbf.MoveTo(30, 30.0F)
            cbf.LineTo(575.0F, 30.0F)
            cbf.Stroke()
            ' A name under 46 characters is printed as one bold title line, upper-cased and
            ' prefixed with a StringTable2 entry. Longer names are split over two title
            ' paragraphs, and that path does not upper-case them.
            If Len(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name) < 46 Then
                doc.Add(New Paragraph(StringTable2.GetText(643600748) & MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, Font.BOLD, TitleColor)))
            Else
                Dim sinhalt As String = String.Empty
                Dim sinhalt2 As String = String.Empty

                ' The name is cut at each occurrence of the StringTable2 separator text, and the
                ' pieces are joined again with the same text. A piece joins the first line while
                ' the first line's length plus the piece stays under 46; otherwise it goes to the
                ' second line. Pieces are tested one by one, so a short piece after a long one can
                ' still land in the first line. Example with a one-character separator and pieces
                ' of 20, 30 and 5: the first line reaches 21, 21 + 30 is not under 46 so the 30
                ' goes to line two, and 21 + 5 fits so the 5 joins line one.
                Dim lsb() As String = Split(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, StringTable2.GetText(643529776))
                Dim exbr0 As Integer = UBound(lsb)
                Dim exa As Integer
                For exa = 0 To exbr0
                    If Len(sinhalt) + Len(lsb(exa)) < 46 Then
                        sinhalt = sinhalt & StringTable2.GetText(643529776) & lsb(exa)

                    Else
                        sinhalt2 = sinhalt2 & StringTable2.GetText(643529776) & lsb(exa)
                    End If
                Next

                doc.Add(New Paragraph(StringTable2.GetText(643600748) & Trim(sinhalt), New Font(BoldFont, TitleFontSize, Font.BOLD, TitleColor)))
                doc.Add(New Paragraph(StringTable2.GetText(643600748) & Trim(sinhalt2), New Font(BoldFont, TitleFontSize, Font.BOLD, TitleColor)))


            End If
            ' This paragraph uses the same separator text at Times 26 pt, so it sets the height of
            ' the line before the header table. The later tables are separated by the same pattern
            ' at 10 pt.
            doc.Add(New Paragraph(StringTable2.GetText(643529776), New Font(Font.TIMES_ROMAN, 26, Font.NORMAL, BaseColor.BLACK)))

            'Kopfdaten

            Dim i1 As Integer

            bodyrows = 4
            headercolumns = 4
            headerwidths = New Single(headercolumns - 1) {}
            ' ReDim with upper bounds bodyrows and headercolumns gives indexes 0 to 4, so row 0
            ' and column 0 stay unused and the loops below read 1 to 4. Cells that are never
            ' assigned, such as (1,2) to (1,4), stay Nothing.
            ReDim headerdata(bodyrows, headercolumns)

            ' Columns 1 and 3 hold labels, and columns 2 and 4 hold the project values from
            ' ProjectForm.Data. Row 1 holds only the upper-cased title, in column 1.
            headerdata(1, 1) = StringTable.TextTable154(StringTable.TableVersion).ToUpper

            headerdata(2, 1) = StringTable.TextTable155(StringTable.TableVersion)
            headerdata(3, 1) = StringTable.TextTable093(StringTable.TableVersion) & StringTable2.GetText(643507855) & StringTable.TextTable094(StringTable.TableVersion)
            headerdata(4, 1) = StringTable.TextTable095(StringTable.TableVersion) & StringTable2.GetText(643507855) & StringTable.TextTable096(StringTable.TableVersion)
            headerdata(2, 2) = ProjectForm.Data.Name
            headerdata(3, 2) = ProjectForm.Data.Code & StringTable2.GetText(643529776) & ProjectForm.Data.[Alias]
            headerdata(4, 2) = ProjectForm.Data.Address & StringTable2.GetText(643529776) & ProjectForm.Data.Location
            ' rechte daten

            headerdata(2, 3) = StringTable.TextTable156(StringTable.TableVersion)
            headerdata(3, 3) = StringTable.TextTable156(StringTable.TableVersion) & StringTable2.GetText(643501715) & StringTable.TextTable098(StringTable.TableVersion)
            headerdata(4, 3) = StringTable.TextTable156(StringTable.TableVersion) & StringTable2.GetText(643501715) & StringTable.TextTable157(StringTable.TableVersion)
            headerdata(2, 4) = ProjectForm.Data.Owner
            headerdata(3, 4) = ProjectForm.Data.Contact
            headerdata(4, 4) = ProjectForm.Data.Phone

            ' WidthPercentage 100 makes the table span the full width between the document
            ' margins.
            headertable = New PdfPTable(headercolumns)
            headertable.WidthPercentage = 100

            'Set column widths
            For i1 = 1 To headercolumns
                Select Case i1
                    Case 1
                        headerwidths(i1 - 1) = 20
                    Case 2
                        headerwidths(i1 - 1) = 30
                    Case 3
                        headerwidths(i1 - 1) = 25
                    Case 4
                        headerwidths(i1 - 1) = 25

                End Select
            Next

            ' SetWidths takes relative values: 20, 30, 25 and 25 add up to 100, so the columns get
            ' those percentages of the table width. The array length has to match the column count
            ' given to PdfPTable.
            headertable.SetWidths(headerwidths)

            Dim i2 As Integer
            Dim headercell As PdfPCell

            'Write table rows and cells

            For i2 = 1 To bodyrows

                For i1 = 1 To headercolumns

                    ' One new cell is made per grid entry. PdfPTable fills rows left to right and
                    ' starts a new row after headercolumns cells, so adding exactly bodyrows ×
                    ' headercolumns cells leaves no partial row.
                    headercell = New PdfPCell()

                    'For Each format, change properties of the ‘headercell‘
                    'Font is black for all entries in standard
                    headercell.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))

                    'Default font size
                    headercell.Phrase.Font.Size = 8

                    'No borders
                    headercell.BorderWidthTop = 0
                    ' With the top, left and right widths at zero, only each cell's bottom border
                    ' is drawn, so a horizontal line divides the rows.
                    headercell.BorderWidthLeft = 0
                    headercell.BorderWidthRight = 0


                    'Standard font color: Black
                    headercell.Phrase.Font.Color = BaseColor.BLACK

                    ' Row styles are applied first and column styles second, so where both set
                    ' alignment or background, the column Select wins. The empty-cell test at the
                    ' end overrides the background once more.
                    Select Case i2

                        Case 1
                            headercell.Phrase.Font.Size = 10
                            headercell.Phrase.Font.SetStyle(Font.BOLD)
                            headercell.PaddingBottom = 5 ' ganzer header abstand

                            headercell.Phrase.Font.Color = TitleColor
                            headercell.BackgroundColor = BaseColor.WHITE

                            'Left alignment
                            headercell.HorizontalAlignment = 0

                        Case Else


                            headercell.BackgroundColor = BaseColor.WHITE
                            headercell.HorizontalAlignment = 0

                    End Select


                    ' From row 2 on, label columns 1 and 3 get HeaderBackground with _textColor.
                    ' Row 1 keeps the white title style set above.
                    Select Case i1

                        Case 1, 3

                            'Colored
                            If i2 > 1 Then
                                headercell.BackgroundColor = HeaderBackground
                                headercell.Phrase.Font.Color = _textColor
                            End If
                            'Left alignment
                            headercell.HorizontalAlignment = 0

                    End Select


                    ' Unassigned entries are Nothing, and VB string equality treats Nothing as
                    ' equal to String.Empty, so those cells count as empty here too and stay
                    ' white.
                    If headerdata(i2, i1) = String.Empty Then

                        'Empty cells have no background color

                        headercell.BackgroundColor = BaseColor.WHITE

                    End If

                    'Add all cells to table

                    headertable.AddCell(headercell)

                Next

            Next

            doc.Add(headertable)


            ' ENDE KOPF
            ' hier liste stromzaehler


            doc.Add(New Paragraph(StringTable2.GetText(643529776), New Font(Font.TIMES_ROMAN, 10, Font.NORMAL, BaseColor.BLACK)))

            ' Price table: after a title row and two fixed rows, it has one row per price record
            ' whose current-portfolio energy flow at the same index has verbrauch(0, 0) above 0.
            ' nstrz marks those records by index, and nstrzanz counts them.
            Dim di, di5 As Integer
            Dim nstrz(UBound(PriceTable.Records)) As Boolean
            Dim nstrzanz As Integer
            Dim nstrzl2 As String = String.Empty
            ' The same index di is used for PriceTable.Records and for
            ' CurrentPortfolio.EnergyFlows, so the two arrays are matched by position.
            For di = 0 To PriceTable.RecordCount
                If CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(di).verbrauch(0, 0) > 0 Then
                    nstrz(di) = True
                End If
            Next

            For di5 = 0 To PriceTable.RecordCount
                If nstrz(di5) = True Then
                    nstrzanz = nstrzanz + 1
                End If
            Next
            ' bodyrows is the marked count plus 3: row 1 is the title, rows 2 and 3 are fixed, and
            ' the marked records follow. Example: 2 marked records give 5 rows, with the records
            ' in rows 4 and 5.
            bodyrows = nstrzanz
            bodyrows = bodyrows + 3
            headercolumns = 3
            headerwidths = New Single(headercolumns - 1) {}
            ReDim headerdata(bodyrows, headercolumns)
            headertable = New PdfPTable(headercolumns)

            headerdata(1, 1) = StringTable.TextTable158(StringTable.TableVersion).ToUpper

            Dim quartscheck As Integer

            ' quartscheck is the next free row. It starts after the title row and is reset to 2
            ' before each column is filled, so every column lists its entries in the same order:
            ' the optional tariff rows first, then the two fixed rows.
            quartscheck = 2
            If includeFirstTariff = True Then
                headerdata(quartscheck, 1) = StringTable.TextTable159(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable245(StringTable.TableVersion)
                quartscheck = quartscheck + 1
            End If

            If includeSecondTariff = True Then
                headerdata(quartscheck, 1) = StringTable.TextTable159(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable379(StringTable.TableVersion)
                quartscheck = quartscheck + 1
            End If

            headerdata(quartscheck, 1) = StringTable.TextTable159(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable160(StringTable.TableVersion)
            quartscheck = quartscheck + 1
            headerdata(quartscheck, 1) = StringTable.TextTable159(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable161(StringTable.TableVersion)
            quartscheck = quartscheck + 1

            headerdata(1, 2) = StringTable.TextTable163(StringTable.TableVersion)

            quartscheck = 2
            ' nstrzl2 is the text appended to the catalog entry name inside the format pattern.
            ' ZoneSelectionA values 1 and 2 pick one of two StringTable2 entries; any other value
            ' leaves nstrzl2 as it was before.
            Select Case FormDataStore.Parameters(0).ZoneSelectionA
                Case 1
                    nstrzl2 = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643600830)
                Case 2
                    nstrzl2 = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643600817)
            End Select
            If includeFirstTariff = True Then
                ' Format receives a pattern built from a StringTable2 entry plus nstrzl2, so the
                ' catalog name text travels inside the pattern itself.
                headerdata(quartscheck, 2) = Format(FormDataStore.Parameters(0).ZoneTemperaturesA(0), StringTable2.GetText(643490475) & nstrzl2)

                quartscheck = quartscheck + 1

            End If

            Select Case FormDataStore.Parameters(0).ZoneSelectionB
                Case 1
                    nstrzl2 = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643600830)
                Case 2
                    nstrzl2 = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643600817)

            End Select

            If includeSecondTariff = True Then
                headerdata(quartscheck, 2) = Format(FormDataStore.Parameters(0).ZoneTemperaturesB(0), StringTable2.GetText(643490475) & nstrzl2)
                quartscheck = quartscheck + 1
            End If

            ' IsActive decides how the flow and return values are shown. When it is False, they
            ' are formatted as they are, with the catalog Name in the pattern. When it is True,
            ' they are multiplied by 100 and the catalog Unit is used instead. Example: a
            ' FlowTemperature of 0.35 is formatted as 35 when IsActive is True.
            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                headerdata(quartscheck, 2) = Format(FormDataStore.Parameters(0).FlowTemperature, StringTable2.GetText(643600796) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643499755))
                quartscheck = quartscheck + 1

                headerdata(quartscheck, 2) = Format(FormDataStore.Parameters(0).ReturnTemperature, StringTable2.GetText(643600796) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643499755))
                quartscheck = quartscheck + 1

            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then

                headerdata(quartscheck, 2) = Format(FormDataStore.Parameters(0).FlowTemperature * 100, StringTable2.GetText(643600808) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetText(643499755))
                quartscheck = quartscheck + 1
                headerdata(quartscheck, 2) = Format(FormDataStore.Parameters(0).ReturnTemperature * 100, StringTable2.GetText(643600808) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetText(643499755))
                quartscheck = quartscheck + 1


            End If

            Dim i6 As Integer
            i6 = 3
            Dim bufText As String
            bufText = StringTable.TextTable162(StringTable.TableVersion)
            ' Only for TableVersion 3, the column title goes through ChangeFirstLetterCase with
            ' True, while the record names below use False.
            Select Case StringTable.TableVersion
                Case 3
                    bufText = Utilities2.ChangeFirstLetterCase(bufText, True)

            End Select
            headerdata(1, i6) = bufText

            ' Column 3 shows the same DhwShare value in each tariff row and fixed row, all with
            ' one shared format pattern.
            quartscheck = 2
            If includeFirstTariff = True Then
                headerdata(quartscheck, i6) = Format(FormDataStore.Parameters(0).DhwShare, StringTable2.GetText(643506936))
                quartscheck = quartscheck + 1

            End If

            If includeSecondTariff = True Then
                headerdata(quartscheck, i6) = Format(FormDataStore.Parameters(0).DhwShare, StringTable2.GetText(643506936))
                quartscheck = quartscheck + 1

            End If

            headerdata(quartscheck, i6) = Format(FormDataStore.Parameters(0).DhwShare, StringTable2.GetText(643506936))
            quartscheck = quartscheck + 1

            headerdata(quartscheck, i6) = Format(FormDataStore.Parameters(0).DhwShare, StringTable2.GetText(643506936))
            quartscheck = quartscheck + 1

            Dim i15 As Integer
            ' Record rows start at bodyrows − nstrzanz + 1, which is row 4, the first row after
            ' the title and the two fixed rows. i2 is reused as the row cursor and grows only for
            ' marked records, so the rows keep the order of PriceTable.Records.
            i2 = bodyrows - nstrzanz
            For i15 = 0 To UBound(nstrz)
                If nstrz(i15) = True Then
                    i2 = i2 + 1

                    bufText = PriceTable.Records(i15).Names(StringTable.TableVersion)
                    Select Case StringTable.TableVersion
                        Case 3
                            bufText = Utilities2.ChangeFirstLetterCase(bufText, False)

                    End Select

                    headerdata(i2, 1) = StringTable.TextTable163(StringTable.TableVersion) & StringTable2.GetText(643529776) & bufText

                    ' The fixed rows' IsActive rule applies here too: the price is formatted as it
                    ' is with the catalog Name, or times 100 with the catalog Unit, and each
                    ' pattern also carries the record's Code. Column 3 then gets the record's
                    ' InterestRate with the same pattern as the DhwShare rows.
                    If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                        headerdata(i2, 2) = Format(PriceTable.Records(i15).Prices(0), StringTable2.GetText(643600796) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetText(643507116) & PriceTable.Records(i15).Code)
                        i6 = 3

                    ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then
                        headerdata(i2, 2) = Format(PriceTable.Records(i15).Prices(0) * 100, StringTable2.GetText(643600808) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetText(643507116) & PriceTable.Records(i15).Code)
                        i6 = 3
                    End If

                    headerdata(i2, i6) = Format(PriceTable.Records(i15).InterestRate, StringTable2.GetText(643506936))

                End If

            Next

            headertable.WidthPercentage = 100

            'Set column widths
            For i1 = 1 To headercolumns
                ' With three columns at 25 each, the relative widths give equal thirds.
                Select Case i1

                    Case 1, 2, 3, 4
                        headerwidths(i1 - 1) = 25

                End Select
            Next

            headertable.SetWidths(headerwidths)


            For i2 = 1 To bodyrows
                For i1 = 1 To headercolumns

                    headercell = New PdfPCell()

                    'For Each format, change properties of the ‘headercell‘
                    'Font is black for all entries in standard

                    headercell.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))

                    'Default font size
                    headercell.Phrase.Font.Size = 8

                    'No borders
                    headercell.BorderWidthTop = 0
                    headercell.BorderWidthLeft = 0
                    headercell.BorderWidthRight = 0


                    'Standard font color: Black
                    headercell.Phrase.Font.Color = BaseColor.BLACK

                    ' In this table, row 1 also works as a column heading. Column 1 holds the bold
                    ' title with top vertical alignment (4). The other columns get
                    ' HeaderBackground, centered text and middle vertical alignment (5).
                    Select Case i2

                        Case 1
                            If i1 = 1 Then
                                headercell.Phrase.Font.Size = 10
                                headercell.Phrase.Font.Color = TitleColor
                                headercell.Phrase.Font.SetStyle(Font.BOLD)
                                headercell.VerticalAlignment = 4
                                headercell.BackgroundColor = BaseColor.WHITE

                                'Left alignment
                                headercell.HorizontalAlignment = 0
                                headercell.PaddingBottom = 5
                            Else
                                headercell.BackgroundColor = HeaderBackground
                                headercell.HorizontalAlignment = 1
                                headercell.VerticalAlignment = 5

                                headercell.Phrase.Font.Color = BaseColor.BLACK
                            End If

                        Case Else


                            headercell.BackgroundColor = BaseColor.WHITE
                            headercell.HorizontalAlignment = 1

                    End Select


                    ' From row 2 on, column 1 is the shaded label column and the value columns are
                    ' white and centered. Column 1 is left-aligned in every row.
                    Select Case i1
                        Case 1
                            If i2 > 1 Then
                                headercell.BackgroundColor = HeaderBackground
                                headercell.Phrase.Font.Color = _textColor
                            End If
                            headercell.HorizontalAlignment = 0
                        Case Else
                            If i2 > 1 Then
                                headercell.BackgroundColor = BaseColor.WHITE
                                headercell.HorizontalAlignment = 1

                            End If

                    End Select


                    If headerdata(i2, i1) = String.Empty Then

                        'Empty cells have no background color

                        headercell.BackgroundColor = BaseColor.WHITE

                    End If

                    'Add all cells to table

                    headertable.AddCell(headercell)

                Next

            Next

            doc.Add(headertable)

            ' energiedaten


            doc.Add(New Paragraph(StringTable2.GetText(643529776), New Font(Font.TIMES_ROMAN, 10, Font.NORMAL, BaseColor.BLACK)))

            ' Energy table: one title row and one data row. Columns 1 and 3 are labels; columns 2
            ' and 4 are values.
            bodyrows = 2
            headercolumns = 4
            headerwidths = New Single(headercolumns - 1) {}
            ReDim headerdata(bodyrows, headercolumns)

            headerdata(1, 1) = StringTable.TextTable164(StringTable.TableVersion).ToUpper

            headerdata(2, 1) = StringTable.TextTable165(StringTable.TableVersion) & StringTable2.GetText(643507841) & StringTable.TextTable037(StringTable.TableVersion)
            headerdata(2, 3) = StringTable.TextTable397(StringTable.TableVersion) & StringTable2.GetText(643507841) & StringTable.TextTable037(StringTable.TableVersion)
            ' Column 2 adds wertheizungsumme and wertww of the yearly normalized values, and
            ' column 4 divides wertkaelte by StatusCode. Example: 1000 + 200 shows 1200, and 5000
            ' with a StatusCode of 20 shows 250.
            headerdata(2, 2) = Format(MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme + MWaerme.YearlyNormalizedValues(0, 0).wertww, StringTable2.GetText(643600873))
            headerdata(2, 4) = Format(MWaerme.YearlyNormalizedValues(0, 0).wertkaelte / Utilities2.StatusCode, StringTable2.GetText(643600873))

            ' ENDE KOPF

            headertable = New PdfPTable(headercolumns)
            headertable.WidthPercentage = 100

            'Set column widths
            For i1 = 1 To headercolumns
                Select Case i1
                    Case 1
                        headerwidths(i1 - 1) = 20
                    Case 2
                        headerwidths(i1 - 1) = 30
                    Case 3
                        headerwidths(i1 - 1) = 25
                    Case 4
                        headerwidths(i1 - 1) = 25

                End Select
            Next


            headertable.SetWidths(headerwidths)


            For i2 = 1 To bodyrows
                For i1 = 1 To headercolumns

                    headercell = New PdfPCell()

                    'For Each format, change properties of the ‘headercell‘
                    'Font is black for all entries in standard

                    headercell.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))

                    'Default font size
                    headercell.Phrase.Font.Size = 8

                    'No borders
                    headercell.BorderWidthTop = 0
                    headercell.BorderWidthLeft = 0
                    headercell.BorderWidthRight = 0


                    'Standard font color: Black
                    headercell.Phrase.Font.Color = BaseColor.BLACK

                    Select Case i2

                        Case 1
                            headercell.Phrase.Font.Size = 10
                            headercell.Phrase.Font.Color = TitleColor
                            headercell.Phrase.Font.SetStyle(Font.BOLD)

                            headercell.PaddingBottom = 5
                            headercell.BackgroundColor = BaseColor.WHITE

                            'Left alignment
                            headercell.HorizontalAlignment = 0

                        Case Else


                            headercell.BackgroundColor = BaseColor.WHITE
                            headercell.HorizontalAlignment = 1

                    End Select


                    Select Case i1

                        Case 1, 3


                            If i2 > 1 Then
                                headercell.BackgroundColor = HeaderBackground
                                headercell.Phrase.Font.Color = _textColor
                            End If

                            headercell.HorizontalAlignment = 0

                        Case Else


                            If i2 > 1 Then
                                headercell.BackgroundColor = BaseColor.WHITE
                                headercell.HorizontalAlignment = 1
                            End If
                    End Select

                    If headerdata(i2, i1) = String.Empty Then


                        headercell.BackgroundColor = BaseColor.WHITE

                    End If

                    'Add all cells to table

                    headertable.AddCell(headercell)

                Next

            Next

            doc.Add(headertable)

            doc.Add(New Paragraph(StringTable2.GetText(643529776), New Font(Font.TIMES_ROMAN, 10, Font.NORMAL, BaseColor.BLACK)))

            ' Operating-figures table: 4 rows by 4 columns, with labels in columns 1 and 3 and
            ' values in columns 2 and 4. Cell (2,2) and column 4 depend on the start-date test
            ' below.
            bodyrows = 4
            headercolumns = 4
            headerwidths = New Single(headercolumns - 1) {}
            ReDim headerdata(bodyrows, headercolumns)

            headerdata(1, 1) = StringTable.TextTable130(StringTable.TableVersion).ToUpper

            headerdata(2, 1) = StringTable.TextTable167(StringTable.TableVersion)
            headerdata(3, 1) = StringTable.TextTable017(StringTable.TableVersion)
            headerdata(4, 1) = StringTable.TextTable399(StringTable.TableVersion)

            ' The first module's betriebsstundenschnitt and the entry's
            ' gesamtjahresnutzungsgradgesamt are shown as they are, without division.
            headerdata(3, 2) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).betriebsstundenschnitt, StringTable2.GetText(643600784))
            headerdata(4, 2) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).gesamtjahresnutzungsgradgesamt, StringTable2.GetText(643499700))

            ' rechte daten
            headerdata(2, 3) = StringTable.TextTable287(StringTable.TableVersion)
            headerdata(3, 3) = StringTable.TextTable413(StringTable.TableVersion)
            headerdata(4, 3) = StringTable.TextTable169(StringTable.TableVersion)

            ' This uses the first-of-January rule from erstes_geschaeftsjahr: the count is
            ' StatusCode, or StatusCode − 1 otherwise, and the totals in column 4 are divided by
            ' it. Example: with StatusCode 20 and a 1 March start, a waermeerzeugunggesamt of
            ' 400000 becomes 400000 / 19 ≈ 21052.6.
            If Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then

                headerdata(2, 2) = Format(Utilities2.StatusCode, StringTable2.GetText(643507402) & StringTable.TextTable038(StringTable.TableVersion))

                headerdata(2, 4) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).waermeerzeugunggesamt(0, 0) / Utilities2.StatusCode, StringTable2.GetText(643600771))
                headerdata(3, 4) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).kaelteerzeugung(0, 0) / Utilities2.StatusCode, StringTable2.GetText(643600771))
                ' Row 4 takes the drop in EnergyFlows(20).erzeugung from the previous portfolio to
                ' the current one, divides it by the count, then by 1000. Example: 500000 − 300000
                ' = 200000, divided by a count of 20 gives 10000, shown as 10.
                headerdata(4, 4) = Format(((CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(20).erzeugung(0, 0) - CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(20).erzeugung(0, 0)) / Utilities2.StatusCode) / 1000, StringTable2.GetText(643600495))
            Else

                headerdata(2, 2) = Format(Utilities2.StatusCode - 1, StringTable2.GetText(643547201) & StringResources.MessageTable075(FormTextLoader.StepCounter))

                headerdata(2, 2) = Format(Utilities2.StatusCode - 1, StringTable2.GetText(643507402) & StringTable.TextTable038(StringTable.TableVersion))

                headerdata(2, 4) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).waermeerzeugunggesamt(0, 0) / (Utilities2.StatusCode - 1), StringTable2.GetText(643600771))
                headerdata(3, 4) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).kaelteerzeugung(0, 0) / (Utilities2.StatusCode - 1), StringTable2.GetText(643600771))
                headerdata(4, 4) = Format(((CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(20).erzeugung(0, 0) - CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(20).erzeugung(0, 0)) / (Utilities2.StatusCode - 1) / 1000), StringTable2.GetText(643600495))

            End If

            headertable = New PdfPTable(headercolumns)
            headertable.WidthPercentage = 100

            'Set column widths
            For i1 = 1 To headercolumns
                Select Case i1
                    Case 1
                        headerwidths(i1 - 1) = 20
                    Case 2
                        headerwidths(i1 - 1) = 30
                    Case 3
                        headerwidths(i1 - 1) = 25
                    Case 4
                        headerwidths(i1 - 1) = 25

                End Select
            Next

            headertable.SetWidths(headerwidths)


            ' Unlike the other tables, row 1 sets no background here. Columns 2 and 4 are white
            ' and centered in every row, the title row included.
            For i2 = 1 To bodyrows
                For i1 = 1 To headercolumns

                    headercell = New PdfPCell()

                    'For Each format, change properties of the ‘headercell‘
                    'Font is black for all entries in standard
                    headercell.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))

                    'Default font size
                    headercell.Phrase.Font.Size = 8

                    'No borders
                    headercell.BorderWidthTop = 0
                    headercell.BorderWidthLeft = 0
                    headercell.BorderWidthRight = 0


                    'Standard font color: Black
                    headercell.Phrase.Font.Color = BaseColor.BLACK

                    Select Case i2

                        Case 1
                            headercell.Phrase.Font.Size = 10
                            headercell.Phrase.Font.Color = TitleColor
                            headercell.Phrase.Font.SetStyle(Font.BOLD)
                            headercell.PaddingBottom = 5

                            'Left alignment
                            headercell.HorizontalAlignment = 0

                        Case Else


                            headercell.BackgroundColor = BaseColor.WHITE
                            headercell.HorizontalAlignment = 0

                    End Select


                    Select Case i1
                        Case 1, 3, 5

                            If i2 > 1 Then
                                headercell.BackgroundColor = HeaderBackground

                                headercell.Phrase.Font.Color = _textColor

                            End If
                        Case Else
                            headercell.BackgroundColor = BaseColor.WHITE
                            headercell.HorizontalAlignment = 1

                    End Select


                    If headerdata(i2, i1) = String.Empty Then


                        headercell.BackgroundColor = BaseColor.WHITE

                    End If

                    'Add all cells to table

                    headertable.AddCell(headercell)

                Next

            Next

            doc.Add(headertable)

            doc.Add(New Paragraph(StringTable2.GetText(643529776), New Font(Font.TIMES_ROMAN, 10, Font.NORMAL, BaseColor.BLACK)))


            Dim i19, i20, i22, q As Integer

            ' Surcharge table: q first counts the schedule entries 1 to ScheduleLength whose
            ' zuschlag is Enabled and whose first amount is not zero. With none, the whole table
            ' is skipped.
            For i19 = 1 To CashflowLoader.ScheduleLength
                If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlag(i19, 0).Enabled = True Then
                    If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlag(i19, 0).Items(0).Amounts(0) <> 0 Then
                        q = q + 1
                    End If
                End If
            Next

            If q = 0 Then

                ' kein zuschlag

            Else


                ' i20 is the row count: one title row plus the count halved and rounded up,
                ' because entries are laid out in two label/amount column pairs. Example: q = 5
                ' gives 1 + 2 + 1 = 4 rows, and 3 of them hold entries.
                If q Mod 2 = 1 Then i20 = 1 Else i20 = 0
                i20 = i20 + q \ 2
                i20 = i20 + 1
                headercolumns = 4
                headerwidths = New Single(headercolumns - 1) {}
                ReDim headerdata(i20, headercolumns)

                q = 0

                For i19 = 1 To CashflowLoader.ScheduleLength
                    If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlag(i19, 0).Enabled = True Then
                        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlag(i19, 0).Items(0).Amounts(0) <> 0 Then

                            ' Entries fill columns 1–2 downward first and move to columns 3–4 once
                            ' i20 − 1 entries are placed; the row is q mod (i20 − 1) + 2. Example
                            ' with i20 = 4: q 0, 1, 2 go to rows 2, 3, 4 on the left, and q 3 and
                            ' 4 go to rows 2 and 3 on the right, leaving (4,3) and (4,4) empty and
                            ' white. The tests match the counting loop, so q stays within 2 × (i20
                            ' − 1) and every index fits the grid.
                            If q >= i20 - 1 Then
                                i22 = 3
                            Else
                                i22 = 1
                            End If

                            headerdata((q Mod (i20 - 1)) + 2, i22) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlag(i19, 0).Items(0).Texts(StringTable.TableVersion)
                            headerdata((q Mod (i20 - 1)) + 2, i22 + 1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlag(i19, 0).Items(0).Amounts(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

                            q = q + 1
                        End If
                    End If
                Next
                If q > 0 Then
                    headerdata(1, 1) = StringTable.TextTable189(StringTable.TableVersion).ToUpper
                Else
                    headerdata(1, 1) = StringTable.TextTable360(StringTable.TableVersion)
                End If

                headertable = New PdfPTable(headercolumns)
                headertable.WidthPercentage = 100

                'Set column widths
                For i1 = 1 To headercolumns
                    ' Widths 35, 15, 35 and 15 make each label column more than twice as wide as
                    ' its amount column.
                    Select Case i1
                        Case 1
                            headerwidths(i1 - 1) = 35
                        Case 2
                            headerwidths(i1 - 1) = 15
                        Case 3
                            headerwidths(i1 - 1) = 35
                        Case 4
                            headerwidths(i1 - 1) = 15

                    End Select
                Next

                headertable.SetWidths(headerwidths)

                'Write table rows and cells
                For i2 = 1 To i20
                    For i1 = 1 To headercolumns
                        headercell = New PdfPCell()
                        'For Each format, change properties of the ‘headercell‘
                        'Font is black for all entries in standard
                        headercell.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))

                        'Default font size
                        headercell.Phrase.Font.Size = 8

                        'No borders
                        headercell.BorderWidthTop = 0
                        headercell.BorderWidthLeft = 0
                        headercell.BorderWidthRight = 0
                        headercell.Phrase.Font.Color = BaseColor.BLACK

                        Select Case i2

                            Case 1
                                headercell.Phrase.Font.Size = 10
                                headercell.Phrase.Font.Color = TitleColor
                                headercell.Phrase.Font.SetStyle(Font.BOLD)
                                headercell.PaddingBottom = 5
                                headercell.BackgroundColor = BaseColor.WHITE
                                'Left alignment
                                headercell.HorizontalAlignment = 0

                            Case Else


                                headercell.BackgroundColor = BaseColor.WHITE
                                headercell.HorizontalAlignment = 1

                        End Select
                        Select Case i1

                            Case 1, 3

                                If i2 > 1 Then
                                    headercell.BackgroundColor = HeaderBackground
                                    headercell.Phrase.Font.Color = _textColor
                                End If

                                headercell.HorizontalAlignment = 0
                            Case Else
                                If i2 > 1 Then
                                    headercell.BackgroundColor = BaseColor.WHITE
                                    headercell.HorizontalAlignment = 1

                                End If

                        End Select

                        If headerdata(i2, i1) = String.Empty Then
                            'Empty cells have no background color
                            headercell.BackgroundColor = BaseColor.WHITE
                        End If
                        'Add all cells to table
                        headertable.AddCell(headercell)
                    Next
                Next
                doc.Add(headertable)

            End If


            doc.Add(New Paragraph(StringTable2.GetText(643529776), New Font(Font.TIMES_ROMAN, 10, Font.NORMAL, BaseColor.BLACK)))


            ' jahres vergleiche
            Dim anz1, anzm1, anze, anzpdf As Integer

            anz1 = 1

            ' anzpdf is the comparison table's row count: 11 fixed rows, one more when
            ' fkreditsumme is above 0, and one more when einnahmenwaermeeinspeisung(0) is above 0.
            ' The same two conditions must guard the matching rows in the label column and in each
            ' filled column below; otherwise the rows shift against their labels.
            anzpdf = 12
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkreditsumme > 0 Then
                anzpdf = 12
            Else
                anzpdf = 11
            End If
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0) > 0 Then

                anzpdf = anzpdf + 1

            End If

            ' anze is the column count: the label column plus one for each True flag. Example:
            ' withPreviousPlant and withNewPlant True with the other two False gives 3 columns.
            anze = 1

            If withPreviousPlant = True Then
                anze = anze + 1

            End If
            If withBlankColumnA = True Then
                anze = anze + 1

            End If

            If withNewPlant = True Then
                anze = anze + 1

            End If
            If withBlankColumnB = True Then
                anze = anze + 1

            End If

            ' optx marks columns whose last three rows are shown in green (True) or red (False),
            ' and fett marks columns drawn in bold. Both are indexed by column number, 1 to anze.
            Dim optx(anze) As Boolean
            Dim fett(anze) As Boolean

            headercolumns = anze
            headerwidths = New Single(headercolumns - 1) {}
            ' The grid is indexed 0 to anzpdf by 0 to anze, so row 0 and column 0 stay unused, as
            ' in the other tables.
            headerdata = New String(anzpdf, headercolumns) {}

            ' anzm1 is the row cursor, raised by one before each row, so the first row written is
            ' 1. The label rows come in this order: title, fixed rows, the optional loan row, two
            ' rows that start with a MessageTable086 entry, the optional feed-in row, and three
            ' closing rows. The value columns follow the same order.
            anzm1 = 0
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable172(StringTable.TableVersion).ToUpper
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable045(StringTable.TableVersion)
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable406(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable405(StringTable.TableVersion)
            anzm1 = anzm1 + 1

            ' The label is read from the DetailsForm label at report time. It shows whatever text
            ' that control holds then.
            headerdata(anzm1, 1) = ApplicationHost.GetForms().DetailsForm.LabelEight.Text

            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable052(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable405(StringTable.TableVersion)
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable053(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable405(StringTable.TableVersion)

            ' The loan label builds fkreditsumme, LoanTermMonths and InterestRate into one text,
            ' each with its own format pattern.
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkreditsumme > 0 Then
                anzm1 = anzm1 + 1
                headerdata(anzm1, 1) = StringTable.TextTable173(StringTable.TableVersion) & StringTable2.GetText(643511713) & Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkreditsumme, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetText(643600477) & FormDataStore.Parameters(0).LoanTermMonths & StringTable2.GetText(643529776) & StringTable.TextTable174(StringTable.TableVersion) & StringTable2.GetText(643600477) & Format(FormDataStore.Parameters(0).InterestRate, StringTable2.GetText(643506936)) & StringTable2.GetText(643498663)

            End If

            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringResources.MessageTable086(FormTextLoader.StepCounter) & StringTable.TextTable414(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable413(StringTable.TableVersion)
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringResources.MessageTable086(FormTextLoader.StepCounter) & StringTable.TextTable189(StringTable.TableVersion)
            ' The feed-in label shows FeedInShare times 100 with the catalog Unit, and FeedInYears
            ' minus 1.
            If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0) > 0 Then
                anzm1 = anzm1 + 1
                headerdata(anzm1, 1) = StringTable2.GetText(643507409) & StringTable.TextTable193(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable345(StringTable.TableVersion) & StringTable2.GetText(643511713) & Format(FormDataStore.Parameters(0).FeedInShare * 100, StringTable2.GetText(643506709) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit) & StringTable2.GetText(643600469) & Format(FormDataStore.Parameters(0).FeedInYears - 1, StringTable2.GetText(643507904)) & StringTable2.GetText(643498663)

            End If

            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable138(StringTable.TableVersion)
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = ColumnLabels.ThirdUnits(StringTable.TableVersion)
            anzm1 = anzm1 + 1
            headerdata(anzm1, 1) = StringTable.TextTable100(StringTable.TableVersion)
            ' The withPreviousPlant column is filled before the withNewPlant column. If
            ' withPreviousPlant is False, the withNewPlant column moves into column 2.
            If withPreviousPlant = True Then



                anz1 = anz1 + 1
                ' anz1 moves to the next column, and anzm1 restarts at 0 so that this column's
                ' rows line up with the labels. Most rows of this column stay empty; only the
                ' title, the kosten(11) + kosten(17) row and the two rows before the last one get
                ' values.
                anzm1 = 0
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable008(StringTable.TableVersion)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(11, 0, 0) + CALDEFEN_Anlagen.PreviousPortfolio.kosten(17, 0, 0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty
                If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkreditsumme > 0 Then
                    anzm1 = anzm1 + 1
                    headerdata(anzm1, anz1) = String.Empty
                End If

                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty

                If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0) > 0 Then
                    anzm1 = anzm1 + 1
                    headerdata(anzm1, anz1) = String.Empty
                End If

                ' The previous portfolio's kosten(0, 0, 0) is this column's total, and the next
                ' row divides it by erstes_geschaeftsjahr. Example: 300000 / 240 shows 1250. The
                ' last row, which holds the difference in the withNewPlant column, stays empty
                ' here.
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0) / erstes_geschaeftsjahr, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = String.Empty

            End If
            If withNewPlant = True Then


                anz1 = anz1 + 1
                anzm1 = 0
                ' fett makes every cell of this column bold in the cell loop below.
                fett(anz1) = True
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = StringTable.TextTable134(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable008(StringTable.TableVersion)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest(0) + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).Volume + FormDataStore.Parameters(0).RunTimeSeconds, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremdgesamt + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).stromerzeuger_brennstoffkosten(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                ' This row repeats the previous system's kosten(11) + kosten(17), the same value
                ' as in the withPreviousPlant column.
                headerdata(anzm1, anz1) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(11, 0, 0) + CALDEFEN_Anlagen.PreviousPortfolio.kosten(17, 0, 0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummeinstandgesamt, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummegeneralgesamt, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkreditsumme > 0 Then
                    anzm1 = anzm1 + 1
                    headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkosten(0) - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).feinnahmen(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                End If

                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).kaeltegutschrift, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zuschlaggesamt, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

                If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0) > 0 Then
                    anzm1 = anzm1 + 1
                    headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einnahmenwaermeeinspeisung(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                End If

                anzm1 = anzm1 + 1
                ' The total is kostengesamt plus fkosten(0) minus feinnahmen(0), and the next row
                ' divides the same total by erstes_geschaeftsjahr. Example: 250000 + 12000 − 2000
                ' = 260000, and 260000 / 240 ≈ 1083.3.
                headerdata(anzm1, anz1) = Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostengesamt + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkosten(0) - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).feinnahmen(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                anzm1 = anzm1 + 1
                headerdata(anzm1, anz1) = Format((MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostengesamt + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkosten(0) - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).feinnahmen(0)) / erstes_geschaeftsjahr, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

                anzm1 = anzm1 + 1
                ' The last row is the previous portfolio's kosten(0, 0, 0) minus this column's
                ' total. Example: 300000 − 260000 = 40000, which is above 0, so optx marks this
                ' column True and its last three rows turn green. A result of 0 or below gives
                ' red.
                headerdata(anzm1, anz1) = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0) - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostengesamt - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkosten(0) + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).feinnahmen(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

                If (CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0) - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostengesamt - MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fkosten(0) + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).feinnahmen(0)) > 0 Then
                    optx(anz1) = True
                Else

                    optx(anz1) = False

                End If
            End If

            headertable = New PdfPTable(headercolumns)
            headertable.WidthPercentage = 100

            'Set column widths
            For i1 = 1 To headercolumns

                ' Column 1 takes 35 of 100, and the other columns share the remaining 65 equally.
                ' Example: 3 columns give 35, 32.5 and 32.5. With a single column, Case Else is
                ' never reached, so the division by headercolumns − 1 does not run.
                Select Case i1

                    Case 1
                        headerwidths(i1 - 1) = 35
                    Case Else
                        headerwidths(i1 - 1) = 65 / (headercolumns - 1)

                End Select
            Next

            headertable.SetWidths(headerwidths)
            Dim lf As PdfPCell

            ' Rows run to anzpdf and columns to anze, so each row and column of the grid is output
            ' once, including the empty ones.
            For i2 = 1 To anzpdf
                For i1 = 1 To headercolumns

                    lf = New PdfPCell()

                    'For Each format, change properties of the ‘headercell‘
                    'Font is black for all entries in standard

                    lf.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))

                    'Default font size
                    lf.Phrase.Font.Size = 8

                    'No borders
                    lf.BorderWidthTop = 0
                    lf.BorderWidthLeft = 0
                    lf.BorderWidthRight = 0


                    'Standard font color: Black
                    lf.Phrase.Font.Color = BaseColor.BLACK

                    ' Row 1 is the column heading row: column 1 gets the bold title, and the other
                    ' columns are shaded with middle vertical alignment. Value cells from row 2 on
                    ' are white and right-aligned (2).
                    Select Case i2

                        Case 1
                            If i1 = 1 Then
                                lf.Phrase.Font.Size = 10
                                lf.Phrase.Font.Color = TitleColor
                                lf.Phrase.Font.SetStyle(Font.BOLD)
                                lf.VerticalAlignment = 4
                                lf.BackgroundColor = BaseColor.WHITE
                                'Left alignment
                                lf.HorizontalAlignment = 0
                                lf.PaddingBottom = 5
                            Else
                                lf.BackgroundColor = HeaderBackground
                                lf.HorizontalAlignment = 1
                                lf.VerticalAlignment = 5
                                lf.Phrase.Font.Color = BaseColor.BLACK
                            End If

                        Case Else

                            If i1 > 1 Then
                                lf.BackgroundColor = BaseColor.WHITE
                                lf.HorizontalAlignment = 2
                            End If

                    End Select


                    ' From row 2 on, column 1 is the shaded label column and is always
                    ' left-aligned. The value columns are right-aligned in every row, which also
                    ' replaces the centered alignment set for their heading.
                    Select Case i1
                        Case 1
                            If i2 > 1 Then
                                lf.BackgroundColor = HeaderBackground
                                lf.Phrase.Font.Color = _textColor
                            End If

                            lf.HorizontalAlignment = 0


                        Case Else

                            ' In the value columns, rows 2 to anzpdf − 3 are plain white. The last
                            ' three rows (total, divided total and difference) take the optx
                            ' color, but only from column 3 on. When withPreviousPlant is False,
                            ' the withNewPlant column sits in column 2 and stays black.
                            If i2 > 1 And i2 < anzpdf - 2 Then
                                lf.BackgroundColor = BaseColor.WHITE
                            ElseIf i2 > 1 Then
                                If i1 > 2 Then
                                    If optx(i1) = False Then
                                        lf.Phrase.Font.Color = CType(RedColor, BaseColor)
                                    ElseIf optx(i1) = True Then
                                        lf.Phrase.Font.Color = CType(GreenColor, BaseColor)
                                    End If
                                End If
                            Else
                                lf.BackgroundColor = HeaderBackground
                            End If

                            lf.HorizontalAlignment = 2

                    End Select


                    ' Empty cells end up white here, including every cell of columns that no flag
                    ' branch filled.
                    If headerdata(i2, i1) = String.Empty Then



                        lf.BackgroundColor = BaseColor.WHITE

                    End If

                    ' Bold is applied last, after every color change, so it covers both the plain
                    ' rows and the colored rows of a fett column.
                    If fett(i1) = True Then
                        lf.Phrase.Font.SetStyle(Font.BOLD)
                    End If

                    'Add all cells to table

                    headertable.AddCell(lf)

                Next

            Next

            doc.Add(headertable)

            ' nanf is subtracted from the list view's item count to get the number passed to
            ' BuildPriceBarChart. It is 2 when BoilerPlantReport.IsSecondOptionSet, plus 1 if any
            ' interner_zinsfuss entry from 1 to StatusCode is not zero. Exit For stops at the
            ' first such entry, so that part adds at most 1. Example: 25 items, the option set and
            ' a non-zero entry give 22.
            Dim nanf, i13 As Integer
            If BoilerPlantReport.IsSecondOptionSet = True Then
                nanf = 2
            Else
                nanf = 0
            End If

            For i13 = 1 To Utilities2.StatusCode
                If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(i13) <> 0 Then
                    nanf = nanf + 1
                    Exit For
                End If
            Next

            ' CByte throws an OverflowException when the year count minus nanf is below 0 or above
            ' 255. That exception ends up in the Catch below, and the PDF is closed with only the
            ' content added so far.
            ChartRenderer.BuildPriceBarChart(CByte(ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items.Count - nanf), ApplicationHost.GetForms().ChartForm.CostChart)

            ' The chart control belongs to ChartForm and is resized here to 3000 by 600 pixels.
            ' These settings stay on the form's control after the method ends; setting chrt3 to
            ' Nothing later only drops the local reference.
            Dim chrt3 As Chart = ApplicationHost.GetForms().ChartForm.CostChart
            chrt3.Width = 3000
            chrt3.Height = 600
            chrt3.AntiAliasing = AntiAliasingStyles.None

            ' The large font sizes (40, 32, 24 and 18) fit the 3000-pixel bitmap, which is shrunk
            ' by a factor of 5 to 600 points wide in the PDF. Anti-aliasing is turned off for the
            ' saved image.
            chrt3.Titles(0).Font = New System.Drawing.Font(StringTable2.GetText(643600894), 40, System.Drawing.FontStyle.Regular)
            chrt3.Series(0).Font = New System.Drawing.Font(StringTable2.GetText(643600894), 18, System.Drawing.FontStyle.Bold)

            chrt3.ChartAreas(0).AxisX.TitleFont = New System.Drawing.Font(StringTable2.GetText(643600894), 32, System.Drawing.FontStyle.Regular)

            chrt3.ChartAreas(0).AxisY.TitleFont = New System.Drawing.Font(StringTable2.GetText(643600894), 32, System.Drawing.FontStyle.Regular)

            chrt3.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable2.GetText(643600894), 24, System.Drawing.FontStyle.Regular)

            chrt3.ChartAreas(0).AxisY.LabelStyle.Font = New System.Drawing.Font(StringTable2.GetText(643600894), 24, System.Drawing.FontStyle.Regular)

            chrt3.ChartAreas(0).AxisY.LabelStyle.Format = StringTable2.GetText(643530951)

            chrt3.Titles(0).Text = StringTable.TextTable059(StringTable.TableVersion)

            Dim i17 As Integer
            For i17 = 0 To chrt3.Series(0).Points.Count - 1

                ' Points colored Color.Red or Color.Green are given the report's RedColor or
                ' GreenColor instead, converted through ARGB. System.Drawing.Color equality also
                ' checks whether a color is a named one, so a point with the same ARGB that was
                ' not set as the named color is left unchanged.
                If chrt3.Series(0).Points(i17).Color = System.Drawing.Color.Red Then
                    chrt3.Series(0).Points(i17).Color = System.Drawing.Color.FromArgb(CType(RedColor, BaseColor).ToArgb())
                End If

                If chrt3.Series(0).Points(i17).Color = System.Drawing.Color.Green Then
                    chrt3.Series(0).Points(i17).Color = System.Drawing.Color.FromArgb(CType(GreenColor, BaseColor).ToArgb())
                End If

            Next

            ' The PNG at ChartImagePath carries the chart into the PDF, so it must be saved before
            ' Image.GetInstance reads it from that path.
            chrt3.SaveImage(ChartImagePath, System.Drawing.Imaging.ImageFormat.Png)

            chrt3 = Nothing

            Dim j8 As Image = Image.GetInstance(ChartImagePath)

            ' ScaleToFit(600, 120) keeps the 5:1 ratio of the 3000 × 600 bitmap, and Alignment 1
            ' centers the image.
            j8.ScaleToFit(600, 120)
            j8.Alignment = 1
            doc.Add(j8)

            bodyrows = 1
            headercolumns = 1
            headerwidths = New Single(headercolumns - 1) {}
            ReDim headerdata(bodyrows, headercolumns)
            Dim lv As PdfPCell

            ' The closing note is one full-width cell that holds two StringTable texts joined
            ' together, in 7-pt black type, centered. Unlike the other tables, this cell keeps its
            ' default borders.
            headerdata(1, 1) = StringTable.TextTable125(StringTable.TableVersion) & StringTable.TextTable127(StringTable.TableVersion)

            headertable = New PdfPTable(headercolumns)
            headertable.WidthPercentage = 100

            'Set column widths
            For i1 = 1 To headercolumns

                If i1 = 1 Then
                    headerwidths(i1 - 1) = 100
                End If

            Next

            headertable.SetWidths(headerwidths)

            For i2 = 1 To bodyrows
                For i1 = 1 To headercolumns

                    lv = New PdfPCell()
                    lv.Phrase = New Phrase(headerdata(i2, i1), New Font(RegularFont, CellFontSize, Font.NORMAL, BaseColor.BLACK))
                    lv.Phrase.Font.Size = 7
                    lv.Phrase.Font.Color = BaseColor.BLACK
                    lv.BackgroundColor = BaseColor.WHITE
                    lv.HorizontalAlignment = 1
                    headertable.AddCell(lv)

                Next

            Next

            doc.Add(headertable)
            ' Closing the document writes the remaining PDF structures, and with the writer's
            ' default setting it also closes fs. BackupReportFile runs only after that, so it
            ' works on the finished file.
            doc.Close()
            BackupReportFile()

        Catch de As Exception

            ' Closing can itself throw if the document is in a broken state. That second exception
            ' is swallowed so that fs.Close still runs and releases the file; the partly written
            ' file stays on disk.
            Try
                If doc.IsOpen() Then doc.Close()
            Catch
            End Try
            fs.Close()

            ' The exception's message is shown first, then a critical box with a StringResources
            ' message, titled with the main form's text. Nothing is rethrown, and the method
            ' returns normally after the two boxes.
            MsgBox(de.Message)
            MsgBox(StringResources.MessageTable090(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)

        End Try
    End Sub


End Module
