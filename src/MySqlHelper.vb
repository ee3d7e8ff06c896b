' Runs one query against a MySQL server through the Devart client and returns a single string
' result, showing any error in a message box.
Imports Devart.Data.MySql

Module MySqlHelper
    Public IsConnected As Boolean

    ''' <summary>
    ''' Returns column 0 of the last row read, or an empty string when no rows arrive or the query
    ''' fails.
    ''' </summary>
    Function QueryFirstValue() As String

        Dim sqlconnection As New MySqlConnection
        Dim command As New MySqlCommand
        Dim read As MySqlDataReader
        Dim j As String = String.Empty

        sqlconnection.ConnectionString = Utilities2.ServerAddress

        Try
            sqlconnection.Open()
            command.Connection = sqlconnection
            command.CommandText = StringTable2.GetString(643609553)
            read = command.ExecuteReader
            Do While read.Read
                j = read.GetString(0)
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        sqlconnection.Close()
        Return j

    End Function



End Module
