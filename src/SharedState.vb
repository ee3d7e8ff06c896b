''' <summary>
''' Declares a value type that bundles one calculation's number and title, a year range, an array of
''' wartunggeneraldetailtyp records, fifteen Single factors and six four-dimensional Double tables.
''' </summary>
Module SharedState

    Public Structure CalculationData

        Public Number As Integer
        Public Title As String

        Public StartYear As Integer
        Public EndYear As Integer

        ''' <summary>
        ''' Declared without bounds, so it stays Nothing until code allocates or assigns an array.
        ''' </summary>
        Public MaintenanceDetails() As WindowsApplication1.CALDEFEN_Anlagen.wartunggeneraldetailtyp

        Public Factor01 As Single
        Public Factor02 As Single
        Public Factor03 As Single
        Public Factor04 As Single
        Public Factor05 As Single
        Public Factor06 As Single
        Public Factor07 As Single
        Public Factor08 As Single
        Public Factor09 As Single
        Public Factor10 As Single
        Public Factor11 As Single
        Public Factor12 As Single
        Public Factor13 As Single
        Public Factor14 As Single
        Public Factor15 As Single

        ''' <summary>
        ''' Arrays are reference types, so copying this structure shares these tables rather than
        ''' duplicating them.
        ''' </summary>
        Public Table1 As Double(,,,)
        Public Table2 As Double(,,,)
        Public Table3 As Double(,,,)
        Public Table4 As Double(,,,)
        Public Table5 As Double(,,,)
        Public Table6 As Double(,,,)

    End Structure

End Module
