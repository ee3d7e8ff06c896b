' Renders the rows of a WinForms ListView into a landscape A4 PDF at OutputPath, splitting wide
' lists across up to three pages of columns. ExportListViewToPdf draws each page's frame first:
' logo, two horizontal rules, header text, and footer text with a page label built from
' CurrentPage and TotalPages. It then adds a title and a section heading, copies the list into a
' 1-based string grid, and turns that grid into a PdfPTable. CurrentPage must hold the first
' page's number before the call, and it is advanced once per extra page. The stream is released
' whatever happens, but BackupReportFile runs only after the PDF has been closed without an
' exception.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module InstallationReportWriter
    ''' <summary>
    ''' Denominator of the page label written in every footer; this file only reads it.
    ''' </summary>
    Dim TotalPages As Integer

    ''' <summary>
    ''' firstColumnWidth is a relative weight, not points. Up to 13 list columns give one page, 14
    ''' to 25 give a second page, and more than 25 give a third page that takes all remaining
    ''' columns with no cap.
    ''' </summary>
    Public Sub ExportListViewToPdf(sourceList As ListView, caption As String, firstColumnWidth As Integer)
        ' Opened before the Try, so a failing constructor leaves nothing to dispose;
        ' FileMode.Create truncates any existing file at OutputPath.
        Dim outStream As New FileStream(OutputPath, FileMode.Create, FileAccess.Write, FileShare.None)
        Try
        ' A4 rotated to landscape is 842 by 595 points, so y 510 puts the logo near the top and x
        ' 805 ends the rules near the right edge.
        Dim pdfDocument As New Document(PageSize.A4.Rotate())
        Dim writer As PdfWriter = PdfWriter.GetInstance(pdfDocument, outStream)
        pdfDocument.Open()
        pdfDocument.NewPage()
        ' The logo is resolved against the application base directory; the same Image object is
        ' added again on each extra page.
        Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(AppDomain.CurrentDomain.BaseDirectory + LogoFileName)
        logo.ScaleToFit(150, 62)
        logo.Alignment = 0
        ' Absolute positioning keeps the logo out of the normal flow, so the paragraphs added
        ' later are not pushed down by it.
        logo.SetAbsolutePosition(35, 510)
        pdfDocument.Add(logo)

        ' Direct content is drawn at fixed coordinates on the current page, independent of the
        ' paragraphs and tables added to pdfDocument. The cb, cb1, cb3, cb4 and cb5 references are
        ' reused to draw the same frame after each later NewPage.
        Dim cb As PdfContentByte = writer.DirectContent
        cb.SetLineWidth(1)
        cb.MoveTo(35, UpperLineY)
        cb.LineTo(805, UpperLineY)
        cb.Stroke()
        Dim cb1 As PdfContentByte = writer.DirectContent
        cb1.SetLineWidth(1)
        cb1.MoveTo(30, LowerLineY)
        cb1.LineTo(805, LowerLineY)
        cb1.Stroke()
        Dim cb3 As PdfContentByte = writer.DirectContent
        cb3.BeginText()
        cb3.SetTextMatrix(HeaderX, HeaderY)
        cb3.SetFontAndSize(TextBaseFont, TextFontSize)
        cb3.ShowText(ExportPrimaryLabel)
        cb3.SetTextMatrix(HeaderSubX, HeaderSubY)
        cb3.NewlineShowText(ExportSecondaryLabel)
        cb3.EndText()

        Dim cb4 As PdfContentByte = writer.DirectContent
        cb4.BeginText()
        cb4.SetTextMatrix(FooterInfoX, FooterInfoY)
        cb4.SetFontAndSize(TextBaseFont, TextFontSize)
        cb4.ShowText(DocumentTitle)
        cb4.SetTextMatrix(InfoSubX, InfoSubY)
        ' The label joins CurrentPage and TotalPages with a separator from StringTable2;
        ' PageNumberText is not local, so the value written last stays visible after the call.
        PageNumberText = CStr(CurrentPage) + StringTable2.chy(643507841) + CStr(TotalPages)
        cb4.NewlineShowText(PageNumberText)
        cb4.EndText()

        Dim cb5 As PdfContentByte = writer.DirectContent
        cb5.BeginText()
        cb5.SetTextMatrix(FooterLeftX, FooterLeftY)
        cb5.SetFontAndSize(TextBaseFont, TextFontSize)
        cb5.ShowText(FooterLeftText)
        cb5.SetTextMatrix(FooterRightX, FooterRightY)
        cb5.NewlineShowText(FooterRightText)
        cb5.EndText()
        ' The title is the upper-cased name of the first single module of the heat pump at
        ' PlantAnalysis.SelectedPlantIndex; the leading vbCrLf and the two empty paragraphs leave
        ' vertical space before the heading.
        pdfDocument.Add(New Paragraph(vbCrLf + WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
        pdfDocument.Add(New Paragraph(vbCrLf))
        pdfDocument.Add(New Paragraph(vbCrLf))
        Dim uberschrift_c As String

        ' StatusCode 1 picks one heading text and any other value picks the alternative; the
        ' chosen text is reused in the headings of the later pages.
        If Utilities2.StatusCode = 1 Then
            uberschrift_c = StringTable.TextTable037(StringTable.TableVersion)
        Else
            uberschrift_c = StringTable.TextTable038(StringTable.TableVersion)
        End If
        ' Row count of the grid: row 1 holds the column captions and rows 2..i2 hold the items, so
        ' an empty list still yields a header-only table.
        Dim i2 As Integer = sourceList.Items.Count + 1
        Dim max_sp As Integer
        ' max_sp is the number of table columns on page one: all of them when they fit in 13,
        ' otherwise 13. Split lists get a heading suffix that differs between the two-page and
        ' three-page cases.
        If sourceList.Columns.Count <= 13 Then
            pdfDocument.Add(New Paragraph((StringTable.TextTable216(StringTable.TableVersion) + vbCrLf + StringTable.TextTable121(StringTable.TableVersion) + vbCrLf + CStr(SectionNumber) + vbCrLf + uberschrift_c).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
            max_sp = sourceList.Columns.Count
        ElseIf sourceList.Columns.Count <= 25 Then
            pdfDocument.Add(New Paragraph((StringTable.TextTable216(StringTable.TableVersion) + vbCrLf + StringTable.TextTable121(StringTable.TableVersion) + vbCrLf + CStr(SectionNumber) + vbCrLf + uberschrift_c + StringTable2.chy(643600703)).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
            max_sp = 13
        Else
            pdfDocument.Add(New Paragraph((StringTable.TextTable216(StringTable.TableVersion) + vbCrLf + StringTable.TextTable121(StringTable.TableVersion) + vbCrLf + CStr(SectionNumber) + vbCrLf + uberschrift_c + StringTable2.chy(643600690)).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
            max_sp = 13
        End If
        pdfDocument.Add(New Paragraph(vbCrLf))
        ' Declared with upper bounds i2 and max_sp; only indices from 1 are used, so row 0 and
        ' column 0 stay empty.
        Dim s1(i2, max_sp) As String
        For i1 = 1 To i2
            For i = 1 To max_sp
                If i1 = 1 Then
                    s1(1, i) = sourceList.Columns(i - 1).Text
                ElseIf i = 1 Then
                    ' Grid column 1 takes the item's own Text. The other columns use SubItems(i -
                    ' 1), because a ListView item's SubItems(0) mirrors the item text, so grid
                    ' column i matches list column index i - 1.
                    s1(i1, i) = sourceList.Items.Item(i1 - 2).Text
                Else
                    ' Items with fewer subitems than columns leave those grid cells unset.
                    If sourceList.Items(i1 - 2).SubItems.Count >= i Then
                        s1(i1, i) = sourceList.Items.Item(i1 - 2).SubItems(i - 1).Text
                    End If
                End If
            Next
        Next
        Dim tableLayout As New PdfPTable(max_sp)
        tableLayout.WidthPercentage = 100
        Dim colWidths(max_sp - 1) As Single
        For i As Integer = 1 To max_sp
            If i = 1 Then
                colWidths(i - 1) = firstColumnWidth
            Else
                ' The split (100 - firstColumnWidth) / 10 does not depend on max_sp. SetWidths
                ' treats the array as relative weights, so a width of 20 gives weights 20 and 8
                ' each; with 13 columns the first column takes 20 of 116 parts, about 17 %.
                colWidths(i - 1) = (100 - firstColumnWidth) / 10
            End If

        Next
        tableLayout.SetWidths(colWidths)
        ' The top-left corner is blanked after the copy loop, so the caption of the first list
        ' column never shows above the row labels.
        s1(1, 1) = String.Empty
        For Row As Integer = 1 To i2
            For Cols As Integer = 1 To max_sp
                Dim cell As PdfPCell = New PdfPCell()
                cell.Phrase = New Phrase(s1(Row, Cols), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                cell.Phrase.Font.Size = 8
                ' Only the bottom border stays, which draws a horizontal line under each row.
                cell.BorderWidthTop = 0
                cell.BorderWidthLeft = 0
                cell.BorderWidthRight = 0
                Select Case Row
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = BaseColor.BLACK
                        cell.HorizontalAlignment = Element.ALIGN_RIGHT
                    Case Else
                        cell.BackgroundColor = BaseColor.WHITE
                        cell.HorizontalAlignment = Element.ALIGN_RIGHT
                End Select
                ' This Select runs after the row styling and overrides it: column 1 always gets
                ' the header background and left alignment. The exception is the blank corner
                ' cell, which is set back to white and given extra bottom padding.
                Select Case Cols
                    Case 1
                        cell.BackgroundColor = HeaderBackground
                        cell.Phrase.Font.Color = BaseColor.BLACK
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        If Row = 1 Then
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.PaddingBottom = 5
                            cell.Phrase.Font.Color = BaseColor.BLACK
                        End If
                    Case max_sp
                        ' The last column is bold only when it is the list's final column; on page
                        ' one that holds only when all columns fit.
                        If max_sp = sourceList.Columns.Count Then
                            cell.Phrase.Font.SetStyle(Font.BOLD)
                        End If
                End Select
                tableLayout.AddCell(cell)
            Next
        Next
        pdfDocument.Add(tableLayout)
        ' Second page for lists wider than 13 columns. CurrentPage is advanced before the footer
        ' label is rebuilt, and the frame, title and heading are drawn again because NewPage
        ' starts an empty page.
        If sourceList.Columns.Count > 13 Then
            CurrentPage = CurrentPage + 1
            pdfDocument.NewPage()
            logo.ScaleToFit(150, 62)
            logo.Alignment = 0
            logo.SetAbsolutePosition(35, 510)
            pdfDocument.Add(logo)
            cb.SetLineWidth(1)
            cb.MoveTo(35, UpperLineY)
            cb.LineTo(805, UpperLineY)
            cb.Stroke()
            cb1.SetLineWidth(1)
            cb1.MoveTo(30, LowerLineY)
            cb1.LineTo(805, LowerLineY)
            cb1.Stroke()
            cb3.BeginText()
            cb3.SetTextMatrix(HeaderX, HeaderY)
            cb3.SetFontAndSize(TextBaseFont, TextFontSize)
            cb3.ShowText(ExportPrimaryLabel)
            cb3.SetTextMatrix(HeaderSubX, HeaderSubY)
            cb3.NewlineShowText(ExportSecondaryLabel)
            cb3.EndText()
            cb4.BeginText()
            cb4.SetTextMatrix(FooterInfoX, FooterInfoY)
            cb4.SetFontAndSize(TextBaseFont, TextFontSize)
            cb4.ShowText(DocumentTitle)
            cb4.SetTextMatrix(InfoSubX, InfoSubY)
            PageNumberText = CStr(CurrentPage) + StringTable2.chy(643507841) + CStr(TotalPages)
            cb4.NewlineShowText(PageNumberText)
            cb4.EndText()

            cb5.BeginText()
            cb5.SetTextMatrix(FooterLeftX, FooterLeftY)
            cb5.SetFontAndSize(TextBaseFont, TextFontSize)
            cb5.ShowText(FooterLeftText)
            cb5.SetTextMatrix(FooterRightX, FooterRightY)
            cb5.NewlineShowText(FooterRightText)
            cb5.EndText()

            pdfDocument.Add(New Paragraph(vbCrLf + WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
            pdfDocument.Add(New Paragraph(vbCrLf))
            pdfDocument.Add(New Paragraph(vbCrLf))

            If sourceList.Columns.Count <= 25 Then
                pdfDocument.Add(New Paragraph((StringTable.TextTable216(StringTable.TableVersion) + vbCrLf + StringTable.TextTable121(StringTable.TableVersion) + vbCrLf + CStr(SectionNumber) + vbCrLf + uberschrift_c + StringTable2.chy(643600673)).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
            Else
                pdfDocument.Add(New Paragraph((StringTable.TextTable216(StringTable.TableVersion) + vbCrLf + StringTable.TextTable121(StringTable.TableVersion) + vbCrLf + CStr(SectionNumber) + vbCrLf + uberschrift_c + StringTable2.chy(643600660)).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
            End If
            ' Width of the page-two grid is the row-label column plus the list columns from index
            ' 13 on, capped at 13. For example, 20 columns give 8 (label plus indices 13..19) and
            ' 30 columns give 13 (label plus indices 13..24).
            max_sp = sourceList.Columns.Count - 13 + 1
            If max_sp > 13 Then
                max_sp = 13
            End If
            pdfDocument.Add(New Paragraph(vbCrLf))
            Dim s4(i2, max_sp) As String
            For i1 = 1 To i2
                ' i runs over list column numbers and is stored at i - 12. For data rows, i = 13
                ' fills grid column 1 with the item's own Text, so the page repeats the row
                ' labels; for the header row it is skipped.
                For i = 13 To 13 + max_sp - 1
                    If i1 = 1 Then
                        If i > 13 Then
                            s4(1, i - 12) = sourceList.Columns(i - 1).Text
                        End If
                    ElseIf i = 13 Then
                        s4(i1, i - 12) = sourceList.Items.Item(i1 - 2).Text
                    Else
                        If sourceList.Items(i1 - 2).SubItems.Count >= i Then
                            s4(i1, i - 12) = sourceList.Items.Item(i1 - 2).SubItems(i - 1).Text
                        End If
                    End If
                Next
            Next
            Dim tableLayout4 As New PdfPTable(max_sp)
            tableLayout4.WidthPercentage = 100
            Dim colWidths4(max_sp - 1) As Single
            For i As Integer = 1 To max_sp
                If i = 1 Then
                    colWidths4(i - 1) = firstColumnWidth
                Else
                    colWidths4(i - 1) = (100 - firstColumnWidth) / 10
                End If

            Next
            tableLayout4.SetWidths(colWidths4)
            s4(1, 1) = String.Empty
            For Row As Integer = 1 To i2
                For Cols As Integer = 1 To max_sp
                    Dim cell As PdfPCell = New PdfPCell()
                    cell.Phrase = New Phrase(s4(Row, Cols), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                    cell.Phrase.Font.Size = 8
                    cell.BorderWidthTop = 0
                    cell.BorderWidthLeft = 0
                    cell.BorderWidthRight = 0
                    Select Case Row
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = BaseColor.BLACK
                            cell.HorizontalAlignment = Element.ALIGN_RIGHT
                        Case Else
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.HorizontalAlignment = Element.ALIGN_RIGHT
                    End Select
                    Select Case Cols
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = BaseColor.BLACK
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            If Row = 1 Then
                                cell.BackgroundColor = BaseColor.WHITE
                                cell.PaddingBottom = 5
                                cell.Phrase.Font.Color = BaseColor.BLACK
                            End If
                        Case max_sp
                            ' max_sp + 12 equals the column count only when page two reaches the
                            ' list's last column. For example, 20 columns give 8 + 12 = 20, so the
                            ' column is bold; 30 columns give 13 + 12 = 25, so it is not.
                            If max_sp + 12 = sourceList.Columns.Count Then
                                cell.Phrase.Font.SetStyle(Font.BOLD)
                            End If
                    End Select
                    tableLayout4.AddCell(cell)
                Next
            Next
            pdfDocument.Add(tableLayout4)

        End If
        ' Third page for lists wider than 25 columns; it follows the page-two block, so
        ' CurrentPage has been advanced twice by now.
        If sourceList.Columns.Count > 25 Then
            CurrentPage = CurrentPage + 1
            pdfDocument.NewPage()
            logo.ScaleToFit(150, 62)
            logo.Alignment = 0
            logo.SetAbsolutePosition(35, 510)
            pdfDocument.Add(logo)
            cb.SetLineWidth(1)
            cb.MoveTo(35, UpperLineY)
            cb.LineTo(805, UpperLineY)
            cb.Stroke()
            cb1.SetLineWidth(1)
            cb1.MoveTo(30, LowerLineY)
            cb1.LineTo(805, LowerLineY)
            cb1.Stroke()
            cb3.BeginText()
            cb3.SetTextMatrix(HeaderX, HeaderY)
            cb3.SetFontAndSize(TextBaseFont, TextFontSize)
            cb3.ShowText(ExportPrimaryLabel)
            cb3.SetTextMatrix(HeaderSubX, HeaderSubY)
            cb3.NewlineShowText(ExportSecondaryLabel)
            cb3.EndText()
            cb4.BeginText()
            cb4.SetTextMatrix(FooterInfoX, FooterInfoY)
            cb4.SetFontAndSize(TextBaseFont, TextFontSize)
            cb4.ShowText(DocumentTitle)
            cb4.SetTextMatrix(InfoSubX, InfoSubY)
            PageNumberText = CStr(CurrentPage) + StringTable2.chy(643507841) + CStr(TotalPages)
            cb4.NewlineShowText(PageNumberText)
            cb4.EndText()
            cb5.BeginText()
            cb5.SetTextMatrix(FooterLeftX, FooterLeftY)
            cb5.SetFontAndSize(TextBaseFont, TextFontSize)
            cb5.ShowText(FooterLeftText)
            cb5.SetTextMatrix(FooterRightX, FooterRightY)
            cb5.NewlineShowText(FooterRightText)
            cb5.EndText()

            pdfDocument.Add(New Paragraph(vbCrLf + WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New Font(BoldFont, TitleFontSize, 1, TitleColor)))
            pdfDocument.Add(New Paragraph(vbCrLf))
            pdfDocument.Add(New Paragraph(vbCrLf))
            pdfDocument.Add(New Paragraph((StringTable.TextTable216(StringTable.TableVersion) + vbCrLf + StringTable.TextTable121(StringTable.TableVersion) + vbCrLf + CStr(SectionNumber) + vbCrLf + uberschrift_c + StringTable2.chy(643600651)).ToUpper, New Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
            ' No cap here: page three takes every remaining column plus the label column, so 30
            ' columns give 6 (label plus indices 25..29).
            max_sp = sourceList.Columns.Count - 25 + 1
            pdfDocument.Add(New Paragraph(vbCrLf))
            Dim s2(i2, max_sp) As String
            For i1 = 1 To i2
                ' Same mapping as page two, shifted by a further 12: list column number i goes to
                ' grid column i - 24, and i = 25 carries the item's own Text as the row label.
                For i = 25 To sourceList.Columns.Count
                    If i1 = 1 Then
                        If i > 25 Then
                            s2(1, i - 24) = sourceList.Columns(i - 1).Text
                        End If
                    ElseIf i = 25 Then
                        s2(i1, i - 24) = sourceList.Items.Item(i1 - 2).Text
                    Else
                        If sourceList.Items(i1 - 2).SubItems.Count >= i Then
                            s2(i1, i - 24) = sourceList.Items.Item(i1 - 2).SubItems(i - 1).Text
                        End If
                    End If
                Next
            Next
            Dim tableLayout1 As New PdfPTable(max_sp)
            tableLayout1.WidthPercentage = 100
            Dim colWidths1(max_sp - 1) As Single
            For i As Integer = 1 To max_sp
                If i = 1 Then
                    colWidths1(i - 1) = firstColumnWidth
                Else
                    colWidths1(i - 1) = (100 - firstColumnWidth) / 10
                End If

            Next
            tableLayout1.SetWidths(colWidths1)
            s2(1, 1) = String.Empty
            For Row As Integer = 1 To i2
                For Cols As Integer = 1 To max_sp
                    Dim cell As PdfPCell = New PdfPCell()

                    cell.Phrase = New Phrase(s2(Row, Cols), New Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                    cell.Phrase.Font.Size = 8
                    cell.BorderWidthTop = 0
                    cell.BorderWidthLeft = 0
                    cell.BorderWidthRight = 0
                    Select Case Row
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = BaseColor.BLACK
                            cell.HorizontalAlignment = Element.ALIGN_RIGHT
                        Case Else
                            cell.BackgroundColor = BaseColor.WHITE
                            cell.HorizontalAlignment = Element.ALIGN_RIGHT
                    End Select
                    Select Case Cols
                        Case 1
                            cell.BackgroundColor = HeaderBackground
                            cell.Phrase.Font.Color = BaseColor.BLACK
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            If Row = 1 Then
                                cell.BackgroundColor = BaseColor.WHITE
                                cell.PaddingBottom = 5
                                cell.Phrase.Font.Color = BaseColor.BLACK
                            End If
                        Case max_sp
                            ' Always true on page three, since max_sp was set to the column count
                            ' minus 24, so its last column is always bold.
                            If max_sp + 24 = sourceList.Columns.Count Then
                                cell.Phrase.Font.SetStyle(Font.BOLD)
                            End If
                    End Select
                    tableLayout1.AddCell(cell)
                Next
            Next
            pdfDocument.Add(tableLayout1)
        End If
        ' Close writes the finished document to outStream; it has to come before the Dispose in
        ' Finally for the file to be complete.
        pdfDocument.Close()
        Finally
            outStream.Dispose()
        End Try
        ' Reached only when the export finished without an exception; a throw leaves the Sub right
        ' after the Finally block.
        BackupReportFile()

    End Sub
End Module
