' Writes a landscape A4 PDF that copies the rows and columns of the details form's second list
' view into a table, split over up to three pages. Each page gets the same furniture through the
' writer's direct content: logo, two rules, header labels, a page-number line and footer texts.
' After that come a title, a section heading and a PdfPTable built from a 1-based string grid
' filled from the list view. PageCount is only read here, and CurrentPage is only incremented, so
' both must be set by the caller before GenerateReport2 runs; the finished file is then backed up.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module InstallationReportWriter
    'pdf
    Dim PageCount As Integer

    ''' <summary>
    ''' Builds the PDF in order: open, draw the furniture for page 1, then title, heading and up to
    ''' the first 12 columns. For more than 12 columns it adds a page with up to 12 more grid
    ''' columns (the label plus columns 13 to 23). For more than 23 it adds a third page with the
    ''' label and all remaining columns.
    ''' </summary>
    Public Sub GenerateReport2()
        ' FileMode.Create replaces any existing file at OutputPath, and FileShare.None keeps other
        ' handles out while writing. The stream opens before Try, so a failure here leaves nothing
        ' to dispose.
        Dim ziel As New FileStream(OutputPath, FileMode.Create, FileAccess.Write, FileShare.None)
        Try
        ' Rotate swaps A4's width and height, giving a landscape page about 842 by 595 points that
        ' the fixed x values up to 805 rely on.
        Dim dokument As New Document(PageSize.A4.Rotate) 'hier A4 quer
        ' The writer must be bound to the document before Open so that the direct content used
        ' below draws on its pages.
        Dim Schreiber As PdfWriter = PdfWriter.GetInstance(dokument, ziel)
        dokument.Open()
        dokument.NewPage()
        '################################################################################ logo einfügen
        Dim bild As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(AppDomain.CurrentDomain.BaseDirectory & LogoFileName) 'logo Instanzieren
        ' ScaleToFit keeps the aspect ratio, so the logo ends up at most 150 points wide and 62
        ' high.
        bild.ScaleToFit(150, 62) 'größe anpassen
        bild.Alignment = 0 'LINKS 0 MITTE 1 RECHTS 2
        ' Absolute positions count from the bottom-left corner, so y 510 puts the logo near the
        ' top of the 595-point-high page.
        bild.SetAbsolutePosition(35, 510) '(x,y)
        dokument.Add(bild) 'logo setzen
        '############################################################################# logo setzen ende
        '#################################################################### linie 1 über Kopfzeile setzen
        Dim cbm As PdfContentByte
        ' Each of the five content-byte variables in this method takes the writer's DirectContent;
        ' the continuation pages reuse them after NewPage instead of fetching it again.
        cbm = Schreiber.DirectContent
        cbm.SetLineWidth(1.0F) 'linie dicke in pt
        ' MoveTo and LineTo only build the path; nothing appears until Stroke is called.
        cbm.MoveTo(35, UpperLineY) 'ziehe linie von
        cbm.LineTo(805, UpperLineY) 'bis

        cbm.Stroke()
        '#################################################################### linie 2 unter Kopfzeile setzen
        Dim cbl As PdfContentByte
        cbl = Schreiber.DirectContent
        cbl.SetLineWidth(1.0F) 'linie dicke in pt
        ' This lower rule starts at x 30, while the upper one starts at 35; both end at x 805.
        cbl.MoveTo(30, LowerLineY) 'ziehe linie von
        cbl.LineTo(805, LowerLineY) 'bis

        cbl.Stroke()


        Dim cbo As PdfContentByte 'kopftext setzen
        cbo = Schreiber.DirectContent
        ' Direct text must sit between BeginText and EndText, and the font has to be set before
        ' ShowText.
        cbo.BeginText()
        cbo.SetTextMatrix(HeaderX, HeaderY)
        cbo.SetFontAndSize(TextBaseFont, TextFontSize)
        cbo.ShowText(ExportPrimaryLabel)
        ' The second label gets its own text matrix, so its line starts from HeaderSubX/HeaderSubY
        ' rather than from the end of the first label.
        cbo.SetTextMatrix(HeaderSubX, HeaderSubY)
        cbo.NewlineShowText(ExportSecondaryLabel)
        cbo.EndText()
        Dim cb As PdfContentByte 'seiten numerierung einfügen
        cb = Schreiber.DirectContent
        cb.BeginText()
        cb.SetTextMatrix(FooterInfoX, FooterInfoY)
        cb.SetFontAndSize(TextBaseFont, TextFontSize)
        cb.ShowText(DocumentTitle)
        cb.SetTextMatrix(InfoSubX, InfoSubY)
        ' With CurrentPage 1 and PageCount 3 this gives "1 von 3"; PageNumberText is shared module
        ' state that each page overwrites.
        PageNumberText = CurrentPage & " von " & PageCount
        cb.NewlineShowText(PageNumberText)
        cb.EndText()
        Dim cbf As PdfContentByte 'fusstext setzen
        cbf = Schreiber.DirectContent
        cbf.BeginText()
        cbf.SetTextMatrix(FooterLeftX, FooterLeftY)
        cbf.SetFontAndSize(TextBaseFont, TextFontSize)
        cbf.ShowText(FooterLeftText)
        cbf.SetTextMatrix(FooterRightX, FooterRightY)
        cbf.NewlineShowText(FooterRightText)
        cbf.EndText()
        ' The title uses the name of element 0 of einzelmodule for the entry at
        ' PlantAnalysis.SelectedPlantIndex. The same title is repeated on each continuation page.
        dokument.Add(New Paragraph("Übersicht " & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New iTextSharp.text.Font(BoldFont, TitleFontSize, 1, TitleColor))) '(Text,schrift,schriftgrösse fett=1,farbe
        ' The two blank paragraphs serve as vertical spacing between the title and the section
        ' heading.
        dokument.Add(New Paragraph(" "))
        dokument.Add(New Paragraph(" "))
        Dim k1 As Integer
        Dim N As String
        ' N is the status word appended to every section heading: StatusCode 1 selects entry 037,
        ' any other value entry 038, both for the current TableVersion.
        If Utilities2.StatusCode = 1 Then
            N = StringTable.TextTable037(StringTable.TableVersion)
        Else
            N = StringTable.TextTable038(StringTable.TableVersion)
        End If
        ' zei counts grid rows, and row 1 is reserved for the column headers: 5 list items give
        ' zei 6.
        Dim zei As Integer = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items.Count + 1 'eine zeile mehr für die überschrift
        ' The column count k1 decides the split: up to 12 columns fit on this page, otherwise this
        ' page takes 12 and the blocks below take the rest.
        k1 = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count

        Dim spa As Integer

        ' The heading suffix depends on the column count: none for up to 12 columns, " - I" for 13
        ' to 23, " - II" above 23. The whole heading is upper-cased.
        If k1 <= 12 Then
            dokument.Add(New Paragraph((StringTable.TextTable219(StringTable.TableVersion) & " " & StringTable.TextTable121(StringTable.TableVersion) & " " & SectionNumber & " " & N).ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
            ' spa is the table width for this page; here it is every column of the list view.
            spa = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count
        ElseIf k1 <= 23 Then
            dokument.Add(New Paragraph((StringTable.TextTable219(StringTable.TableVersion) & " " & StringTable.TextTable121(StringTable.TableVersion) & " " & SectionNumber & " " & N & " - I").ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
            ' Only the first 12 columns go on this page; columns 13 onward are shown by the
            ' continuation blocks.
            spa = 12
        Else
            dokument.Add(New Paragraph((StringTable.TextTable219(StringTable.TableVersion) & " " & StringTable.TextTable121(StringTable.TableVersion) & " " & SectionNumber & " " & N & " - II").ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
            spa = 12
        End If
        dokument.Add(New Paragraph(" "))
        ' VB array bounds are upper bounds, so nec spans 0..zei by 0..spa; row 0 and column 0 stay
        ' unused and the grid is read 1-based.
        Dim nec(zei, spa) As String
        ' Grid row 1 holds the headers, and grid row c (c of 2 or more) holds list item c-2.
        For c = 1 To zei
            For b = 1 To spa


                If c = 1 Then
                    nec(1, b) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns(b - 1).Text
                Else
                    Select Case b
                        Case 1
                            ' Grid column 1 holds the item's own Text, which becomes the row
                            ' label.
                            nec(c, b) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).Text
                        Case Else
                            ' SubItems(0) of a ListViewItem is the item itself, so SubItems(b-1)
                            ' lines up with column header b-1. Items with fewer subitems leave
                            ' that grid cell as Nothing.
                            If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).SubItems.Count >= b Then
                                nec(c, b) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).SubItems(b - 1).Text
                            End If
                    End Select
                End If
            Next
        Next
        ' The table has exactly spa columns and is filled row by row. The loops below add zei
        ' times spa cells, so every row is complete.
        Dim tab As New PdfPTable(spa)
        tab.WidthPercentage = 100
        ' tf holds spa relative widths: 25 for the label column and 7.5 for each other. With 12
        ' columns the total is 25 + 11 × 7.5 = 107.5, so the label takes about 23 percent of the
        ' width.
        Dim tf(spa - 1) As Single
        For b = 1 To spa
            Select Case b
                Case 1
                    tf(b - 1) = 25
                Case Else
                    tf(b - 1) = 7.5
            End Select
        Next
        tab.SetWidths(tf)
        ' Blanks the top-left header cell so the label column has no heading; each continuation
        ' table does the same.
        nec(1, 1) = ""
        For c = 1 To zei
            For b = 1 To spa
                Dim cell As New PdfPCell
                ' The font is built at CellFontSize, but the next line sets the phrase's font to
                ' 8, so every cell prints at 8 points.
                cell.Phrase = New Phrase(nec(c, b), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                cell.Phrase.Font.Size = 8
                ' Only the bottom border keeps its default width, which gives a horizontal rule
                ' under each row.
                cell.BorderWidthTop = 0
                cell.BorderWidthLeft = 0
                cell.BorderWidthRight = 0
                ' Styling runs in two passes, with the column pass overriding the row pass. Header
                ' cells get the header background and right alignment, and data cells white and
                ' right alignment. Column 1 then becomes header-coloured and left-aligned.
                Select Case c
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                        cell.HorizontalAlignment = 2
                    Case Else
                        cell.BackgroundColor = BaseColor.WHITE
                        cell.HorizontalAlignment = 2
                End Select
                Select Case b
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                        cell.HorizontalAlignment = 0
                        ' The top-left corner undoes the column-1 background: it is white with 5
                        ' points of bottom padding.
                        If c = 1 Then
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.PaddingBottom = 5
                            cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                        End If
                End Select
                tab.AddCell(cell)
            Next
        Next
        ' Page furniture and CurrentPage are handled only for pages this method starts with
        ' NewPage.
        dokument.Add(tab)

        ' ende
        If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count > 12 Then
            '################################################################ page setzen
            CurrentPage = CurrentPage + 1 'pagezähler um ein erhöhen
            ' CurrentPage was raised just before, so the page text drawn below shows the new
            ' number. Drawing after NewPage puts the furniture on the new page.
            dokument.NewPage()
            '################################################################################ logo einfügen
            bild.ScaleToFit(150, 62) 'größe anpassen
            bild.Alignment = 0 'LINKS 0 MITTE 1 RECHTS 2
            bild.SetAbsolutePosition(35, 510) '(x,y)
            ' The same Image instance is added again, with the same size and position as on page
            ' 1.
            dokument.Add(bild) 'logo setzen
            '############################################################################# logo setzen ende
            '#################################################################### linie 1 über Kopfzeile setzen
            cbm.SetLineWidth(1.0F) 'linie dicke in pt
            ' The variables from page 1 are reused to draw the same two rules on this page.
            cbm.MoveTo(35, UpperLineY) 'ziehe linie von
            cbm.LineTo(805, UpperLineY) 'bis

            cbm.Stroke()
            '#################################################################### linie 2 unter Kopfzeile setzen
            cbl.SetLineWidth(1.0F) 'linie dicke in pt
            cbl.MoveTo(30, LowerLineY) 'ziehe linie von
            cbl.LineTo(805, LowerLineY) 'bis

            cbl.Stroke()

            cbo.BeginText() 'kopftext setzen
            cbo.SetTextMatrix(HeaderX, HeaderY)
            cbo.SetFontAndSize(TextBaseFont, TextFontSize)
            cbo.ShowText(ExportPrimaryLabel)
            cbo.SetTextMatrix(HeaderSubX, HeaderSubY)
            cbo.NewlineShowText(ExportSecondaryLabel)
            cbo.EndText()
            cb.BeginText() 'Seitennummerierung einsetzen
            cb.SetTextMatrix(FooterInfoX, FooterInfoY)
            cb.SetFontAndSize(TextBaseFont, TextFontSize)
            cb.ShowText(DocumentTitle)
            cb.SetTextMatrix(InfoSubX, InfoSubY)
            ' If page 1 was numbered 1, this page shows "2 von " followed by PageCount.
            PageNumberText = CurrentPage & " von " & PageCount
            cb.NewlineShowText(PageNumberText)
            cb.EndText()
            cbf.BeginText() 'fusstext setzen
            cbf.SetTextMatrix(FooterLeftX, FooterLeftY)
            cbf.SetFontAndSize(TextBaseFont, TextFontSize)
            cbf.ShowText(FooterLeftText)
            cbf.SetTextMatrix(FooterRightX, FooterRightY)
            cbf.NewlineShowText(FooterRightText)
            cbf.EndText()

            '#################################################################################################
            dokument.Add(New Paragraph("Übersicht " & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New iTextSharp.text.Font(BoldFont, TitleFontSize, 1, TitleColor))) '(Text,schrift,schriftgrösse fett=1,farbe
            dokument.Add(New Paragraph(" "))
            dokument.Add(New Paragraph(" "))

            ' "FORTSETZUNG" is used when the remaining columns all fit on this page (13 to 23
            ' columns in total). "FORTSETZUNG1" is used when a third page follows.
            If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count <= 23 Then

                dokument.Add(New Paragraph((StringTable.TextTable219(StringTable.TableVersion) & " " & StringTable.TextTable121(StringTable.TableVersion) & " " & SectionNumber & " " & N & " FORTSETZUNG").ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))
            Else
                dokument.Add(New Paragraph((StringTable.TextTable219(StringTable.TableVersion) & " " & StringTable.TextTable121(StringTable.TableVersion) & " " & SectionNumber & " " & N & " FORTSETZUNG1").ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))

            End If

            ' spa is the remaining columns plus one for the repeated label column, capped at 12.
            ' For example, 20 columns give 9, and 30 columns give 19, capped to 12.
            spa = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count - 12 + 1
            spa = Math.Min(spa, 12)
            dokument.Add(New Paragraph(" "))
            ' ReDim without Preserve discards the first page's grid and starts empty at the new
            ' width.
            ReDim nec(zei, spa)
            For c = 1 To zei
                ' b walks 1-based column numbers 12 to 11+spa, and b-11 maps them to grid columns
                ' 1..spa. Slot 12 carries only the item label, so data starts at column 13. With
                ' 20 columns, b runs 12..20 and shows the label plus columns 13 to 20.
                For b = 12 To 11 + spa


                    If c = 1 Then
                        If b > 12 Then
                            nec(1, b - 11) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns(b - 1).Text
                        End If
                    Else
                        Select Case b
                            Case 12
                                ' The item label is repeated in the first column so each row stays
                                ' identifiable on this page.
                                nec(c, b - 11) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).Text
                            Case Else
                                ' The same subitem-count guard as on page 1 applies, using the
                                ' absolute column number b.
                                If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).SubItems.Count >= b Then
                                    nec(c, b - 11) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).SubItems(b - 1).Text
                                End If
                        End Select
                    End If
                Next
            Next
            ' This table uses the same width scheme as page 1: 25 for the label column and 7.5 for
            ' each of the rest.
            Dim tab2 As New PdfPTable(spa)
            tab2.WidthPercentage = 100
            Dim tf1(spa - 1) As Single
            For b = 1 To spa
                Select Case b
                    Case 1
                        tf1(b - 1) = 25
                    Case Else
                        tf1(b - 1) = 7.5
                End Select
            Next
            tab2.SetWidths(tf1)
            nec(1, 1) = ""


            For c = 1 To zei
                For b = 1 To spa
                    Dim cell As New PdfPCell
                    cell.Phrase = New Phrase(nec(c, b), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                    cell.Phrase.Font.Size = 8
                    cell.BorderWidthTop = 0
                    cell.BorderWidthLeft = 0
                    cell.BorderWidthRight = 0
                    Select Case c
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                            cell.HorizontalAlignment = 2
                        Case Else
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.HorizontalAlignment = 2
                    End Select
                    Select Case b
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                            cell.HorizontalAlignment = 0
                            If c = 1 Then
                                cell.BackgroundColor = BaseColor.WHITE
                                cell.PaddingBottom = 5
                                cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                            End If
                    End Select
                    tab2.AddCell(cell)
                Next
            Next
            dokument.Add(tab2)

        End If

        ' This block runs after the second one, which always ran as well because 23 is greater
        ' than 12.
        If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count > 23 Then
            '################################################################ page setzen
            CurrentPage = CurrentPage + 1 'pagezähler um ein erhöhen
            dokument.NewPage()
            '################################################################################ logo einfügen
            bild.ScaleToFit(150, 62) 'größe anpassen
            bild.Alignment = 0 'LINKS 0 MITTE 1 RECHTS 2
            bild.SetAbsolutePosition(35, 510) '(x,y)
            dokument.Add(bild) 'logo setzen
            '############################################################################# logo setzen ende
            '#################################################################### linie 1 über Kopfzeile setzen
            cbm.SetLineWidth(1.0F) 'linie dicke in pt
            cbm.MoveTo(35, UpperLineY) 'ziehe linie von
            cbm.LineTo(805, UpperLineY) 'bis

            cbm.Stroke()
            '#################################################################### linie 2 unter Kopfzeile setzen
            cbl.SetLineWidth(1.0F) 'linie dicke in pt
            cbl.MoveTo(30, LowerLineY) 'ziehe linie von
            cbl.LineTo(805, LowerLineY) 'bis

            cbl.Stroke()
            cbo.BeginText() 'kopftext setzen
            cbo.SetTextMatrix(HeaderX, HeaderY)
            cbo.SetFontAndSize(TextBaseFont, TextFontSize)
            cbo.ShowText(ExportPrimaryLabel)
            cbo.SetTextMatrix(HeaderSubX, HeaderSubY)
            cbo.NewlineShowText(ExportSecondaryLabel)
            cbo.EndText()
            cb.BeginText() 'Seitennummerierung einsetzen
            cb.SetTextMatrix(FooterInfoX, FooterInfoY)
            cb.SetFontAndSize(TextBaseFont, TextFontSize)
            cb.ShowText(DocumentTitle)
            cb.SetTextMatrix(InfoSubX, InfoSubY)
            PageNumberText = CurrentPage & " von " & PageCount
            cb.NewlineShowText(PageNumberText)
            cb.EndText()
            cbf.BeginText() 'fusstext setzen
            cbf.SetTextMatrix(FooterLeftX, FooterLeftY)
            cbf.SetFontAndSize(TextBaseFont, TextFontSize)
            cbf.ShowText(FooterLeftText)
            cbf.SetTextMatrix(FooterRightX, FooterRightY)
            cbf.NewlineShowText(FooterRightText)
            cbf.EndText()
            '#################################################################################################
            dokument.Add(New Paragraph("Übersicht " & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New iTextSharp.text.Font(BoldFont, TitleFontSize, 1, TitleColor))) '(Text,schrift,schriftgrösse fett=1,farbe
            dokument.Add(New Paragraph(" "))
            dokument.Add(New Paragraph(" "))
            ' Only the "FORTSETZUNG2" suffix exists here, because no page follows this one.
            dokument.Add(New Paragraph((StringTable.TextTable219(StringTable.TableVersion) & " " & StringTable.TextTable121(StringTable.TableVersion) & " " & SectionNumber & " " & N & " FORTSETZUNG2").ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, iTextSharp.text.BaseColor.BLACK)))

            ' There is no cap here, so every column from 24 on lands on this page plus the label
            ' column. For example, 30 columns give spa 8.
            spa = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count - 23 + 1

            dokument.Add(New Paragraph(" "))
            ReDim nec(zei, spa)
            For c = 1 To zei
                ' b runs from 23 to the column count, and b-22 maps slot 23 to grid column 1. With
                ' 30 columns, b from 24 to 30 reads Columns(23)..Columns(29), which are columns 24
                ' to 30, into grid columns 2 to 8.
                For b = 23 To ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns.Count


                    If c = 1 Then
                        ' Slot 23 is skipped in the header row, so the label column's heading
                        ' stays empty, as on the other pages.
                        If b > 23 Then
                            nec(1, b - 22) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Columns(b - 1).Text
                        End If
                    Else
                        Select Case b
                            Case 23
                                ' Slot 23 carries the item label, the same way slot 12 did on the
                                ' second page.
                                nec(c, b - 22) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).Text
                            Case Else
                                If ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).SubItems.Count >= b Then
                                    nec(c, b - 22) = ApplicationHost.GetForms().DetailsForm.ListViewTwo.Items(c - 2).SubItems(b - 1).Text
                                End If
                        End Select
                    End If
                Next
            Next
            Dim tab4 As New PdfPTable(spa)
            tab4.WidthPercentage = 100
            ' This page's widths follow the same 25 and 7.5 scheme, so a very wide list gives
            ' narrow data columns.
            Dim tf3(spa - 1) As Single
            For b = 1 To spa
                Select Case b
                    Case 1
                        tf3(b - 1) = 25
                    Case Else
                        tf3(b - 1) = 7.5
                End Select
            Next
            tab4.SetWidths(tf3)
            ' Clears the top-left header cell, as on the earlier tables.
            nec(1, 1) = ""
            For c = 1 To zei
                For b = 1 To spa
                    Dim cell As New PdfPCell
                    cell.Phrase = New Phrase(nec(c, b), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                    cell.Phrase.Font.Size = 8
                    cell.BorderWidthTop = 0
                    cell.BorderWidthLeft = 0
                    cell.BorderWidthRight = 0
                    Select Case c
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                            cell.HorizontalAlignment = 2
                        Case Else
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.HorizontalAlignment = 2
                    End Select
                    Select Case b
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                            cell.HorizontalAlignment = 0
                            If c = 1 Then
                                cell.BackgroundColor = BaseColor.WHITE
                                cell.PaddingBottom = 5
                                cell.Phrase.Font.Color = iTextSharp.text.BaseColor.BLACK
                            End If
                    End Select
                    tab4.AddCell(cell)
                Next
            Next
            dokument.Add(tab4)

            ' ende

        End If
        '###############################################################################################################################################
        dokument.Close()
        Finally
            ' Finally releases the file handle whether or not building the PDF throws.
            ' dokument.Close runs only when the Try block gets that far.
            ziel.Dispose()
        End Try
        ' This line is reached only when the Try block finished without an exception; otherwise
        ' the exception leaves through Finally first. By this point the stream is already
        ' disposed.
        BackupReportFile()

    End Sub

End Module
