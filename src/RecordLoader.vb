' Loads each row of the Ortodonti_Hasta table into the module-level Records array. It opens a
' connection from Utilities2.ServerAddress, counts the rows to size the array, then reads each
' row's key and five further columns as text. Any exception is shown in a message box, and callers
' read Records and RecordCount after Load returns.
Imports System.Data.SQLite

Module RecordLoader
    Public Records As Record()
    Public RecordCount As Integer
    Public Sub Load()
        Dim sira As Integer
        Dim baglan As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        baglan.ConnectionString = Utilities2.ServerAddress
        Dim vor As SQLiteDataReader
        Try
            baglan.Open()
            cmd.Connection = baglan
            cmd.CommandText = "SELECT COUNT(*) FROM Ortodonti_Hasta"
            vor = cmd.ExecuteReader()
            Do While vor.Read()
                RecordCount = vor.GetInt32(0)
            Loop : vor.Close()
            If RecordCount > 0 Then
                ' ReDim to RecordCount gives indices 0 to RecordCount, and rows fill from index 1,
                ' so with 3 rows slots 1 to 3 are used and slot 0 stays empty.
                ReDim Records(RecordCount)
            Else
                MsgBox("Hiç hasta kaydı bulunmamaktadır.", MsgBoxStyle.Exclamation, Hauptform.Text)
                baglan.Close() : Exit Sub
            End If
            cmd.Connection = baglan
            cmd.CommandText = "SELECT Ortodonti_Hasta.Sicil , Ortodonti_Hasta.Ad , Ortodonti_Hasta.Soyad , Ortodonti_Hasta.CepTelefonu , Ortodonti_Hasta.DogumTarihi , Ortodonti_Hasta.Kayit_Tarihi  FROM Ortodonti_Hasta"
            vor.Close()
            vor = cmd.ExecuteReader()
            Do While vor.Read()
                sira = sira + 1
                Records(sira).Id = vor.GetInt32(0)
                ' Values(5) gives slots 0 to 5, and the loop below copies columns 1 to 5 into the
                ' matching slots, leaving slot 0 unset.
                ReDim Records(sira).Values(5)
                Dim q As Integer
                For q = 1 To 5
                    ' GetValue would parse a date column's text as a date (and fail on other forms);
                    ' text is taken as stored, numbers as they are and NULL as an empty string.
                    Select Case vor.GetFieldAffinity(q)
                        Case TypeAffinity.Text
                            Records(sira).Values(q) = vor.GetString(q)
                        Case TypeAffinity.Int64, TypeAffinity.Double
                            ' Integer values also go through Double, so a stored 42 becomes "42".
                            Records(sira).Values(q) = CStr(vor.GetDouble(q))
                        Case Else
                            Records(sira).Values(q) = String.Empty
                    End Select
                Next
            Loop : vor.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            baglan.Close()
        End Try
        baglan.Close()
    End Sub

    Public Structure Record
        Public Id As Integer
        Public Values() As String
        Public Label As String
    End Structure
End Module
