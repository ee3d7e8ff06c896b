' Keeps two twelve-month sets of counter readings for one project in step between a SQLite table,
' the shared FormDataStore.Parameters(0) arrays and the twelve numbered controls of
' CounterReadingsDialog. Loading and saving each open their own connection from
' Utilities2.TimeText, while showing and reading touch only the form and the arrays.
' SaveCountsToDatabase writes whatever the arrays hold, so form edits reach the table only after
' ReadCountsFromForm has copied them in, and ValidateControlValues checks the same controls that
' ReadCountsFromForm converts.
Imports System.Data.SQLite

Module SqliteDataSync

#Region "Datenbankverbindung"

    ''' <summary>
    ''' Fills CounterReadingsA and CounterReadingsB, months 1 to 12, from the project's rows. Column 2 picks the array (1 or
    ''' 2), column 0 the month and column 1 the value. Rows with any other column 2 value are
    ''' skipped.
    ''' </summary>
    Public Sub LoadCountsFromDatabase(ByVal projektnummer As Integer)
        Dim conn As New SQLiteConnection
        Dim command As SQLiteCommand
        Dim reader As SQLiteDataReader
        command = New SQLiteCommand()

        ' ReDim without Preserve sets every month back to zero, so a month with no row in the
        ' table reads as 0; index 0 is allocated but never filled here.
        ReDim FormDataStore.Parameters(0).CounterReadingsA(12)
        ReDim FormDataStore.Parameters(0).CounterReadingsB(12)
        conn.ConnectionString = Utilities2.TimeText


        Try
            conn.Open()
            command.Connection = conn

            ' The project number goes between two fixed command fragments, and each result row
            ' must give month, value and selector as 32-bit integers in columns 0, 1 and 2.
            command.CommandText = StringTable2.chy(643477740) & projektnummer & StringTable2.chy(643501819)
            reader = command.ExecuteReader()
            Do While reader.Read() = True
                Select Case reader.GetInt32(2)
                    Case 1
                        ' A month outside 0 to 12 raises an exception, which the catch reports;
                        ' values stored from earlier rows stay in the arrays.
                        FormDataStore.Parameters(0).CounterReadingsA(reader.GetInt32(0)) = reader.GetInt32(1)
                    Case 2
                        FormDataStore.Parameters(0).CounterReadingsB(reader.GetInt32(0)) = reader.GetInt32(1)
                End Select

            Loop
            reader.Close()
            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            conn.Close()
            Exit Sub
        End Try

        conn.Close()

    End Sub

    ''' <summary>
    ''' Deletes the project's rows, then writes 24 rows: months 1 to 12 from CounterReadingsA, then months 1 to
    ''' 12 from CounterReadingsB. The delete must come first so a repeated save replaces rows rather than adding
    ''' to them.
    ''' </summary>
    Public Sub SaveCountsToDatabase(ByVal projektnummer As Integer)
        Dim conn As New SQLiteConnection
        Dim command As SQLiteCommand
        Dim reader As SQLiteDataReader
        command = New SQLiteCommand()

        Dim index As Integer

        conn.ConnectionString = Utilities2.TimeText


        Try
            conn.Open()
            command.Connection = conn

            ' Bestehende Einträge löschen
            command.CommandText = StringTable2.chy(643477671) & projektnummer & StringTable2.chy(643501819)
            ' Each statement runs through ExecuteReader and its reader is closed at once, so only
            ' one reader is open on the connection before the next command text is set.
            reader = command.ExecuteReader()
            reader.Close()

            'Eintrag neu erstellen
            For index = 1 To 12

                command.CommandText = StringTable2.chy(643478377) & projektnummer & StringTable2.chy(643478300) & index & StringTable2.chy(643497360) & FormDataStore.Parameters(0).CounterReadingsA(index) & StringTable2.chy(643510001)
                reader = command.ExecuteReader()
                reader.Close()

            Next


            For index = 1 To 12

                ' This loop differs from the first only in the fixed text after the project number
                ' and in reading CounterReadingsB.
                command.CommandText = StringTable2.chy(643478377) & projektnummer & StringTable2.chy(643478290) & index & StringTable2.chy(643497360) & FormDataStore.Parameters(0).CounterReadingsB(index) & StringTable2.chy(643510001)
                reader = command.ExecuteReader()
                reader.Close()

            Next


            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            conn.Close()
            Exit Sub
        End Try

        conn.Close()

    End Sub

    ''' <summary>
    ''' Table 1 shows CounterReadingsA and Table 2 shows CounterReadingsB in the twelve numbered controls. Any other value
    ''' changes nothing.
    ''' </summary>
    Public Sub ShowCountsOnForm(ByVal Table As Integer)
        Dim index As Integer

        Select Case Table
            Case 1
                For index = 1 To 12
                    ' Controls are found by a fixed name prefix plus the month number 1 to 12, and
                    ' every value goes through the same fixed format string.
                    ApplicationHost.GetForms().CounterReadingsDialog().Controls(StringTable2.chy(643494333) & index).Text = Format(FormDataStore.Parameters(0).CounterReadingsA(index), StringTable2.chy(643530951))
                Next
            Case 2
                For index = 1 To 12
                    ApplicationHost.GetForms().CounterReadingsDialog().Controls(StringTable2.chy(643494333) & index).Text = Format(FormDataStore.Parameters(0).CounterReadingsB(index), StringTable2.chy(643530951))
                Next
        End Select
    End Sub


    ''' <summary>
    ''' Copies the twelve controls back into the array picked by Table; any other Table value
    ''' changes nothing. CLng rounds halves to the nearest even number, so 2.5 is stored as 2 and
    ''' 3.5 as 4, and text it cannot convert throws to the caller, since nothing here catches it.
    ''' </summary>
    Public Sub ReadCountsFromForm(ByVal Table As Integer)
        Dim index As Integer

        Select Case Table
            Case 1
                For index = 1 To 12
                    FormDataStore.Parameters(0).CounterReadingsA(index) = CLng(ApplicationHost.GetForms().CounterReadingsDialog().Controls(StringTable2.chy(643494333) & index).Text)
                Next
            Case 2
                For index = 1 To 12
                    FormDataStore.Parameters(0).CounterReadingsB(index) = CLng(ApplicationHost.GetForms().CounterReadingsDialog().Controls(StringTable2.chy(643494333) & index).Text)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Returns True only when all twelve controls convert with CDbl; the first that fails, an empty
    ''' one included, ends the loop and shows the message picked by FormTextLoader.StepCounter. The
    ''' converted number is discarded.
    ''' </summary>
    Public Function ValidateControlValues() As Boolean
        Dim zahl As Double

        Try
            For index = 1 To 12
                zahl = CDbl(ApplicationHost.GetForms().CounterReadingsDialog().Controls(StringTable2.chy(643494333) & index).Text)
            Next

            ValidateControlValues = True
        Catch
            MsgBox(StringResources.dnq(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
            ValidateControlValues = False
        End Try
    End Function


#End Region

End Module
