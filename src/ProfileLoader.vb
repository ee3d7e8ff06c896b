' Reads profile values from the SQLite database into the shared ProfileRecords array. A first
' query gives the record count, which sizes 1-based records of 25 values each (indices 0 to 24). A
' second query returns record number, value index and decimal value, and each value is stored at
' that position. A count of 0 or less shows a warning and leaves ProfileRecords as it was.
Imports System.Data.SQLite

Module ProfileLoader
    Public ProfileRecords() As ProfileValues
    Public RecordCount As Integer

    Public Sub LoadProfiles()
        Dim myConnection As New SQLiteConnection()
        Dim cmd As New SQLiteCommand
        myConnection.ConnectionString = Utilities2.ServerAddress

        Dim reader_t As SQLiteDataReader
        Dim i As Integer

        Try
            myConnection.Open()
            cmd.Connection = myConnection
            cmd.CommandText = StringTable2.GetText(643016960)
            reader_t = cmd.ExecuteReader

            While (reader_t.Read())
                RecordCount = reader_t.GetInt32(0)
            End While
            reader_t.Close()
            If RecordCount > 0 Then
                ReDim ProfileRecords(RecordCount)
            Else
                MsgBox(StringTable2.GetText(643017174), MsgBoxStyle.Exclamation, Hauptform.Text)
                myConnection.Close()
                Exit Sub
            End If

            For i = 1 To RecordCount
                ReDim ProfileRecords(i).Values(24)
            Next

            cmd.Connection = myConnection
            cmd.CommandText = StringTable2.GetText(643017132)
            reader_t = cmd.ExecuteReader

            While (reader_t.Read())
                ' Positions come straight from the query, so a record outside 1 to RecordCount or
                ' an index outside 0 to 24 throws and ends in the handler.
                ProfileRecords(reader_t.GetInt32(0)).Values(reader_t.GetInt32(1)) = Convert.ToDouble(reader_t.GetDecimal(2))
            End While
            reader_t.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            MsgBox(StringTable2.GetText(643016822), MsgBoxStyle.Exclamation, Hauptform.Text)
            myConnection.Close()
        End Try
        myConnection.Close()
    End Sub

    Public Structure ProfileValues
        Public Values() As Double
    End Structure
End Module
