' For the selected heat pump plant, UpdateInternalRates builds a cash-flow series covering years 0
' to i for every horizon i from 1 to Utilities2.StatusCode, and stores its internal rate of return
' in interner_zinsfuss(i). Each horizon seeds the IRR search with the previous horizon's result,
' so the loop must run in increasing order. PageNumberStamper, an iTextSharp page event helper,
' prints each page's number at a fixed spot when that page starts.
#Region "Schnittstellenunterroutinen"
Partial Module BoilerPlantReport



    Sub UpdateInternalRates()

        Dim formatString As String = StringTable2.chy(643530951)
        Dim fcashf_pzi_pzi() As Double
        Dim interner_zinsfuss_neu As Double
        Dim ks As Double

        ' ReDim without Preserve discards earlier rates and gives StatusCode+1 zero-filled slots.
        ReDim MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(Utilities2.StatusCode)


        For i As Integer = 1 To Utilities2.StatusCode

            ReDim fcashf_pzi_pzi(i)

            ' Year 0 is the negated overall investment. For i = 2 the series is {-overall,
            ' fcashflow(1) + overall, fcashflow(2) + kosteninvest(2)}, with the fcashflow values
            ' rounded through formatString.
            fcashf_pzi_pzi(0) = CDbl(Format(-MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest_overall, formatString))


            For k As Integer = 1 To i Step 1

                If k = 1 Then
                    ks = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest(k) + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).Volume + FormDataStore.Parameters(0).RunTimeSeconds

                    fcashf_pzi_pzi(k) = CDbl(Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fcashflow(k) + MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest_overall, formatString))

                Else
                    ks = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest(k)

                    fcashf_pzi_pzi(k) = CDbl(Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fcashflow(k), formatString)) + ks
                End If
            Next


            If i = 1 Then
                ' The first horizon has no previous rate to start from, so it uses a fixed guess
                ' of -0.99.
                interner_zinsfuss_neu = -0.99
            Else
                interner_zinsfuss_neu = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(i - 1)
            End If

            Try
                interner_zinsfuss_neu = Financial.IRR(fcashf_pzi_pzi, interner_zinsfuss_neu)
                MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(i) = interner_zinsfuss_neu
            Catch
                ' If IRR throws (no root found, or no sign change in the flows), the rates stored
                ' so far are kept and this year's rate stays 0; the next year then seeds from 0.
                ReDim Preserve MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(Utilities2.StatusCode)
            End Try

        Next

        ' Slot 0 receives the rate of the longest horizon.
        MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(0) = MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).interner_zinsfuss(Utilities2.StatusCode)

    End Sub

End Module


Public NotInheritable Class PageNumberStamper
    Inherits iTextSharp.text.pdf.PdfPageEventHelper
    Public Overrides Sub OnStartPage(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document)
        Dim cb As iTextSharp.text.pdf.PdfContentByte
        cb = writer.DirectContent
        cb.SetFontAndSize(iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED), iTextSharp.text.Font.DEFAULTSIZE)
        cb.BeginText()
        ' The coordinates are absolute points from the page's bottom-left corner, so the number
        ' lands in the same place on every page whatever the content.
        cb.SetTextMatrix(400, 400)
        cb.ShowText(CStr(writer.PageNumber))
        cb.EndText()
    End Sub

End Class
#End Region
