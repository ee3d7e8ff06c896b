' Builds a one-page PDF report from a ListView and manages the converter process's temporary file,
' with a helper that derives a reporting period from a start date. WritePdfReport opens
' OutputPath, draws a fixed logo, rules and header/footer text at absolute positions, then flows a
' plant-name title, the heading and a bordered table built from the list. It reads and writes
' module-level state shared with the rest of the module, such as PageNumberText, and calls
' BackupReportFile only after the file stream is closed. ComputeReportPeriod fills BaseDate,
' SectionNumber and PeriodEndDate for other code to read.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module InstallationReportWriter

    ''' <summary>
    ''' Returns False only when deleting the temp file throws, after showing a message; a missing
    ''' file counts as success.
    ''' </summary>
    Public Function DeleteTempFile() As Boolean
        If Not ConverterProcess Is Nothing Then
            If Not ConverterProcess.HasExited Then
                ' A converter still running is killed and awaited, with a short pause, before the
                ' delete is tried.
                ConverterProcess.Kill()
                ConverterProcess.WaitForExit()
                Threading.Thread.Sleep(100)
            End If
        End If
        Try
            If IO.File.Exists(TempFilePath) Then IO.File.Delete(TempFilePath)
        Catch
            MsgBox(StringResources.MessageTable091(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            Return False
        End Try
        Return True
    End Function

    Public Sub WritePdfReport(ByVal list As ListView, ByVal heading As String, ByVal reportMode As Integer)

        ' The stream is opened outside the Try, so the Finally below disposes it even if building
        ' the document fails; an exception still propagates, so BackupReportFile runs only after a
        ' successful write.
        Dim stream As New System.IO.FileStream(OutputPath, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.None)
        Try
        Dim document As New Document(PageSize.LETTER)

        Dim writer As PdfWriter = PdfWriter.GetInstance(document, stream)
        document.Open()

        document.NewPage()

        Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(System.AppDomain.CurrentDomain.BaseDirectory & LogoFileName)
        logo.ScaleToFit(150, 62)
        logo.Alignment = iTextSharp.text.Image.ALIGN_LEFT
        logo.SetAbsolutePosition(30, 710)
        document.Add(logo)


        Dim topLine As PdfContentByte
        ' Each of these variables refers to the writer's one DirectContent canvas. Coordinates are
        ' PDF points from the bottom-left corner, and Letter is 612 by 792, so the rule runs from
        ' x 30 to 575.
        topLine = writer.DirectContent
        topLine.SetLineWidth(1)
        topLine.MoveTo(30, 705)
        topLine.LineTo(575, 705)
        topLine.Stroke()

        Dim separatorLine As PdfContentByte
        separatorLine = writer.DirectContent
        separatorLine.SetLineWidth(1)
        separatorLine.MoveTo(30, SeparatorLineY)
        separatorLine.LineTo(575, SeparatorLineY)
        separatorLine.Stroke()


        Dim headerText As PdfContentByte
        headerText = writer.DirectContent
        headerText.BeginText()
        headerText.SetTextMatrix(HeaderLine1X, HeaderLine1Y)
        headerText.SetFontAndSize(TextBaseFont, TextFontSize)
        headerText.ShowText(HeaderLine1Text)


        headerText.SetTextMatrix(HeaderLine2X, HeaderLine2Y)
        headerText.NewlineShowText(HeaderLine2Text)

        headerText.EndText()


        Dim titleText As PdfContentByte
        titleText = writer.DirectContent
        titleText.BeginText()
        titleText.SetTextMatrix(FirstLineX, FirstLineY)
        titleText.SetFontAndSize(TextBaseFont, TextFontSize)
        titleText.ShowText(DocumentTitle)
        titleText.SetTextMatrix(PageLabelX, PageLabelY)
        ' PageNumberText is module state, overwritten on every report.
        PageNumberText = CurrentPage & " bis " & TotalPages
        titleText.NewlineShowText(PageNumberText)
        titleText.EndText()


        Dim footerText As PdfContentByte
        footerText = writer.DirectContent
        footerText.BeginText()
        footerText.SetTextMatrix(BottomLeftX, BottomLeftY)
        footerText.SetFontAndSize(TextBaseFont, TextFontSize)
        footerText.ShowText(FooterLeftText)
        footerText.SetTextMatrix(BottomRightX, BottomRightY)
        footerText.NewlineShowText(FooterRightText)
        footerText.EndText()

        ' Names shorter than 46 characters print upper-cased on one line. Longer names are split
        ' into two lines and keep their original case.
        If Len(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name) < 46 Then
            document.Add(New iTextSharp.text.Paragraph("W  €  " & WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name.ToUpper, New iTextSharp.text.Font(BoldFont, TitleFontSize, iTextSharp.text.Font.BOLD, TitleColor)))
        Else

            'obere Deklaration (Stammdaten) zweizeilig
            Dim firstLine As String = String.Empty
            Dim secondLine As String = String.Empty
            Dim words() As String = Split(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).name, " ")
            Dim lastIndex As Integer = UBound(words)

            For index = 0 To lastIndex
                ' Words are placed greedily. A word goes on the first line while the first line's
                ' length plus the word's length stays below 46; otherwise it goes on the second. A
                ' later short word can still land on the first line. The leading space added
                ' before the first word is removed by Trim.
                If Len(firstLine) + Len(words(index)) < 46 Then
                    firstLine = firstLine & " " & words(index)
                Else
                    secondLine = secondLine & " " & words(index)
                End If
            Next

            document.Add(New iTextSharp.text.Paragraph("W  €  " & Trim(firstLine), New iTextSharp.text.Font(BoldFont, TitleFontSize, iTextSharp.text.Font.BOLD, TitleColor)))
            document.Add(New iTextSharp.text.Paragraph("W  €  " & Trim(secondLine), New iTextSharp.text.Font(BoldFont, TitleFontSize, iTextSharp.text.Font.BOLD, TitleColor)))
        End If

        ' The blank paragraphs add vertical space to the flowing content. Flowing content does not
        ' avoid text drawn on the canvas.
        document.Add(New iTextSharp.text.Paragraph(" "))
        document.Add(New iTextSharp.text.Paragraph(" "))
        document.Add(New iTextSharp.text.Paragraph(" "))
        document.Add(New iTextSharp.text.Paragraph(" "))

        document.Add(New iTextSharp.text.Paragraph(" "))

        document.Add(New iTextSharp.text.Paragraph(heading.ToUpper, New iTextSharp.text.Font(RegularFont, HeaderFontSize, 0, BaseColor.BLACK)))
        document.Add(New iTextSharp.text.Paragraph(" "))

        ' Row 1 holds the column headers, so there is one extra row. The array is used from index
        ' 1, and row 0 and column 0 stay empty. For example, 3 items and 2 columns give rows 1 to
        ' 4, and item w1-2 fills row w1.
        Dim rowCount As Integer = list.Items.Count + 1
        Dim Ges_spalte As Integer = list.Columns.Count  'Zu uebertragende SPALTEn Anzahl

        Dim w1 As Integer
        Dim w2 As Integer
        Dim ZielTabelle(rowCount, Ges_spalte) As String

        For w1 = 1 To rowCount 'zeilen
            For w2 = 1 To Ges_spalte 'spalten
                If w1 = 1 Then
                    ZielTabelle(1, w2) = list.Columns(w2 - 1).Text
                ElseIf w2 = 1 Then
                    ZielTabelle(w1, w2) = list.Items(w1 - 2).Text
                Else
                    ' A missing subitem leaves the cell Nothing, which renders as an empty cell.
                    If (list.Items(w1 - 2).SubItems.Count >= w2) Then
                        ZielTabelle(w1, w2) = list.Items(w1 - 2).SubItems(w2 - 1).Text
                    End If
                End If
            Next
        Next

        Dim dgvneu As New PdfPTable(Ges_spalte)


        dgvneu.WidthPercentage = 100
        Dim widths(Ges_spalte - 1) As Single

        For w2 = 1 To Ges_spalte
            If w2 = 1 Then
                ' SetWidths treats these numbers as relative weights, not percentages. With 3
                ' columns the weights are 35:65:65, so the first column gets about 21% of the page
                ' width.
                widths(w2 - 1) = 35 '% breite SPALTE 1
            Else
                widths(w2 - 1) = 65 '% breite SPALTE ALLE ANDEREN
            End If
        Next
        dgvneu.SetWidths(widths)

        Dim Cell As PdfPCell
        For w1 = 1 To rowCount 'zeilen
            For w2 = 1 To Ges_spalte 'spalten
                Cell = New PdfPCell

                'Daten Zuweisung
                Cell.Phrase = New Phrase(ZielTabelle(w1, w2), New iTextSharp.text.Font(RegularFont, CellFontSize, 0, BaseColor.BLACK))
                ' Body cells end at size 10, whatever CellFontSize is; the header row is then set
                ' to BodyFontSize.
                Cell.Phrase.Font.Size = 10
                Cell.BorderWidthTop = 0
                Cell.BorderWidthLeft = 0
                ' Only the bottom border keeps its width, so rows are separated by horizontal
                ' rules.
                Cell.BorderWidthRight = 0

                Select Case w1
                    Case 1 'kopfdaten 'überschrift
                        Cell.PaddingBottom = 5
                        Cell.Phrase.Font.Color = BaseColor.BLACK
                        ' Alignment codes follow iTextSharp's Element constants: 0 left, 1 center,
                        ' 2 right.
                        Cell.HorizontalAlignment = 1 'Zentriert
                        Cell.Phrase.Font.Size = BodyFontSize

                    Case Else 'inhaltsdaten
                        Cell.BackgroundColor = BaseColor.WHITE
                        Cell.HorizontalAlignment = 2 'Rechts
                End Select

                ' Column rules run after the row rules and override them. Column 1 is left-aligned
                ' with a grey body background and a white header cell. With a single column, Case
                ' 1 matches first, so the last-column case is skipped.
                Select Case w2 '1.spalte
                    Case 1
                        Cell.BackgroundColor = HeaderBackground 'grau
                        Cell.Phrase.Font.Color = BaseColor.BLACK
                        Cell.HorizontalAlignment = 0 'Links

                        Cell.Phrase.Font.Color = BaseColor.BLACK

                        If w1 = 1 Then
                            Cell.BackgroundColor = BaseColor.WHITE
                        End If

                    Case Ges_spalte
                        If w1 = 1 Then
                            Cell.HorizontalAlignment = 2 'Rechts
                        End If
                End Select

                dgvneu.AddCell(Cell)
            Next
        Next

        document.Add(dgvneu)

        ' Close writes the finished PDF to the stream.
        document.Close()
        Finally
            stream.Dispose()
        End Try

        BackupReportFile()

    End Sub

    Public Sub ComputeReportPeriod()

        ' A start on 1 January counts StatusCode full years; any other start counts one fewer.
        If Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
            SectionNumber = Utilities2.StatusCode
        Else
            SectionNumber = Utilities2.StatusCode - 1
        End If

        BaseDate = FormDataStore.Parameters(0).StartDate
        PeriodEndDate = DateAdd(DateInterval.Year, SectionNumber, BaseDate)
        ' The period ends the day before the anniversary. For example, a start on 15 March with
        ' StatusCode 3 gives SectionNumber 2, and PeriodEndDate is 14 March two years later.
        PeriodEndDate = DateAdd(DateInterval.Day, -1, PeriodEndDate)

    End Sub

End Module
