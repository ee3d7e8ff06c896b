' Attaches a new PageNumberStamper as the page-event handler of a PdfWriter bound to a fresh
' Document and an existing file. The stream is closed when the Using block ends.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Module PdfPageEventSetup
    Public Sub EmptyHook()
    End Sub

    Public Sub AttachPageEvents()
        Dim stamper As PageNumberStamper
        Dim doc As New iTextSharp.text.Document()
        Using fs As New FileStream(StringTable2.chy(643600603), FileMode.Open)
            Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
            stamper = New PageNumberStamper()
            writer.PageEvent = stamper
        End Using
    End Sub
End Module
