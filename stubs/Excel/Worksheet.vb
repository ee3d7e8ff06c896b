' Stand-in for Microsoft.Office.Interop.Excel.Worksheet: the one type src/ExcelExport.vb names when it
' casts the sheets of its late-bound Excel object, with the two members it calls. There is no COM here.
Namespace Microsoft.Office.Interop.Excel

    Public Interface Worksheet
        Property Name As String
        Sub Delete()
    End Interface

End Namespace
