Imports Devart.Data.MySql
Imports System.Data.SQLite
Imports System.Management
Imports System.Net

''' <summary>
''' Runs the application's startup license check and the storage helpers it relies on. A local
''' SQLite store, reached through Utilities2.TimeText or Utilities2.DateText, holds the saved key,
''' the dates, the hardware value and the status. A MySQL server, reached through
''' Utilities2.ProfileName, holds the registration records. RunStartupChecks reads a hardware value
''' through WMI and loads the local values. It then either registers or validates against the server
''' when Utilities2.IsBusy is True, or checks the stored values offline when it is False, and most
''' failing branches end the process with Environment.Exit(-1). ExemptIds and BlockedIds must be
''' filled by InitializeLookupTables before they are searched, and FastestIndex is shared between
''' FindFastestConnectionString and its open callbacks.
''' </summary>
Module AppDatabase

    ''' <summary>
    ''' Both arrays are filled from index 1 by InitializeLookupTables, and element 0 stays Nothing.
    ''' RunStartupChecks searches them with Contains against the stored hardware value. A match in
    ''' BlockedIds ends the process, and a match in ExemptIds skips the next-check date test on the
    ''' offline path.
    ''' </summary>
    Dim ExemptIds(), BlockedIds() As String
    ''' <summary>
    ''' Set to 1, 2 or 3 by the open callbacks on whatever thread completes the asynchronous open,
    ''' and polled by FindFastestConnectionString. A value of 0 means no connection has opened yet.
    ''' </summary>
    Dim FastestIndex As Integer

    ''' <summary>
    ''' Must run before RunStartupChecks searches either array. It reallocates both arrays on every
    ''' call, so running it again after the GoTo restart simply rebuilds the same contents.
    ''' </summary>
    Public Sub InitializeLookupTables()
        ' An upper bound of 5 gives six slots, and only slots 1 to 5 are assigned, following the
        ' 1-based convention used elsewhere in this module.
        ReDim ExemptIds(5)
        ExemptIds(1) = StringTable2.GetText(643610538)
        ExemptIds(2) = StringTable2.GetText(643610517)
        ExemptIds(3) = StringTable2.GetText(643610500)
        ExemptIds(4) = StringTable2.GetText(643610231)
        ExemptIds(5) = StringTable2.GetText(643610214)
        ' Same pattern with two entries, at indices 1 and 2.
        ReDim BlockedIds(2)
        BlockedIds(1) = StringTable2.GetText(643610193)
        BlockedIds(2) = StringTable2.GetText(643610177)
    End Sub

    ''' <summary>
    ''' Returns the hardware value that RunStartupChecks uses as this installation's identity. The
    ''' first query is scanned for an object whose key property equals index and whose value
    ''' property is non-empty. If none matches, a second query supplies the first non-empty value of
    ''' another property. An empty result means both queries found nothing, and RunStartupChecks
    ''' then exits.
    ''' </summary>
    Public Function QueryWmiValue(index As Integer) As String
        Try
            Dim searcher As New ManagementObjectSearcher(StringTable2.GetText(643610138))
            Dim item As ManagementObject
            For Each item In searcher.Get()
                ' The property value is an Object and is compared to the Integer index by late
                ' binding.
                If item(StringTable2.GetText(643610358)) = index Then
                    ' A matching object with an empty value does not end the search; the loop
                    ' moves on and may fall through to the second query.
                    If item(StringTable2.GetText(643610346)).ToString() <> String.Empty Then
                        Return item(StringTable2.GetText(643610346)).ToString()
                    End If
                End If
            Next item
            ' Reached only when the first query produced nothing usable; this query ignores index
            ' entirely.
            Dim fallbackSearcher As New ManagementObjectSearcher(StringTable2.GetText(643610330))
            Dim fallbackItem As ManagementObject
            For Each fallbackItem In fallbackSearcher.Get()
                If fallbackItem(StringTable2.GetText(643610282)).ToString() <> String.Empty Then
                    Return fallbackItem(StringTable2.GetText(643610282)).ToString()
                End If
            Next fallbackItem
            Return String.Empty
        Catch ex As Exception
            Dim retrySearcher As New ManagementObjectSearcher(StringTable2.GetText(643610330))
            Dim retryItem As ManagementObject
            For Each retryItem In retrySearcher.Get()
                If retryItem(StringTable2.GetText(643610282)).ToString() <> String.Empty Then
                    Return retryItem(StringTable2.GetText(643610282)).ToString()
                End If
            Next retryItem
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Tests a connection string by opening and closing a connection. Any exception, such as a
    ''' malformed string or a timeout, yields False.
    ''' </summary>
    Public Function CanOpenMySqlConnection(connectionString As String) As Boolean
        Dim connection As New MySqlConnection
        ' With the timeout set to 3 seconds, an unreachable server fails after about that long.
        connection.ConnectionTimeout = 3
        Try
            connection.ConnectionString = connectionString
            connection.Open()
            connection.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Tries each entry of Utilities2.ConnectionStrings in order and returns the first one that
    ''' opens, or String.Empty when none do. BuildConnectionStrings runs first so the list is
    ''' current. The loop starts at 1, so element 0 is never tried. For example, with three entries
    ''' where the first fails and the second opens, the second is returned and the third is never
    ''' attempted.
    ''' </summary>
    Public Function FindReachableConnectionString() As String
        Utilities2.BuildConnectionStrings()
        ' One connection object is reused for every candidate. It must be closed before the next
        ' string is assigned, and both a failed Open and the Close after a success leave it
        ' closed.
        Dim connection As New MySqlConnection
        Dim result As String = String.Empty
        For c As Integer = 1 To UBound(Utilities2.ConnectionStrings)
            connection.ConnectionString = Utilities2.ConnectionStrings(c)
            connection.ConnectionTimeout = 3
            Try
                connection.Open()
                connection.Close()
                result = Utilities2.ConnectionStrings(c)
                Exit For
            Catch ex As Exception
            End Try
        Next c
        Return result
    End Function

    ''' <summary>
    ''' Reports whether a local query for key returns a count of exactly 1. The count is the first
    ''' column of the last row read, and no rows leaves it at 0. A count of 0 and a count of 2 both
    ''' give False, and so does any error while opening or querying.
    ''' </summary>
    Public Function HasSqliteRecord(key As String) As Boolean
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        Dim count As Integer
        ' Always uses the store named by Utilities2.TimeText; unlike the read and write helpers
        ' below, there is no database choice here.
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            ' The key is placed directly between two table texts, so the statement text depends on
            ' key exactly as given.
            command.CommandText = StringTable2.GetText(643610271) & key & StringTable2.GetText(643501819)
            Dim reader As SQLiteDataReader = command.ExecuteReader()
            While (reader.Read())
                count = reader.GetInt32(0)
            End While
            reader.Close()
            connection.Close()
        Catch ex As Exception
            connection.Close()
            Return False
        End Try
        If count = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads one text value for key from Utilities2.DateText when useDateDatabase is True, and from
    ''' Utilities2.TimeText otherwise. When several rows return, the last row's first column wins,
    ''' and no rows or any error gives String.Empty. RunStartupChecks passes some of these results
    ''' straight to CDate, so an empty result there throws, and its catch turns that into an exit.
    ''' </summary>
    Public Function ReadSqliteStringValue(key As String, useDateDatabase As Boolean) As String
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        Dim value As String = String.Empty
        If useDateDatabase = True Then
            connection.ConnectionString = Utilities2.DateText
        Else
            connection.ConnectionString = Utilities2.TimeText
        End If
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606891) & key & StringTable2.GetText(643501819)
            Dim reader As SQLiteDataReader = command.ExecuteReader()
            While (reader.Read())
                ' GetString throws if the column is NULL or not text. That exception is caught
                ' below, and the method then returns an empty string.
                value = reader.GetString(0)
            End While
            reader.Close()
            connection.Close()
        Catch ex As Exception
            connection.Close()
            Return String.Empty
        End Try
        Return value
    End Function

    ''' <summary>
    ''' Runs a statement built from value and key against the chosen local store.
    ''' SaveSqliteRecordBatch frames its statement with the same two table texts. Errors are
    ''' swallowed without a message, so a caller cannot tell whether the write happened.
    ''' RunStartupChecks uses this to blank stored values, record the last check time and set the
    ''' status.
    ''' </summary>
    Public Sub WriteSqliteRecord(key As String, value As String, useDateDatabase As Boolean)
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        ' Every occurrence of one table text in value is replaced with another before value goes
        ' into the statement. The key does not pass through this substitution.
        value = Replace(value, StringTable2.GetText(643501819), StringTable2.GetText(643501811))
        If useDateDatabase = True Then
            connection.ConnectionString = Utilities2.DateText
        Else
            connection.ConnectionString = Utilities2.TimeText
        End If
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606843) & value & StringTable2.GetText(643606814) & key & StringTable2.GetText(643501819)
            ' ExecuteReader runs a statement that returns no rows, and the reader is closed at
            ' once so the connection can be closed.
            Dim reader As SQLiteDataReader = command.ExecuteReader()
            reader.Close()
        Catch ex As Exception
            connection.Close()
        End Try
        ' Close runs on both the success and error paths, and calling it on an already closed
        ' connection raises no error.
        connection.Close()
    End Sub

    ''' <summary>
    ''' Applies the same value substitution as WriteSqliteRecord but uses a different statement
    ''' frame, with key, then a separator, then value, always against Utilities2.TimeText. Unlike
    ''' WriteSqliteRecord, a failure is shown to the user in a message box.
    ''' </summary>
    Public Sub SaveSqliteRecord(key As String, value As String)
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        value = Replace(value, StringTable2.GetText(643501819), StringTable2.GetText(643501811))
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606786) & key & StringTable2.GetText(643497360) & value & StringTable2.GetText(643510001)
            Dim reader As SQLiteDataReader = command.ExecuteReader()
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
    End Sub

    ''' <summary>
    ''' Runs the WriteSqliteRecord statement form once per key and value pair over a single
    ''' connection to Utilities2.TimeText. Both arrays are read from index 1 to UBound(keys), so
    ''' values needs at least as many slots as keys, and index 0 of each is ignored.
    ''' RunStartupChecks passes arrays with upper bounds of 6 or 3. Values here skip the
    ''' substitution that WriteSqliteRecord applies.
    ''' </summary>
    Public Sub SaveSqliteRecordBatch(keys() As String, values() As String)
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            ' An exception stops the loop. Pairs already executed stay written, the remaining
            ' pairs are skipped, and the error is then shown.
            For v As Integer = 1 To UBound(keys)
                command.CommandText = StringTable2.GetText(643606843) & values(v) & StringTable2.GetText(643606814) & keys(v) & StringTable2.GetText(643501819)
                Dim reader As SQLiteDataReader = command.ExecuteReader()
                reader.Close()
            Next v
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
    End Sub

    ''' <summary>
    ''' Stores level in the local Utilities2.TimeText database and then locks parts of the main
    ''' form. level must be numeric text, because CInt runs after the Try block and a non-numeric
    ''' level throws to the caller. For example, "0" leaves the controls as they are, while "2"
    ''' disables HostTextBox, TextBox33, PortTextBox, TextBox27 and Button18 and hides AddButton.
    ''' Nothing in this method re-enables them.
    ''' </summary>
    Public Sub RestrictMainFormControls(level As String)
        Dim connection As New SQLiteConnection
        Dim command As New SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606986) & level & StringTable2.GetText(643501819)
            Dim reader As SQLiteDataReader = command.ExecuteReader()
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
        ' The controls change even when the database step failed, because this check follows the
        ' Try block.
        If Not CInt(level) = 0 Then
            My.Forms.Hauptform.HostTextBox.Enabled = False
            My.Forms.Hauptform.TextBox33.Enabled = False
            My.Forms.Hauptform.PortTextBox.Enabled = False
            My.Forms.Hauptform.TextBox27.Enabled = False
            My.Forms.Hauptform.AddButton.Visible = False
            My.Forms.Hauptform.Button18.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adds or changes a server record for key through Utilities2.ProfileName. A count query picks
    ''' the path. A count above 0 runs a statement that uses only value4 and key; otherwise a
    ''' statement with key and all four values runs. Returns True when the statements complete, and
    ''' False after showing two message boxes on any error.
    ''' </summary>
    Public Function SaveMySqlUserRecord(key As String, value1 As String, value2 As String, value3 As String, value4 As String) As Boolean
        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        connection.ConnectionString = Utilities2.ProfileName
        Dim reader As MySqlDataReader
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606947) & key & StringTable2.GetText(643501819)
            reader = command.ExecuteReader
            Dim found As Boolean
            ' found reflects only the last row read. With no rows it keeps its default of False,
            ' which leads to the four-value statement.
            While reader.Read
                If reader.GetInt32(0) > 0 Then
                    found = True
                Else
                    found = False
                End If
            End While
            reader.Close()
            If found = False Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643606643) & key & StringTable2.GetText(643509791) & value1 & StringTable2.GetText(643497360) & value2 & StringTable2.GetText(643497360) & value3 & StringTable2.GetText(643497360) & value4 & StringTable2.GetText(643510001)
                reader = command.ExecuteReader()
                reader.Close()
            ElseIf found = True Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643606551) & value4 & StringTable2.GetText(643606738) & key & StringTable2.GetText(643501819)
                reader = command.ExecuteReader()
                reader.Close()
            End If
            connection.Close()
            Return True
        Catch ex As Exception
            MsgBox(StringTable2.GetText(643606718), vbCritical, My.Forms.Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Links a license key to this machine on the server. A count query on licenseKey sets found.
    ''' Next, the date from GetStoredDate, called with an empty hardware value, must not be earlier
    ''' than activationDate. Only then, and only when found, does a statement record hardwareId, the
    ''' machine name, user name, OS version, activationDate twice and the key. Any exception shows
    ''' two message boxes and returns False.
    ''' </summary>
    Public Function RegisterMySqlInstallation(ByVal licenseKey As String, ByVal hardwareId As String, ByVal activationDate As String) As Boolean
        Dim found As Boolean = False
        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        connection.ConnectionString = Utilities2.ProfileName
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606689) & licenseKey & StringTable2.GetText(643607406)
            Dim reader As MySqlDataReader = command.ExecuteReader()
            While reader.Read
                If reader.GetInt32(0) > 0 Then
                    found = True
                Else
                    found = False
                End If
            End While
            reader.Close()
            ' GetStoredDate opens its own connection while this one is still open. For example, if
            ' it falls back to the formatted 2000-01-01 and activationDate is any later day,
            ' Compare is negative and registration is refused. Both sides are parsed from text by
            ' CDate and DateValue, so the format text must parse under the current culture.
            If DateTime.Compare(CDate(GetStoredDate(licenseKey, String.Empty)), DateValue(activationDate)) < 0 Then
                connection.Close()
                Return False
            End If
            ' The date test runs before this check, so an unknown key only gets here when its
            ' stored date is not earlier than activationDate.
            If found = False Then
                Return False
            ElseIf found = True Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643607365) & hardwareId & StringTable2.GetText(643607333) & Environment.MachineName & StringTable2.GetText(643607315) & Environment.UserName & StringTable2.GetText(643607548) & Environment.OSVersion.ToString() & StringTable2.GetText(643607527) & activationDate & StringTable2.GetText(643607500) & activationDate & StringTable2.GetText(643607444) & licenseKey & StringTable2.GetText(643501819)
                reader = command.ExecuteReader()
                reader.Close()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(StringTable2.GetText(643607161), vbCritical, My.Forms.Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Confirms that licenseKey and hardwareId are registered together on the server and logs this
    ''' start. It uses the same count-then-date gate as RegisterMySqlInstallation, but both of its
    ''' queries include hardwareId. When the gate passes, it reads an installation number and runs a
    ''' statement with that number plus the machine name, user name and OS version. Any error
    ''' returns False without a message.
    ''' </summary>
    Public Function ValidateMySqlInstallation(ByVal licenseKey As String, ByVal hardwareId As String, ByVal checkDate As String) As Boolean
        Dim installationId As Integer
        Dim found As Boolean = False
        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        connection.ConnectionString = Utilities2.ProfileName
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606689) & licenseKey & StringTable2.GetText(643607136) & hardwareId & StringTable2.GetText(643607122)
            Dim reader As MySqlDataReader = command.ExecuteReader()
            While reader.Read
                If reader.GetInt32(0) > 0 Then
                    found = True
                Else
                    found = False
                End If
            End While
            reader.Close()
            ' If the stored date is the same day as checkDate, Compare returns 0 and validation
            ' continues. If it is one day earlier, Compare is negative and the method returns
            ' False.
            If DateTime.Compare(CDate(GetStoredDate(licenseKey, hardwareId)), DateValue(checkDate)) < 0 Then
                connection.Close()
                Return False
            End If
            If found = False Then
                Return False
            ElseIf found = True Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643607092) & licenseKey & StringTable2.GetText(643607136) & hardwareId & StringTable2.GetText(643607122)
                reader = command.ExecuteReader()
                While reader.Read
                    ' The last row wins. With no rows, installationId stays 0, and that 0 goes
                    ' into the following statement.
                    installationId = reader.GetInt32(0)
                End While
                reader.Close()
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643607043) & installationId & StringTable2.GetText(643509791) & Environment.MachineName & StringTable2.GetText(643509791) & Environment.UserName & StringTable2.GetText(643509791) & Environment.OSVersion.ToString() & StringTable2.GetText(643607202)
                reader = command.ExecuteReader()
                reader.Close()
                connection.Close()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            connection.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the server date for licenseKey and hardwareId, formatted with a table format text.
    ''' When the count query finds nothing, or any error occurs, it returns DateSerial(2000, 1, 1)
    ''' in the same format, which callers compare as an early date. Errors also show two message
    ''' boxes, so a failing server produces dialogs during registration and validation.
    ''' </summary>
    Public Function GetStoredDate(ByVal licenseKey As String, ByVal hardwareId As String) As String
        Dim storedDate As Date
        Dim found As Boolean
        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        connection.ConnectionString = Utilities2.ProfileName
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606689) & licenseKey & StringTable2.GetText(643607136) & hardwareId & StringTable2.GetText(643501819)
            Dim reader As MySqlDataReader = command.ExecuteReader()
            While reader.Read
                If reader.GetInt32(0) > 0 Then
                    found = True
                Else
                    found = False
                End If
            End While
            reader.Close()
            If found = False Then
                connection.Close()
                Return Format(DateSerial(2000, 1, 1), StringTable2.GetText(643514202))
            ElseIf found = True Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643607180) & licenseKey & StringTable2.GetText(643607136) & hardwareId & StringTable2.GetText(643501819)
                reader = command.ExecuteReader()
                While reader.Read
                    ' If the count was above 0 but this query returns no row, storedDate keeps the
                    ' default Date value, and that value is formatted and returned.
                    storedDate = reader.GetDateTime(0)
                End While
                reader.Close()
                connection.Close()
                ' DateValue drops the time of day so callers compare whole days. For example, a
                ' value stored with an afternoon time is returned as midnight of the same day.
                storedDate = DateValue(storedDate)
                Return Format(storedDate, StringTable2.GetText(643514202))
            Else
                Return Format(DateSerial(2000, 1, 1), StringTable2.GetText(643514202))
            End If
        Catch ex As Exception
            MsgBox(StringTable2.GetText(643607893), vbCritical, My.Forms.Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
            Return Format(DateSerial(2000, 1, 1), StringTable2.GetText(643514202))
        End Try
    End Function

    ''' <summary>
    ''' Fetches server settings for licenseKey and hardwareId and applies them locally. settingValue
    ''' starts from a table text and isInitialized starts at False; a found record replaces both
    ''' with the last row's text and Boolean. Whatever was obtained, the method then passes
    ''' settingValue to RestrictMainFormControls, saves isInitialized to the local store and copies
    ''' it into Utilities2.IsInitialized. Server errors show two message boxes but do not stop these
    ''' local steps.
    ''' </summary>
    Public Sub LoadMySqlSettings(licenseKey As String, hardwareId As String)
        Dim isInitialized As Boolean
        Dim found As Boolean
        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        Dim settingValue As String = StringTable2.GetText(643466370)
        connection.ConnectionString = Utilities2.ProfileName
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643606689) & licenseKey & StringTable2.GetText(643607136) & hardwareId & StringTable2.GetText(643501819)
            Dim reader As MySqlDataReader = command.ExecuteReader()
            While reader.Read
                If reader.GetInt32(0) > 0 Then
                    found = True
                Else
                    found = False
                End If
            End While
            reader.Close()
            If found = False Then
                connection.Close()
            ElseIf found = True Then
                command.Connection = connection
                command.CommandText = StringTable2.GetText(643607868) & licenseKey & StringTable2.GetText(643607136) & hardwareId & StringTable2.GetText(643501819)
                reader = command.ExecuteReader()
                While reader.Read
                    settingValue = reader.GetString(0)
                    isInitialized = reader.GetBoolean(1)
                End While
                reader.Close()
                connection.Close()
            End If
        Catch ex As Exception
            MsgBox(StringTable2.GetText(643608049), vbCritical, DirectCast(My.Forms.Hauptform, Form).Text)
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
        ' This call sits outside the Try, so a settingValue that CInt cannot convert throws from
        ' here to the caller.
        RestrictMainFormControls(settingValue)
        ' CByte(True) is 255 and CByte(False) is 0, so the store holds "255" or "0".
        ' RunStartupChecks reads the value back with CBool, where "255" gives True and "0" gives
        ' False.
        WriteSqliteRecord(StringTable2.GetText(643608024), CStr(CByte(isInitialized)), False)
        Utilities2.IsInitialized = isInitialized
    End Sub

    ''' <summary>
    ''' Decides at launch whether the application may continue. It reads the hardware value and the
    ''' locally stored key, expiry date, next check date, stored hardware value, status and
    ''' initialized flag, then rejects blocked hardware. It then branches on Utilities2.IsBusy. When
    ''' True, it contacts the server to register or validate and refreshes the local values; when
    ''' False, it checks those values without the server. An exception anywhere ends the process.
    ''' </summary>
    Public Sub RunStartupChecks()
        Dim serverDate, serverTime As String
        Dim licenseExpiry, nextCheckDate As Date
        Dim storedHardwareId, hardwareId, licenseStatus, enteredKey, licenseKey As String
        Try
' Target of the GoTo used after a hardware change is recorded. Reaching it again repeats every
' step below, and because the stored key was blanked, the server path then asks for a key.
CheckStart:
            hardwareId = QueryWmiValue(0)
            If hardwareId = String.Empty Then
                MsgBox(StringResources.LicenseMsg01(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg02(FormTextLoader.StepCounter) & StringTable2.GetText(643608000), vbCritical, My.Forms.Hauptform.Text)
                Environment.Exit(-1)
            End If
            ' The catch block shows its message only when this flag is False. From here until a
            ' branch sets it False before leaving, an exception exits without that message, unless
            ' other code changes the flag.
            MySqlHelper.IsConnected = True
            licenseKey = ReadSqliteStringValue(StringTable2.GetText(643501548), False)
            ' CDate throws on an empty or unparsable stored value, and the catch turns that into
            ' an exit. These entries must therefore already hold parsable dates for the method to
            ' get past this point.
            licenseExpiry = CDate(ReadSqliteStringValue(StringTable2.GetText(643607964), False))
            nextCheckDate = CDate(ReadSqliteStringValue(StringTable2.GetText(643607947), False))
            storedHardwareId = ReadSqliteStringValue(StringTable2.GetText(643607671), False)
            licenseStatus = ReadSqliteStringValue(StringTable2.GetText(643607657), False)
            Utilities2.IsInitialized = CBool(ReadSqliteStringValue(StringTable2.GetText(643608024), False))
            ' Must run before the Contains calls below, because until then the arrays are Nothing.
            InitializeLookupTables()
            If BlockedIds.Contains(storedHardwareId) Then
                MsgBox(StringResources.LicenseMsg38(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg19(FormTextLoader.StepCounter) & StringTable2.GetText(643608000), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                Environment.Exit(-1)
            End If
            ' True takes the server path. False takes the offline path, which relies only on the
            ' local values and the system clock.
            Select Case Utilities2.IsBusy
                Case True
                    My.Forms.Hauptform.GroupBox2.Visible = True
                    MySqlRecordLoader.LoadRecordsFromMySql()
                    HintStore.LoadHints()
                    My.Forms.Hauptform.PictureBox15.Visible = True
                    ' The server time is read twice, once for the date text and once for the time
                    ' text, and both are stored locally later.
                    serverDate = Format(TimeFetcher.ReadTimeFromDatabase(), StringTable2.GetText(643514202))
                    serverTime = Format(TimeFetcher.ReadTimeFromDatabase(), StringTable2.GetText(643612422))
                    Select Case licenseKey
                        Case String.Empty
                            ' Reached only when no key is stored. Cancelling, or leaving the box
                            ' empty, ends the process.
                            enteredKey = InputBox(StringResources.LicenseMsg03(FormTextLoader.StepCounter), My.Forms.Hauptform.Text, String.Empty)
                            If enteredKey = String.Empty Then
                                Environment.Exit(-1)
                            End If
                            If RegisterMySqlInstallation(enteredKey, hardwareId, serverDate) = False Then
                                MsgBox(StringResources.LicenseMsg04(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg05(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg06(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                Environment.Exit(-1)
                            Else
                                ' Slots 1 to 6 are used and slot 0 is ignored, matching the loop
                                ' in SaveSqliteRecordBatch that starts at 1.
                                Dim keys(), values() As String
                                ReDim keys(6)
                                ReDim values(6)
                                keys(1) = StringTable2.GetText(643501548)
                                values(1) = enteredKey
                                keys(2) = StringTable2.GetText(643607964)
                                ' The expiry comes from the server record and is fetched again now
                                ' that registration has succeeded.
                                values(2) = GetStoredDate(enteredKey, hardwareId)
                                keys(3) = StringTable2.GetText(643607947)
                                ' If serverDate is the 10th of a 30-day month, the next check date
                                ' is the 1st of the following month, 21 days later. After that
                                ' date the offline path refuses to start unless the hardware value
                                ' is exempt.
                                values(3) = Format(DateAdd(DateInterval.Day, 21, CDate(serverDate)), StringTable2.GetText(643514202))
                                keys(4) = StringTable2.GetText(643607671)
                                values(4) = hardwareId
                                keys(5) = StringTable2.GetText(643607657)
                                ' LicenseMsg07 is stored as the status, and the offline path
                                ' requires the stored status to equal this same text, so both must
                                ' come from the same StepCounter entry.
                                values(5) = StringResources.LicenseMsg07(FormTextLoader.StepCounter)
                                keys(6) = StringTable2.GetText(643607636)
                                values(6) = serverTime
                                SaveSqliteRecordBatch(keys, values)
                                LoadMySqlSettings(enteredKey, hardwareId)
                                MsgBox(StringResources.LicenseMsg08(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg09(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643607616), MsgBoxStyle.Information, My.Forms.Hauptform.Text)
                                My.Forms.Hauptform.PictureBox15.Visible = True
                                My.Forms.Hauptform.PictureBox1.Visible = False
                                MySqlHelper.IsConnected = False
                                Exit Sub
                            End If
                        Case Else
                            ' A key is stored, but with a different hardware value. The user may
                            ' record a move to this machine, and answering No ends the process.
                            If storedHardwareId <> hardwareId Then
                                Dim answer As MsgBoxResult = MsgBox(StringResources.LicenseMsg10(FormTextLoader.StepCounter) & StringTable2.GetText(643533007) & StringResources.LicenseMsg11(FormTextLoader.StepCounter) & StringTable2.GetText(643533007) & StringResources.LicenseMsg12(FormTextLoader.StepCounter) & StringTable2.GetText(643533007) & StringResources.LicenseMsg13(FormTextLoader.StepCounter) & StringTable2.GetText(643553676) & StringResources.LicenseMsg14(FormTextLoader.StepCounter) & StringTable2.GetText(643553676) & StringResources.LicenseMsg15(FormTextLoader.StepCounter) & StringTable2.GetText(643553676) & StringResources.LicenseMsg16(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, My.Forms.Hauptform.Text)
                                If answer = MsgBoxResult.Yes Then
                                    Dim usageRecorded As Boolean = RecordMySqlUsage(licenseKey, storedHardwareId, hardwareId)
                                    If usageRecorded = False Then
                                        ' If recording fails, only a message is shown, and
                                        ' execution continues into validation with the new
                                        ' hardware value.
                                        MsgBox(StringResources.LicenseMsg17(FormTextLoader.StepCounter) & StringTable2.GetText(643607611), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                    Else
                                        ' Blanking the stored hardware value and key before the
                                        ' restart makes the next pass take the empty-key
                                        ' registration branch.
                                        WriteSqliteRecord(StringTable2.GetText(643607671), String.Empty, False)
                                        WriteSqliteRecord(StringTable2.GetText(643501548), String.Empty, False)
                                        GoTo CheckStart
                                    End If
                                Else
                                    Environment.Exit(-1)
                                End If
                            End If
                            Select Case ValidateMySqlInstallation(licenseKey, hardwareId, serverDate)
                                Case False
                                    MsgBox(StringResources.LicenseMsg18(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg19(FormTextLoader.StepCounter) & StringTable2.GetText(643607578), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                    Environment.Exit(-1)
                                Case Else
                                    Dim keys(), values() As String
                                    ReDim keys(3)
                                    ReDim values(3)
                                    keys(1) = StringTable2.GetText(643607964)
                                    ' QueryWmiValue is called again here instead of reusing
                                    ' hardwareId, and it returns the value read at the start
                                    ' unless the WMI data has changed.
                                    values(1) = GetStoredDate(licenseKey, QueryWmiValue(0))
                                    keys(2) = StringTable2.GetText(643607947)
                                    values(2) = Format(DateAdd(DateInterval.Day, 21, CDate(serverDate)), StringTable2.GetText(643514202))
                                    keys(3) = StringTable2.GetText(643607657)
                                    values(3) = StringResources.LicenseMsg07(FormTextLoader.StepCounter)
                                    SaveSqliteRecordBatch(keys, values)
                                    LoadMySqlSettings(licenseKey, hardwareId)
                                    My.Forms.Hauptform.PictureBox15.Visible = True
                                    My.Forms.Hauptform.PictureBox1.Visible = False
                                    MySqlHelper.IsConnected = False
                                    ' The server time is recorded last, and the offline path later
                                    ' compares the local clock against this text.
                                    WriteSqliteRecord(StringTable2.GetText(643607636), serverTime, False)
                                    Exit Sub
                            End Select
                    End Select
                Case False
                    My.Forms.Hauptform.GroupBox2.Visible = False
                    My.Forms.Hauptform.PictureBox15.Visible = False
                    Select Case licenseKey
                        Case String.Empty
                            MsgBox(StringResources.LicenseMsg20(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg21(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg22(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg23(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                            Environment.Exit(-1)
                        Case Else
                            ' The two values are compared as text, not as dates, so the order
                            ' follows time only when the format text puts larger units first. If
                            ' the current time sorts before the last recorded time, the stored key
                            ' is blanked and the process exits.
                            If Format(Now, StringTable2.GetText(643612422)) < ReadSqliteStringValue(StringTable2.GetText(643607636), False) Then
                                MsgBox(StringResources.LicenseMsg24(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg21(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg25(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg23(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                WriteSqliteRecord(StringTable2.GetText(643501548), String.Empty, False)
                                Environment.Exit(-1)
                            End If
                            ' Any status other than LicenseMsg07 stops the start, including the
                            ' LicenseMsg31 written below after an expiry or a missed check.
                            If licenseStatus <> StringResources.LicenseMsg07(FormTextLoader.StepCounter) Then
                                MsgBox(StringResources.LicenseMsg26(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg27(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg28(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                Environment.Exit(-1)
                            End If
                            ' DateValue drops the time of day, so on the expiry day itself the
                            ' dates are equal and the start continues. From the next day on, the
                            ' start stops and the status is set to LicenseMsg31, which also blocks
                            ' later offline starts.
                            If DateValue(Now) > licenseExpiry Then
                                MsgBox(StringResources.LicenseMsg24(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg21(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg29(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg30(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                WriteSqliteRecord(StringTable2.GetText(643607657), StringResources.LicenseMsg31(FormTextLoader.StepCounter), False)
                                Environment.Exit(-1)
                            ElseIf DateValue(Now) > nextCheckDate And Not ExemptIds.Contains(storedHardwareId) Then
                                MsgBox(StringResources.LicenseMsg21(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg27(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg28(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                WriteSqliteRecord(StringTable2.GetText(643607657), StringResources.LicenseMsg31(FormTextLoader.StepCounter), False)
                                Environment.Exit(-1)
                            ElseIf ExemptIds.Contains(storedHardwareId) Then
                                If storedHardwareId = hardwareId Then
                                    MySqlHelper.IsConnected = False
                                    My.Forms.Hauptform.PictureBox1.Visible = True
                                    My.Forms.Hauptform.PictureBox15.Visible = False
                                    My.Forms.Hauptform.Label63.Text = StringResources.LicenseMsg32(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & Format(licenseExpiry, StringTable2.GetText(643485612)) & StringTable2.GetText(643529776) & StringResources.LicenseMsg33(FormTextLoader.StepCounter)
                                    ' Records the current local time so the next offline start can
                                    ' compare against it.
                                    WriteSqliteRecord(StringTable2.GetText(643607636), Format(Now, StringTable2.GetText(643612422)), False)
                                    Exit Sub
                                End If
                                MsgBox(StringResources.LicenseMsg34(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg21(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg25(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg23(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                WriteSqliteRecord(StringTable2.GetText(643501548), String.Empty, False)
                                Environment.Exit(-1)
                            Else
                                ' Non-exempt hardware before its next check date. A match shows
                                ' the next check date on the label, and a mismatch blanks the
                                ' stored key and exits.
                                If storedHardwareId = hardwareId Then
                                    MySqlHelper.IsConnected = False
                                    My.Forms.Hauptform.PictureBox1.Visible = True
                                    My.Forms.Hauptform.PictureBox15.Visible = False
                                    My.Forms.Hauptform.Label63.Text = StringResources.LicenseMsg32(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & Format(nextCheckDate, StringTable2.GetText(643485612)) & StringTable2.GetText(643529776) & StringResources.LicenseMsg33(FormTextLoader.StepCounter)
                                    WriteSqliteRecord(StringTable2.GetText(643607636), Format(Now, StringTable2.GetText(643612422)), False)
                                    Exit Sub
                                End If
                                MsgBox(StringResources.LicenseMsg34(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg21(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & My.Forms.Hauptform.Text & StringTable2.GetText(643529776) & StringResources.LicenseMsg25(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg23(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
                                WriteSqliteRecord(StringTable2.GetText(643501548), String.Empty, False)
                                Environment.Exit(-1)
                            End If
                    End Select
            End Select
        Catch ex As Exception
            ' The message appears only while MySqlHelper.IsConnected is False, and in every case
            ' the process then ends.
            If MySqlHelper.IsConnected = False Then
                MsgBox(StringResources.LicenseMsg35(FormTextLoader.StepCounter) & StringTable2.GetText(643529776) & StringResources.LicenseMsg36(FormTextLoader.StepCounter), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
            End If
            Environment.Exit(-1)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same first search as QueryWmiValue, but without the second query or any exception
    ''' handling. It returns the value property of the first object whose key property equals index,
    ''' even when that value is empty, and String.Empty when no object matches. Exceptions reach the
    ''' caller.
    ''' </summary>
    Public Function FindWmiValue(index As Integer) As String
        Dim searcher As New ManagementObjectSearcher(StringTable2.GetText(643610138))
        Dim item As ManagementObject
        For Each item In searcher.Get()
            If item(StringTable2.GetText(643610358)) = index Then
                Return item(StringTable2.GetText(643610346)).ToString()
            End If
        Next item
        Return String.Empty
    End Function

    ''' <summary>
    ''' Logs a hardware change for licenseKey on the server and, when the key's record is not
    ''' locked, runs a further statement with the key. The first query's last row supplies the
    ''' installation number and the lock flag; with no rows they stay 0 and False. The log statement
    ''' carries the installation number, machine name, user name, OS version, both hardware values,
    ''' the key and the local addresses. Returns True whenever the statements complete, including
    ''' when the record is locked.
    ''' </summary>
    Public Function RecordMySqlUsage(ByVal licenseKey As String, ByVal oldHardwareId As String, ByVal newHardwareId As String) As Boolean
        Dim installationId As Integer
        Dim isLocked As Boolean
        Dim connection As New MySqlConnection
        Dim command As New MySqlCommand
        connection.ConnectionString = Utilities2.ProfileName
        Dim reader As MySqlDataReader
        Dim addresses As String
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetText(643607799) & licenseKey & StringTable2.GetText(643501819)
            reader = command.ExecuteReader()
            While reader.Read()
                installationId = reader.GetInt32(0)
                isLocked = reader.GetBoolean(1)
            End While
            reader.Close()
            ' The addresses are gathered before the log statement because they are part of it. A
            ' DNS failure here is caught and makes the method return False.
            addresses = GetLocalAddresses()
            command.CommandText = StringTable2.GetText(643607723) & installationId & StringTable2.GetText(643509791) & Environment.MachineName & StringTable2.GetText(643509791) & Environment.UserName & StringTable2.GetText(643509791) & Environment.OSVersion.ToString() & StringTable2.GetText(643608349) & oldHardwareId & StringTable2.GetText(643509791) & newHardwareId & StringTable2.GetText(643509791) & licenseKey & StringTable2.GetText(643509791) & addresses & StringTable2.GetText(643510001)
            reader = command.ExecuteReader
            reader.Close()
            If isLocked = False Then
                command.CommandText = StringTable2.GetText(643608329) & licenseKey & StringTable2.GetText(643501819)
                reader = command.ExecuteReader
                reader.Close()
            ElseIf isLocked = True Then
                ' A locked record shows a message but still returns True, so RunStartupChecks
                ' still blanks the local values and restarts.
                MsgBox(StringResources.LicenseMsg37(FormTextLoader.StepCounter) & StringTable2.GetText(643608534), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
            End If
            ' Runs the command text that is already set a second time: the key statement when the
            ' record is not locked, and the log statement when it is.
            reader = command.ExecuteReader
            reader.Close()
            connection.Close()
            Return True
        Catch ex As Exception
            connection.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Joins the host's DNS addresses into one text, with the same separator after each, so the
    ''' result ends with a separator. For example, two addresses give the first address, a
    ''' separator, the second address and a separator. A host entry with no addresses gives an empty
    ''' string.
    ''' </summary>
    Private Function GetLocalAddresses() As String
        Dim hostName As String = System.Net.Dns.GetHostName()
        Dim hostEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(hostName)
        Dim output As String = String.Empty
        For Each address As System.Net.IPAddress In hostEntry.AddressList
            output += (address.ToString() & StringTable2.GetText(643553676))
        Next

        Return output

    End Function

    ''' <summary>
    ''' Picks a connection string by racing opens. Entries 1 and 2 open asynchronously together, and
    ''' the first callback to succeed sets FastestIndex. Only if neither opens within 3 seconds is
    ''' entry 3 tried alone for another 3 seconds. The list needs at least three entries, because
    ''' all three are read before the Try. Returns String.Empty when an exception occurs inside the
    ''' Try.
    ''' </summary>
    Public Function FindFastestConnectionString() As String
        Utilities2.BuildConnectionStrings()
        Dim firstConnection As New MySqlConnection
        Dim secondConnection As New MySqlConnection
        Dim thirdConnection As New MySqlConnection
        Dim startTime As Date
        Dim timeoutSeconds As Integer = 3
        Dim result As String = String.Empty
        firstConnection.ConnectionString = Utilities2.ConnectionStrings(1)
        secondConnection.ConnectionString = Utilities2.ConnectionStrings(2)
        thirdConnection.ConnectionString = Utilities2.ConnectionStrings(3)
        firstConnection.ConnectionTimeout = 3
        secondConnection.ConnectionTimeout = 3
        thirdConnection.ConnectionTimeout = 3
        Try
            startTime = Now
            ' Reset before the opens start, because a value left from an earlier call would end
            ' the wait loop at once.
            FastestIndex = 0
            firstConnection.BeginOpen(New AsyncCallback(AddressOf OnFirstConnectionOpened), firstConnection)
            secondConnection.BeginOpen(New AsyncCallback(AddressOf OnSecondConnectionOpened), secondConnection)
            ' Polls continuously on the calling thread until a callback sets FastestIndex or
            ' timeoutSeconds have passed since startTime.
            Do
            Loop Until FastestIndex > 0 Or Now > DateAdd(DateInterval.Second, timeoutSeconds, startTime)
            firstConnection.Close()
            secondConnection.Close()
            ' The index is read from the shared field here, after both connections have been
            ' closed.
            If FastestIndex > 0 Then
                result = Utilities2.ConnectionStrings(FastestIndex)
                Exit Try
            End If
            startTime = Now
            thirdConnection.BeginOpen(New AsyncCallback(AddressOf OnThirdConnectionOpened), thirdConnection)
            Do
            Loop Until FastestIndex > 0 Or Now > DateAdd(DateInterval.Second, timeoutSeconds, startTime)
            thirdConnection.Close()
            ' If the third open also failed to finish in time, FastestIndex is still 0, and
            ' element 0 of the list is returned.
            result = Utilities2.ConnectionStrings(FastestIndex)
        Catch ex As Exception
            firstConnection.Close()
            secondConnection.Close()
            thirdConnection.Close()
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Completion callback for entry 1. EndOpen throws when the open failed, so FastestIndex is set
    ''' only on success and failures are ignored.
    ''' </summary>
    Private Sub OnFirstConnectionOpened(e As IAsyncResult)
        Try
            Dim connection As MySqlConnection = CType(e.AsyncState, MySqlConnection)
            connection.EndOpen(e)
            FastestIndex = 1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works the same as the first callback, for entry 2.
    ''' </summary>
    Private Sub OnSecondConnectionOpened(e As IAsyncResult)
        Try
            Dim connection As MySqlConnection = CType(e.AsyncState, MySqlConnection)
            connection.EndOpen(e)
            FastestIndex = 2
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works the same for entry 3, which is only started after the first two have timed out.
    ''' </summary>
    Private Sub OnThirdConnectionOpened(e As IAsyncResult)
        Try
            Dim connection As MySqlConnection = CType(e.AsyncState, MySqlConnection)
            connection.EndOpen(e)
            FastestIndex = 3
        Catch ex As Exception
        End Try
    End Sub
End Module
