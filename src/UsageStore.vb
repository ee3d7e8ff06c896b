Imports System.Data.SQLite

''' <summary>
''' Records usage in the same SQLite database and keeps one hash-and-path entry per record. Every
''' statement is keyed by FormDataStore.State.RecordId. SyncUsageRecord checks whether the pair
''' FileHasher.CachedHash and FileHasher.CachedPath is already stored for the record. If not, it
''' inserts the pair and then spends one credit or counts an overrun. If it is, it runs a follow-up
''' statement. On any database error, both methods mark the state invalid, turn the display off,
''' release the project loader and show a critical message.
''' </summary>
Module UsageStore
    Public Sub InsertEntry(ByVal entryType As Integer, ByVal entryValue As String)
        Dim connection As New SQLiteConnection
        Dim reader As SQLiteDataReader
        Dim command As New SQLiteCommand
        With connection
            .ConnectionString = Utilities2.TimeText
            Try
                connection.Open()
                command.Connection = connection
                ' entryType and entryValue are joined into the statement with the same separator
                ' string, after RecordId.
                command.CommandText = StringTable2.GetString(643465717) & FormDataStore.State.RecordId & StringTable2.GetString(643509791) & entryType & StringTable2.GetString(643509791) & entryValue & StringTable2.GetString(643510001)
                reader = command.ExecuteReader()
            Catch ex As Exception
                FormDataStore.State.IsValid = False
                FormValidation.ApplyDisplayState(False)
                ProjectLoader.Release()
                MsgBox(StringTable2.GetString(643465654), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            End Try
            ' Close runs after the Try whether the insert succeeded or not.
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' Returns True once all of its statements have run, and False after the error handling below.
    ''' </summary>
    Public Function SyncUsageRecord() As Boolean
        Dim found As Boolean
        Dim expected As Boolean = True
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        With connection
            .ConnectionString = Utilities2.TimeText
            Try
                connection.Open()
                command.Connection = connection
                command.CommandText = StringTable2.GetString(643465631) & FormDataStore.State.RecordId & StringTable2.GetString(643465322) & FileHasher.CachedHash & StringTable2.GetString(643465293) & FileHasher.CachedPath & StringTable2.GetString(643501819)
                Dim reader As SQLiteDataReader
                reader = command.ExecuteReader
                ' found is overwritten on every row, so only the last row's first column decides.
                ' No rows leaves found at its default of False.
                While reader.Read()
                    If reader.GetInt32(0) > 0 Then
                        found = True
                    Else
                        found = False
                    End If
                End While
                reader.Close()

                If Not found Then
                    command.Connection = connection
                    command.CommandText = StringTable2.GetString(643465269) & FormDataStore.State.RecordId & StringTable2.GetString(643509791) & FileHasher.CachedHash & StringTable2.GetString(643509791) & FileHasher.CachedPath & StringTable2.GetString(643465443)
                    reader = command.ExecuteReader
                    reader.Close()
                    command.Connection = connection
                    ' With positive Credits, one is subtracted both in memory and by the matching
                    ' statement; otherwise Overruns goes up by one. For example, Credits 1 becomes
                    ' 0, and the next new pair then raises Overruns from 0 to 1. The in-memory
                    ' counter changes before its statement runs.
                    If FormDataStore.State.Credits > 0 Then
                        FormDataStore.State.Credits -= 1
                        command.CommandText = StringTable2.GetString(643465430) & FormDataStore.State.RecordId & StringTable2.GetString(643501819)
                    Else
                        FormDataStore.State.Overruns += 1
                        command.CommandText = StringTable2.GetString(643465361) & FormDataStore.State.RecordId & StringTable2.GetString(643501819)
                    End If
                    reader = command.ExecuteReader
                    reader.Close()
                ElseIf found = expected Then
                    command.Connection = connection
                    command.CommandText = StringTable2.GetString(643466054) & FormDataStore.State.RecordId & StringTable2.GetString(643465322) & FileHasher.CachedHash & StringTable2.GetString(643465293) & FileHasher.CachedPath & StringTable2.GetString(643501819)
                    reader = command.ExecuteReader
                    reader.Close()
                End If
                Return True
            Catch ex As Exception
                FormDataStore.State.IsValid = False
                FormValidation.ApplyDisplayState(False)
                ProjectLoader.Release()
                MsgBox(StringTable2.GetString(643466235), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                ' The exception text is shown after the fixed message, and the connection is then
                ' closed before returning False.
                MessageBox.Show(ex.Message)
                .Close()
                Return False
            End Try
        End With
    End Function
End Module
