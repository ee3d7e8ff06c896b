Module PdfMerger
    ''' <summary>
    ''' Writes the pages of the source PDF files, in order, into target.
    ''' </summary>
    Public Sub MergeFiles(ByVal target As String, ByVal sources() As String)
        Dim document As New iTextSharp.text.Document()
        Using stream As New IO.FileStream(target, IO.FileMode.Create)
            Dim copy As New iTextSharp.text.pdf.PdfCopy(document, stream)
            document.Open()
            For Each source As String In sources
                Dim reader As New iTextSharp.text.pdf.PdfReader(source)
                For page As Integer = 1 To reader.NumberOfPages
                    copy.AddPage(copy.GetImportedPage(reader, page))
                Next
                reader.Close()
            Next
            document.Close()
        End Using
    End Sub
End Module
