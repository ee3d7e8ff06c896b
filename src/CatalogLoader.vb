''' <summary>
''' Loads the rows of the SQLite Becken table whose Nutzungsart is 'WÜ' and Typ is 'Becken' into the
''' shared Entries array, then derives a price ratio from two of those entries. LoadEntries must run
''' before ComputeRatio, which reads Entries through SelectedIndex and an index held by
''' FormDataStore and writes the result to Utilities2.Balance. The module fields are shared state
''' that ConfigReader also reads.
''' </summary>
Module CatalogLoader
    Public RowCount As Integer
    Public Entries() As CatalogEntry
    Public SelectedIndex As Integer
    Public PendingText As String

#Region "Beckengröße"

    Sub LoadEntries()
        Dim rowIndex As Integer

        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        Dim reader As SQLite.SQLiteDataReader

        connection.ConnectionString = Utilities2.ServerAddress

        Try

            connection.Open()

            command.Connection = connection
            command.CommandText = "SELECT BerechnungsID FROM Becken WHERE Nutzungsart ='WÜ' AND Typ='Becken' ORDER BY BerechnungsID ASC"
            reader = command.ExecuteReader

            RowCount = 0
            ' The query sorts ascending, so RowCount ends as the BerechnungsID of the last row,
            ' which is the largest, not a count of rows; for example, IDs 3, 7 and 12 leave 12.
            While reader.Read
                RowCount = reader.GetInt32(0)
            End While

            reader.Close()

            If RowCount > 0 Then

                ' ReDim gives indices 0 to RowCount, and rows are stored from index 1 upward, so
                ' index 0 stays empty.
                ReDim Entries(RowCount)

            Else
                ' With no matching rows, Entries keeps its earlier contents and the method returns
                ' early.
                connection.Close()
                Exit Sub
            End If


            command.Connection = connection
            command.CommandText = "SELECT * FROM Becken WHERE Nutzungsart ='WÜ' AND Typ='Becken' ORDER BY BerechnungsID ASC"
            reader = command.ExecuteReader

            While reader.Read

                rowIndex = rowIndex + 1

                ' Columns gets indices 0 to 5, but only 1 to 5 are filled, from reader columns 1
                ' to 5.
                ReDim Entries(rowIndex).Columns(5)

                For column As Integer = 1 To 5
                    Entries(rowIndex).Columns(column) = reader.GetString(column)
                Next

                Entries(rowIndex).Code = reader.GetString(6)
                Entries(rowIndex).Name = reader.GetString(7)
                Entries(rowIndex).Unit = reader.GetString(8)
                Entries(rowIndex).IsActive = reader.GetBoolean(9)
                Entries(rowIndex).Price = reader.GetDecimal(10)
                Entries(rowIndex).Note = reader.GetString(11)


            End While

            reader.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            connection.Close()
        End Try

        connection.Close()

    End Sub

    Sub ComputeRatio()

        ' This is Decimal division: a selected price of 120 against a reference price of 80 gives
        ' 1.5, and a reference price of zero raises DivideByZeroException.
        Utilities2.Balance = Entries(SelectedIndex).Price / Entries(FormDataStore.Parameters(0).FallbackIndex).Price

    End Sub

#End Region

#Region "Variablen"


    Structure CatalogEntry

        Dim Columns() As String
        Dim Code As String
        Dim Name As String
        Dim Unit As String

        '''BHW-Parameter intern heizbar?
        Dim IsActive As Boolean
        Dim Price As Decimal

        '''Eingabeformular
        Dim Note As String

    End Structure

#End Region

End Module
