' Keeps an in-memory array of entry records loaded from a SQLite database and shows it in the main
' form's detail list, with editing, saving, deleting and copying of entries. LoadEntries fills
' Records, RefreshListView turns Records into list rows and attaches a fresh Sorter, and
' ShowSelectedDetails copies the selected row's record into the edit fields. ValidateAndSave
' checks those fields, hands them to SaveEntryWithChecks or DeleteEntry, then reloads and redraws,
' so the array and list are rebuilt from the database after each completed pass. Each database
' method opens its own connection from Utilities2.TimeText and builds its statements by joining
' string-table text with values. Records is used from slot 1 upward, and slot 0 is never filled.
Imports System.Data.SQLite

Module PlantRecordStore
#Region "Structure"

    'Variable für das Sortieren
    Public Sorter As ListViewItemSorter

    'Variable für das Datasheet anlegen
    Public Records() As FacilityRecord
    Public RowCount As Integer
    ''' <summary>
    ''' ValidateAndSave narrows this with CInt and passes it as the id of the entry to update in
    ''' both save modes.
    ''' </summary>
    Public CurrentId As Long
    ''' <summary>
    ''' A position in Records, not an entry id, set by FindSelectedIndex to the slot of the matching
    ''' row.
    ''' </summary>
    Public SelectedIndex As Long

    ''' <summary>
    ''' One entry as held in Records. LoadEntries sets EntryId, Name, TypeIndex, GroupId, the two
    ''' measures, the two percents, the five optional values with their Has flags, CategoryCode,
    ''' SharePercent, Description and RevisionLevel. ReDim leaves every other field at its default
    ''' value.
    ''' </summary>
    Public Structure FacilityRecord
        Dim EntryId As Integer
        Dim IsActive As Boolean
        Dim Name As String
        Dim GroupId As Integer
        Dim TypeIndex As Integer
        Dim FirstMeasure As Single
        Dim SecondMeasure As Single
        ''' <summary>
        ''' Held as a fraction. LoadEntries divides the stored value by 100 and ShowSelectedDetails
        ''' multiplies by 100 again, so a stored 40 becomes 0.4 here and shows as 40 in the edit
        ''' box.
        ''' </summary>
        Dim FirstPercent As Single
        Dim SecondPercent As Single
        Dim Offset As Single
        ''' <summary>
        ''' Each Has flag is True only when the matching column was not NULL. When it is False the
        ''' value beside it is 0 from ReDim, so the flag is what tells a stored zero from a missing
        ''' value.
        ''' </summary>
        Dim HasQuantity As Boolean
        Dim Quantity As Long
        Dim HasFactor As Boolean
        Dim Factor As Single
        Dim HasTotal As Boolean
        Dim Total As Long
        Dim HasAmount As Boolean
        Dim Amount As Double
        Dim CategoryCode As Integer
        Dim HasBase As Boolean
        Dim Base As Long
        ''' <summary>
        ''' Unlike the two percents, this is not divided on load, because SaveEntryWithChecks
        ''' already writes the entered share divided by 100. An input of 25 is stored and held as
        ''' 0.25 and shown as 25 again.
        ''' </summary>
        Dim SharePercent As Single
        Dim Description As String
        Dim AltTotalOne As Long
        Dim AltTotalTwo As Long
        Dim RemarkOne As String
        Dim RemarkTwo As String
        Dim RemarkThree As String
        Dim RemarkFour As String
        Dim RemarkFive As String
        ''' <summary>
        ''' A value above 1 makes ShowSelectedDetails disable the measure, percent and share boxes
        ''' for this entry.
        ''' </summary>
        Dim RevisionLevel As Integer
        Dim FlagOne As Boolean
        Dim FlagTwo As Boolean
        Dim Level As Integer
        Dim MeasureOne As Double
        Dim MeasureTwo As Double
        Dim MeasureThree As Double
        Dim ValueOne As Single
        Dim ValueTwo As Single
        Dim ValueThree As Single
        Dim ValueFour As Single
        Dim ValueFive As Single
        Dim ValueSix As Single
        Dim FlagThree As Boolean
        Dim FlagFour As Boolean
    End Structure
#End Region


    ''' <summary>
    ''' Rebuilds Records from the database in two passes over one connection: a count query sizes
    ''' the array, then a row query fills it. The mode picks one of three query pairs, and mode 1
    ''' restricts both queries by FormDataStore.State.ActiveId. ValidateAndSave passes the selected
    ''' index of EntryComboBox as the mode, so the combo's item order must match cases 0 to 2. Any
    ''' other value leaves the command text unset. Errors are shown in a message box and leave
    ''' Records in whatever state it had reached.
    ''' </summary>
    Public Sub LoadEntries(ByVal mode As Integer)
        Dim i As Integer
        Dim conn As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        ' Every database method in this module reads its connection string from
        ' Utilities2.TimeText.
        conn.ConnectionString = Utilities2.TimeText
        Dim reader As SQLiteDataReader
        Try
            conn.Open()
            cmd.Connection = conn

            Select Case mode
                Case 0
                    cmd.CommandText = StringTable2.GetString(643488087)
                Case 1
                    ' The active id is spliced into the command text between two string-table
                    ' fragments, and the row query for mode 1 follows the same pattern.
                    cmd.CommandText = StringTable2.GetString(643488028) & CStr(FormDataStore.State.ActiveId) & StringTable2.GetString(643488233)
                Case 2
                    cmd.CommandText = StringTable2.GetString(643488210)
            End Select
            ' The count query is read as one integer in column 0. If it returns several rows the
            ' last one wins, and if it returns none HeatPumpCount keeps its previous value.
            reader = cmd.ExecuteReader
            While reader.Read
                MWP_Anlagen.HeatPumpCount = reader.GetInt32(0)
            End While
            reader.Close()

            ' ReDim Records(n) makes n + 1 slots, 0 to n, and discards the old contents. Slot 0
            ' stays empty and rows go into 1 to n. With a count of 0 the array is cut to the
            ' single empty slot, which RefreshListView reads as no entries.
            If MWP_Anlagen.HeatPumpCount > 0 Then
                ReDim Records(MWP_Anlagen.HeatPumpCount)
            Else
                ReDim Records(0)
                conn.Close()
                Exit Sub
            End If

            'DataReader starten
            cmd.Connection = conn
            Select Case mode
                Case 0
                    cmd.CommandText = StringTable2.GetString(643488138)
                Case 1
                    cmd.CommandText = StringTable2.GetString(643487829) & CStr(FormDataStore.State.ActiveId) & StringTable2.GetString(643487785)
                Case 2
                    cmd.CommandText = StringTable2.GetString(643487757)
            End Select

            reader.Close()
            reader = cmd.ExecuteReader

            ' i starts at 0, so the first row lands in Records(1). The rows returned here must not
            ' outnumber the count from the first query, since the array holds only that many slots
            ' after slot 0.
            While reader.Read
                i = i + 1
                Records(i).EntryId = reader.GetInt32(0)
                Records(i).Name = reader.GetString(1)
                Records(i).TypeIndex = reader.GetInt32(2)
                Records(i).GroupId = reader.GetInt32(3)
                ' Decimal columns are narrowed to Single for the measures and percents.
                Records(i).FirstMeasure = CSng(reader.GetDecimal(4))
                Records(i).SecondMeasure = CSng(reader.GetDecimal(5))
                ' The two percent columns are stored as whole percentages and divided by 100 here,
                ' so a stored 35 is held as 0.35.
                Records(i).FirstPercent = CSng(reader.GetDecimal(6) / 100)
                Records(i).SecondPercent = CSng(reader.GetDecimal(7) / 100)
                ' Columns 8 to 12 may be NULL. Each is read only after an IsDBNull check, and its
                ' Has flag records that it was present.
                If Not reader.IsDBNull(8) Then
                    Records(i).HasQuantity = True
                    Records(i).Quantity = reader.GetInt32(8)
                End If
                If Not reader.IsDBNull(9) Then
                    Records(i).HasFactor = True
                    Records(i).Factor = CSng(reader.GetDecimal(9))
                End If
                If Not reader.IsDBNull(10) Then
                    Records(i).HasTotal = True
                    Records(i).Total = CLng(reader.GetDecimal(10))
                End If
                If Not reader.IsDBNull(11) Then
                    Records(i).HasAmount = True
                    Records(i).Amount = CDbl(reader.GetDecimal(11))
                End If
                If Not reader.IsDBNull(12) Then
                    Records(i).HasBase = True
                    Records(i).Base = reader.GetInt32(12)
                End If
                Records(i).CategoryCode = reader.GetInt32(13)
                Records(i).SharePercent = CSng(reader.GetDecimal(14))
                Records(i).Description = reader.GetString(15)
                ' RevisionLevel comes from column 29. Columns 16 to 28 of the row query are not
                ' read into the record.
                Records(i).RevisionLevel = reader.GetInt32(29)
            End While
            reader.Close()

        Catch ex1 As Exception
            ' Failures do not reach the caller. ValidateAndSave still goes on to RefreshListView
            ' with whatever Records holds.
            MessageBox.Show(ex1.Message)
            conn.Close()
        End Try
        conn.Close()
    End Sub

    Public Sub PlaceholderSave(ByVal name As String, ByVal typeId As Integer, ByVal measure1 As Decimal, ByVal measure2 As Decimal, ByVal percent1 As Decimal, ByVal percent2 As Decimal, ByVal quantity As Integer, ByVal factor As Decimal, ByVal total As Long, ByVal amount As Decimal, ByVal categoryCode As Integer, ByVal groupId As Integer, ByVal share As Single, ByVal altTotalOne As Long, ByVal altTotalTwo As Long, ByVal remarkOne As String, ByVal remarkTwo As String, ByVal remarkThree As String, ByVal remarkFour As String, ByVal remarkFive As String, ByVal description As String, ByVal revisionLevel As Integer, ByVal level As Integer, ByVal flag As Boolean, ByVal extra As Integer, ByVal valueOne As Double, ByVal valueTwo As Double, ByVal valueThree As Double)

    End Sub

    ''' <summary>
    ''' Updates one entry. When its measures or first percent change, it also recomputes six derived
    ''' amounts and writes them. It first reads the entry's current values, then runs the main
    ''' update, then compares the new measure1, measure2 and percent1 with the old ones. Percent
    ''' arguments arrive as whole percentages, as typed in the form, and are written unchanged,
    ''' while share is written divided by 100. All statements run on one connection, and any
    ''' exception is shown in a message box and stops the remaining statements.
    ''' </summary>
    Public Sub SaveEntryWithChecks(ByVal entryId As Integer, ByVal name As String, ByVal typeId As Integer, ByVal measure1 As Decimal, ByVal measure2 As Decimal, ByVal percent1 As Decimal, ByVal percent2 As Decimal, ByVal quantity As Integer, ByVal factor As Decimal, ByVal total As Long, ByVal amount As Decimal, ByVal categoryCode As Integer, ByVal groupId As Integer, ByVal share As Single, ByVal description As String)
        Dim oldFee2015 As Long
        Dim oldFee2013 As Long
        Dim extraBonus As Long
        Dim oldExtraBonus As Long
        Dim oldBonus As Long
        Dim oldGrant2015 As Long
        Dim oldGrant2013 As Long
        Dim oldMeasure1 As Double
        Dim oldPercent1 As Double
        Dim oldMeasure2 As Double
        Dim conn As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        conn.ConnectionString = Utilities2.TimeText
        Dim reader As SQLiteDataReader
        Dim fee2013 As Long
        Dim fee2015 As Long
        Dim bonus As Long
        Dim grant2015 As Long
        Dim grant2013 As Long
        Dim message As String
        Dim unchanged As Boolean
        Dim selectedDate As Date
        Try
            conn.Open()
            cmd.Connection = conn
            ' The old values come from a query keyed by entryId. Nullable columns 2 to 7 stay 0
            ' when NULL, the same 0 a recalculated amount has when it is not positive, so in the
            ' change list below NULL and 0 compare equal.
            cmd.CommandText = StringTable2.GetString(643487951) & entryId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            While reader.Read
                oldMeasure1 = CDbl(reader.GetDecimal(0))
                oldMeasure2 = CDbl(reader.GetDecimal(1))
                If Not reader.IsDBNull(2) Then
                    oldFee2013 = reader.GetInt32(2)
                End If
                If Not reader.IsDBNull(3) Then
                    oldGrant2013 = reader.GetInt32(3)
                End If
                If Not reader.IsDBNull(4) Then
                    oldFee2015 = reader.GetInt32(4)
                End If
                If Not reader.IsDBNull(5) Then
                    oldGrant2015 = reader.GetInt32(5)
                End If
                If Not reader.IsDBNull(6) Then
                    oldBonus = reader.GetInt32(6)
                End If
                If Not reader.IsDBNull(7) Then
                    oldExtraBonus = reader.GetInt32(7)
                End If
                ' oldPercent1 is read without dividing by 100, matching the whole-percentage
                ' percent1 it is compared with.
                oldPercent1 = CDbl(reader.GetDecimal(8))
            End While
            reader.Close()

            ' Single quotes in the name are doubled so it stays inside one SQL string literal.
            ' Each decimal is turned into text with CStr and then passed through the same pair of
            ' replacement strings before being spliced in. typeId, quantity, total, categoryCode,
            ' groupId and entryId go in as they are.
            cmd.CommandText = StringTable2.GetString(643488558) & Replace(name, "'", "''") & StringTable2.GetString(643488520) & typeId & StringTable2.GetString(643488753) & Replace(CStr(measure1), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488734) & Replace(CStr(measure2), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488708) & Replace(CStr(percent1), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488687) & Replace(CStr(percent2), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488657) & quantity & StringTable2.GetString(643488377) & Replace(CStr(factor), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488355) & total & StringTable2.GetString(643488325) & Replace(CStr(amount), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488303) & categoryCode & StringTable2.GetString(643488272) & groupId & StringTable2.GetString(643488510) & Replace(CStr(share / 100), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
            ' The update runs through ExecuteReader and the reader is closed at once. It runs
            ' before the change check, so the main fields are saved even if the user later
            ' declines the recalculated amounts.
            reader = cmd.ExecuteReader
            reader.Close()

            ' And does not short-circuit in VB, so all three comparisons are evaluated. The values
            ' count as unchanged only if measure1, measure2 and percent1 all equal what was
            ' stored, and CDbl on both sides makes 10 and 10.0 equal.
            unchanged = CDbl(measure1) = oldMeasure1 And CDbl(measure2) = oldMeasure2 And CDbl(percent1) = oldPercent1
            selectedDate = Hauptform.dateTimePicker1().Value
            ' Nothing is recalculated when the three inputs are unchanged or when the year chosen
            ' in dateTimePicker1 is past the cutoff in this test. The derived columns then keep
            ' their stored values.
            If unchanged Or selectedDate.Year > 2018 Then
            Else
                ' The fee depends only on measure1 and the year. The grant takes measure2, the
                ' year and measure1. Both are computed by DetailsModule.
                fee2013 = DetailsModule.CalculateFee(CDbl(measure1), 2013)
                grant2013 = DetailsModule.CalculateGrant(CDbl(measure2), 2013, CDbl(measure1))
                fee2015 = DetailsModule.CalculateFee(CDbl(measure1), 2015)
                grant2015 = DetailsModule.CalculateGrant(CDbl(measure2), 2015, CDbl(measure1))
                ' CLng rounds to the nearest integer, with halves going to even, so a fee2015 of
                ' 1002 gives a bonus of 250 (250.5 rounded to even).
                bonus = CLng(fee2015 * 0.25)
                ' The extra bonus is 60 percent of fee2015 only when percent1 exceeds the
                ' threshold for measure1's band: above 31 up to 4, above 33 up to 10, above 35 up
                ' to 20. Above 20 no band matches and it stays 0. Example: measure1 8 with
                ' percent1 34 falls in the second band, so a fee2015 of 1000 gives 600.
                Select Case measure1
                    Case Is <= 4
                        If percent1 > 31 Then
                            extraBonus = CLng(fee2015 * 0.6)
                        End If
                    Case Is <= 10
                        If percent1 > 33 Then
                            extraBonus = CLng(fee2015 * 0.6)
                        End If
                    Case Is <= 20
                        If percent1 > 35 Then
                            extraBonus = CLng(fee2015 * 0.6)
                        End If
                End Select

                ' The message gets one line per amount that differs from the stored value, showing
                ' the new and the previous figure. Fee and bonus amounts use a format built from a
                ' string-table pattern plus the name of the selected CatalogLoader entry, while
                ' the grants use a separate fixed format.
                message = String.Empty
                If Not fee2013 = oldFee2013 Then
                    ' Captions are taken from StringResources at index FormTextLoader.StepCounter,
                    ' as with every localized text in this module.
                    message = message & StringResources.BaseFee2013Caption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(fee2013, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643499403) & StringResources.PreviousValueCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(oldFee2013, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643498663)
                    message &= StringTable2.GetString(643553676)
                End If
                If Not grant2013 = oldGrant2013 Then
                    message = message & StringResources.Grant2013Caption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(grant2013, StringTable2.GetString(643560391)) & StringTable2.GetString(643499403) & StringResources.PreviousValueCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(oldGrant2013, StringTable2.GetString(643560391)) & StringTable2.GetString(643498663)
                    message &= StringTable2.GetString(643553676)
                End If
                If Not fee2015 = oldFee2015 Then
                    message = message & StringResources.BaseFee2015Caption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(fee2015, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643499403) & StringResources.PreviousValueCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(oldFee2015, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643498663)
                    message &= StringTable2.GetString(643553676)
                End If
                If Not grant2015 = oldGrant2015 Then
                    message = message & StringResources.Grant2015Caption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(grant2015, StringTable2.GetString(643560391)) & StringTable2.GetString(643499403) & StringResources.PreviousValueCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(oldGrant2015, StringTable2.GetString(643560391)) & StringTable2.GetString(643498663)
                    message &= StringTable2.GetString(643553676)
                End If
                If Not bonus = oldBonus Then
                    message = message & StringResources.BonusCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(bonus, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643499403) & StringResources.PreviousValueCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(oldBonus, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643498663)
                    message &= StringTable2.GetString(643553676)
                End If
                If Not extraBonus = oldExtraBonus Then
                    message = message & StringResources.ExtraBonusCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(extraBonus, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643499403) & StringResources.PreviousValueCaption(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & Format(oldExtraBonus, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643498663)
                    message &= StringTable2.GetString(643553676)
                End If

                ' With at least one difference the user must confirm. No leaves the Try block, so
                ' none of the six derived columns is written, but the main update above stays in
                ' place. With no differences the amounts are written without asking.
                If Not message = String.Empty Then
                    If MsgBox(StringResources.ChangedValuesIntro(FormTextLoader.StepCounter) & StringTable2.GetString(643488459) & message & StringTable2.GetString(643553676) & StringResources.ChangedValuesQuestion(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Hauptform.Text) = MsgBoxResult.No Then
                        Exit Try
                    End If
                End If

                ' Each derived amount is written with one of two commands. A positive value goes
                ' into a statement together with the entry id, while zero or a negative value
                ' selects a different statement that takes only the entry id.
                If fee2013 > 0 Then
                    cmd.CommandText = StringTable2.GetString(643488446) & fee2013 & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
                Else
                    cmd.CommandText = StringTable2.GetString(643488407) & entryId & StringTable2.GetString(643501819)
                End If
                reader = cmd.ExecuteReader
                reader.Close()

                If grant2013 > 0 Then
                    cmd.CommandText = StringTable2.GetString(643489118) & grant2013 & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
                Else
                    cmd.CommandText = StringTable2.GetString(643489079) & entryId & StringTable2.GetString(643501819)
                End If
                reader = cmd.ExecuteReader
                reader.Close()

                If fee2015 > 0 Then
                    cmd.CommandText = StringTable2.GetString(643489278) & fee2015 & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
                Else
                    cmd.CommandText = StringTable2.GetString(643489235) & entryId & StringTable2.GetString(643501819)
                End If
                reader = cmd.ExecuteReader
                reader.Close()

                If grant2015 > 0 Then
                    cmd.CommandText = StringTable2.GetString(643489174) & grant2015 & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
                Else
                    cmd.CommandText = StringTable2.GetString(643488872) & entryId & StringTable2.GetString(643501819)
                End If
                reader = cmd.ExecuteReader
                reader.Close()

                ' bonus and extraBonus follow the same two-command pattern. extraBonus is 0
                ' whenever no band matched, so it then takes the second command.
                If bonus > 0 Then
                    cmd.CommandText = StringTable2.GetString(643488812) & bonus & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
                Else
                    cmd.CommandText = StringTable2.GetString(643488768) & entryId & StringTable2.GetString(643501819)
                End If
                reader = cmd.ExecuteReader
                reader.Close()

                If extraBonus > 0 Then
                    cmd.CommandText = StringTable2.GetString(643488966) & extraBonus & StringTable2.GetString(643488483) & entryId & StringTable2.GetString(643501819)
                Else
                    cmd.CommandText = StringTable2.GetString(643488923) & entryId & StringTable2.GetString(643501819)
                End If
                reader = cmd.ExecuteReader
                reader.Close()
            End If

        Catch ex1 As Exception
            MessageBox.Show(ex1.Message)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs five statements keyed by entryId, one after another on one connection. With ask set, it
    ''' needs a selected row in DetailListView and a Yes to a question that quotes the row's second
    ''' column, which RefreshListView fills with the entry name. The question shows the selected
    ''' row, so the caller must pass that row's id. With ask False the statements run without any
    ''' check. An exception stops the remaining statements and is shown in a message box.
    ''' </summary>
    Public Sub DeleteEntry(ByVal entryId As Integer, ByVal ask As Boolean)
        Dim conn As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        Dim reader As SQLiteDataReader

        If ask Then
            If Hauptform.DetailListView().SelectedItems.Count > 0 Then
                If MsgBox(StringResources.DeleteQuestionStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & Hauptform.DetailListView().SelectedItems(0).SubItems(1).Text & StringTable2.GetString(643501423) & StringResources.DeleteQuestionEnd(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, Hauptform.Text) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        conn.ConnectionString = Utilities2.TimeText
        Try
            conn.Open()
            cmd.Connection = conn
            ' The five commands differ only in their string-table text. Each gets entryId followed
            ' by the same closing fragment, and each reader is closed before the next command is
            ' set.
            cmd.CommandText = StringTable2.GetString(643489630) & entryId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643489585) & entryId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643489541) & entryId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643489752) & entryId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643489711) & entryId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            reader.Close()
            conn.Close()
        Catch ex1 As Exception
            MessageBox.Show(ex1.Message)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds DetailListView from Records. It drops the current sorter, disables three buttons,
    ''' clears the list, recreates 23 columns, adds one row per slot 1 to UBound(Records), sizes and
    ''' aligns the columns and attaches a new Sorter. The row layout is shared with SortByColumn,
    ''' which maps visible columns onto hidden ones, and with ShowSelectedDetails and
    ''' FindSelectedIndex, which match the first column's text against EntryId.
    ''' </summary>
    Public Sub RefreshListView()
        ' A ListView with an item sorter sorts as items are added, so the sorter is removed before
        ' the rows go in. PlantAnalysis._sorter is reset along with it.
        Hauptform.DetailListView().ListViewItemSorter = Nothing
        PlantAnalysis._sorter = Nothing
        Hauptform.Button20().Enabled = False
        Hauptform.EditButton().Enabled = False
        Hauptform.DeleteButton().Enabled = False

        Dim i As Integer
        With Hauptform.DetailListView()
            ' ListView.Clear removes columns as well as items, so the column block below runs on
            ' every call.
            .Clear()
            If .Columns.Count = 0 Then
                .Columns.Clear()

                ' With only the empty slot 0 the method returns here, leaving the list without
                ' columns or rows and without a sorter attached. Sorter keeps whatever instance an
                ' earlier call created.
                If UBound(Records) = 0 Then
                    Exit Sub
                End If

                .CheckBoxes = False
                .AllowColumnReorder = True 'Spalten können verschoben werden
                .FullRowSelect = True 'Zelle markieren bei Selektion
                .View = View.Details 'Als Tabelle anzeigen
                .MultiSelect = True
                .GridLines = True 'Gitternetz

                ' Columns 0 to 13 and 22 use localized headers, and 14 to 21 take fixed
                ' string-table text. These 23 headers must stay in step with the 23 values each
                ' row adds below.
                .Columns.Add(StringResources.ColumnHeader01(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader02(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader03(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader04(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader05(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader06(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader07(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader08(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader09(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader10(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader11(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader12(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader13(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.ColumnHeader14(FormTextLoader.StepCounter))
                .Columns.Add(StringTable2.GetString(643489666))
                .Columns.Add(StringTable2.GetString(643489381))
                .Columns.Add(StringTable2.GetString(643489356))
                .Columns.Add(StringTable2.GetString(643489331))
                .Columns.Add(StringTable2.GetString(643489302))
                .Columns.Add(StringTable2.GetString(643489526))
                .Columns.Add(StringTable2.GetString(643489506))
                .Columns.Add(StringTable2.GetString(643489490))
                .Columns.Add(StringResources.ColumnHeader23(FormTextLoader.StepCounter))
            End If

            .BeginUpdate() 'verhindert flimmern

            'jede Zeile einsetzen
            For i = 1 To UBound(Records)
                ' Column 0 holds the plain EntryId text that the other methods compare with. The
                ' type name is taken from PriceTable at TypeIndex, in the name column chosen by
                ' StringTable.TableVersion.
                .Items.Add(CStr(Records(i).EntryId))
                .Items(.Items.Count - 1).SubItems.Add(Records(i).Name)
                .Items(.Items.Count - 1).SubItems.Add(PriceTable.Records(Records(i).TypeIndex).Names(StringTable.TableVersion))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).FirstMeasure, StringTable2.GetString(643507753)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).SecondMeasure, StringTable2.GetString(643507753)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).FirstPercent, StringTable2.GetString(643489475)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).SecondPercent, StringTable2.GetString(643489475)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).SharePercent, StringTable2.GetString(643489475)))
                ' Quantity uses the same catalog-based format as the fee amounts in
                ' SaveEntryWithChecks.
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).Quantity, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                ' Columns 9 and 10 show Factor as a percentage of Total and Amount as a percentage
                ' of Base. For example, Factor 5 and Total 200 give 2.5.
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).Factor / Records(i).Total * 100, StringTable2.GetString(643489454)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).Amount / Records(i).Base * 100, StringTable2.GetString(643489454)))
                ' A CategoryCode of 0 means no profile and shows a fixed text. Any other code is
                ' resolved to a profile name through ProfileStore.
                If Records(i).CategoryCode = 0 Then
                    .Items(.Items.Count - 1).SubItems.Add(StringResources.NoProfileText(FormTextLoader.StepCounter))
                Else
                    .Items(.Items.Count - 1).SubItems.Add(ProfileStore.Records(ProfileStore.FindIndexById(Records(i).CategoryCode)).Name)
                End If
                .Items(.Items.Count - 1).SubItems.Add(CStr(Records(i).CategoryCode))
                .Items(.Items.Count - 1).SubItems.Add(Records(i).Description)
                ' Columns 14 to 18 repeat the measures, percents and share with different format
                ' strings. They are hidden and are the sort keys that SortByColumn substitutes for
                ' visible columns 3 to 7.
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).FirstMeasure, StringTable2.GetString(643489428)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).SecondMeasure, StringTable2.GetString(643489428)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).FirstPercent, StringTable2.GetString(643489413)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).SecondPercent, StringTable2.GetString(643489413)))
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).SharePercent, StringTable2.GetString(643489413)))
                ' Column 19 repeats the category code and is the sort key for column 11.
                If Records(i).CategoryCode = 0 Then
                    .Items(.Items.Count - 1).SubItems.Add(CStr(0))
                Else
                    .Items(.Items.Count - 1).SubItems.Add(CStr(Records(i).CategoryCode))
                End If
                ' Column 20 is the formatted id and the sort key for column 0. Column 21 holds the
                ' row's slot in Records.
                .Items(.Items.Count - 1).SubItems.Add(Format(Records(i).EntryId, StringTable2.GetString(643486075)))
                .Items(.Items.Count - 1).SubItems.Add(CStr(i))
                .Items(.Items.Count - 1).SubItems.Add(CStr(Records(i).RevisionLevel))
            Next

            ' A width of -2 sizes a column to its heading, and 0 hides it. The hidden columns are
            ' 8 to 10, 12 and 14 to 21.
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2
            .Columns(3).Width = -2
            .Columns(4).Width = -2
            .Columns(5).Width = -2
            .Columns(6).Width = -2
            .Columns(7).Width = -2
            .Columns(8).Width = 0
            .Columns(9).Width = 0
            .Columns(10).Width = 0
            .Columns(11).Width = -2
            .Columns(12).Width = 0
            .Columns(13).Width = -2
            .Columns(14).Width = 0
            .Columns(15).Width = 0
            .Columns(16).Width = 0
            .Columns(17).Width = 0
            .Columns(18).Width = 0
            .Columns(19).Width = 0
            .Columns(20).Width = 0
            .Columns(21).Width = 0
            .Columns(22).Width = -2

            .Columns(0).TextAlign = HorizontalAlignment.Center
            .Columns(1).TextAlign = HorizontalAlignment.Left
            .Columns(2).TextAlign = HorizontalAlignment.Center

            .Columns(3).TextAlign = HorizontalAlignment.Right
            .Columns(4).TextAlign = HorizontalAlignment.Right

            .Columns(5).TextAlign = HorizontalAlignment.Center
            .Columns(6).TextAlign = HorizontalAlignment.Center
            .Columns(7).TextAlign = HorizontalAlignment.Center

            .Columns(8).TextAlign = HorizontalAlignment.Right
            .Columns(9).TextAlign = HorizontalAlignment.Right
            .Columns(10).TextAlign = HorizontalAlignment.Right

            .Columns(11).TextAlign = HorizontalAlignment.Center
            .Columns(12).TextAlign = HorizontalAlignment.Center
            .Columns(13).TextAlign = HorizontalAlignment.Left
            .Columns(22).TextAlign = HorizontalAlignment.Center

            .EndUpdate()
        End With

        'Sorter initialisieren und auf List anwenden
        Sorter = New ListViewItemSorter
        ' A fresh Sorter is created after the rows are in. SortByColumn reads and changes this
        ' same instance.
        Hauptform.DetailListView().ListViewItemSorter = Sorter
    End Sub

    ''' <summary>
    ''' Fills the edit fields from the record whose EntryId matches the first selected row's text,
    ''' and does nothing without a selection. ModeComboBox is refilled from PriceTable slot 1
    ''' onward, so combo index k stands for PriceTable.Records(k + 1), the offset ValidateAndSave
    ''' uses when saving.
    ''' </summary>
    Public Sub ShowSelectedDetails()
        Dim i As Integer
        With Hauptform

            If .DetailListView().SelectedItems.Count > 0 Then
            Else
                Exit Sub
            End If

            .ModeComboBox().Items.Clear()
            For i = 1 To UBound(PriceTable.Records)
                .ModeComboBox().Items.Add(PriceTable.Records(i).Names(StringTable.TableVersion))
            Next

            ' The first record with a matching id is used. If none matches, the fields keep their
            ' previous content.
            For i = 1 To UBound(Records)
                If .DetailListView().SelectedItems(0).Text = CStr(Records(i).EntryId) Then
                    .UserTextBox().Text = Records(i).Name
                    .TextBox1().Text = Records(i).Description
                    .ModeComboBox().Text = PriceTable.Records(Records(i).TypeIndex).Names(StringTable.TableVersion)
                    .HostTextBox().Text = Format(Records(i).FirstMeasure, StringTable2.GetString(643486062))
                    .TextBox33().Text = Format(Records(i).SecondMeasure, StringTable2.GetString(643486062))
                    ' Percents and share are held as fractions and multiplied back by 100 for
                    ' editing, so 0.35 shows as 35 in the chosen format.
                    .PortTextBox().Text = Format(Records(i).FirstPercent * 100, StringTable2.GetString(643507242))
                    .TextBox27().Text = Format(Records(i).SecondPercent * 100, StringTable2.GetString(643507242))
                    .ShareTextBox().Text = Format(Records(i).SharePercent * 100, StringTable2.GetString(643507242))
                    ' Entries with a RevisionLevel above 1 keep name, description and type
                    ' editable, but their measures, percents and share are locked.
                    If Records(i).RevisionLevel > 1 Then
                        .HostTextBox().Enabled = False
                        .TextBox33().Enabled = False
                        .PortTextBox().Enabled = False
                        .TextBox27().Enabled = False
                        .ShareTextBox().Enabled = False
                    Else
                        .HostTextBox().Enabled = True
                        .TextBox33().Enabled = True
                        .PortTextBox().Enabled = True
                        .TextBox27().Enabled = True
                        .ShareTextBox().Enabled = True
                    End If
                    ' The box is checked when CategoryCode is 0. On save, ValidateAndSave reads it
                    ' to choose the group id, not the category code.
                    If Records(i).CategoryCode = 0 Then
                        .NoProfileCheckBox().Checked = True
                    Else
                        .NoProfileCheckBox().Checked = False
                    End If
                    Exit For
                End If
            Next

        End With
    End Sub

    ''' <summary>
    ''' Returns the form to list mode by enabling the list and the Add button and hiding panel12.
    ''' ValidateAndSave calls it after it has passed all checks.
    ''' </summary>
    Public Sub ShowListPanel()
        With Hauptform
            .DetailListView().Enabled = True
            .AddButton().Enabled = True
            .panel12().Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Empties the edit fields for a new entry and refills ModeComboBox with the same slot-1
    ''' PriceTable offset as ShowSelectedDetails. It also clears three other lists and Button8's
    ''' caption.
    ''' </summary>
    Public Sub ClearForm()
        Dim i As Integer
        With Hauptform
            .AddButton().Enabled = True
            .ModeComboBox().Items.Clear()
            For i = 1 To UBound(PriceTable.Records)
                .ModeComboBox().Items.Add(PriceTable.Records(i).Names(StringTable.TableVersion))
            Next
            .UserTextBox().Text = String.Empty
            .TextBox1().Text = String.Empty
            .ModeComboBox().Text = String.Empty
            .HostTextBox().Text = String.Empty
            .PortTextBox().Text = String.Empty
            .TextBox33().Text = String.Empty
            .TextBox27().Text = String.Empty
            .ShareTextBox().Text = String.Empty
            Hauptform.ListView10().Clear()
            Hauptform.ListView9().Clear()
            Hauptform.ThirdListView().Clear()
            Hauptform.Button8().Text = String.Empty
        End With
    End Sub

    ''' <summary>
    ''' Checks the edit fields in a fixed order and stops at the first failure with a message and a
    ''' False result. Otherwise it saves or deletes according to mode and reloads the list. Modes 1
    ''' and 2 both call SaveEntryWithChecks for the entry in CurrentId, and mode 3 deletes the
    ''' selected row after confirmation. Once past the checks it reloads Records, redraws the list
    ''' and returns True. This happens even when SaveEntryWithChecks or DeleteEntry stops early on a
    ''' No answer or an error.
    ''' </summary>
    Public Function ValidateAndSave(ByVal mode As Object) As Boolean

        'Alle Felder müssen ausgefüllt sein

        Dim ratioFrom As Double
        Dim measure1 As Double
        Dim percent1 As Double
        Dim groupId As Integer
        Dim ratioTo As Double
        Dim measure2 As Double
        Dim percent2 As Double

        With Hauptform

            ' This check and the ones after it name the offending field by copying its label text
            ' into the message.
            If .UserTextBox().TextLength > 0 Then
            Else
                MsgBox(StringResources.FieldMessageStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label49().Text & StringTable2.GetString(643501428) & StringResources.FieldEmptyMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringTable2.GetString(643486043))
                Exit Function
            End If

            If .ModeComboBox().SelectedIndex > -1 Then
            Else
                MsgBox(StringResources.SelectTypeMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            ' IsNumeric and the CDbl, CSng and CDec conversions below all follow the current
            ' culture, so text that passes here converts there.
            If .HostTextBox().TextLength > 0 AndAlso IsNumeric(.HostTextBox().Text) Then
            Else
                MsgBox(StringResources.FieldMessageStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label52().Text & StringTable2.GetString(643501428) & StringResources.FieldNotNumericMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            If .PortTextBox().TextLength > 0 AndAlso IsNumeric(.PortTextBox().Text) Then
            Else
                MsgBox(StringResources.FieldMessageStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .UnitLabel().Text & StringTable2.GetString(643501428) & StringResources.FieldNotNumericMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            ' The second measure and second percent must also be above zero, which keeps ratioTo
            ' finite. The first measure and first percent may be zero.
            If .TextBox33().TextLength > 0 AndAlso IsNumeric(.TextBox33().Text) AndAlso CDbl(.TextBox33().Text) > 0 Then
            Else
                MsgBox(StringResources.FieldMessageStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label65().Text & StringTable2.GetString(643501428) & StringResources.FieldNotNumericMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            If .TextBox27().TextLength > 0 AndAlso IsNumeric(.TextBox27().Text) AndAlso CDbl(.TextBox27().Text) > 0 Then
            Else
                MsgBox(StringResources.FieldMessageStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .PrefixLabel().Text & StringTable2.GetString(643501428) & StringResources.FieldNotPositiveMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            If .ShareTextBox().TextLength > 0 AndAlso IsNumeric(.ShareTextBox().Text) Then
            Else
                MsgBox(StringResources.FieldMessageStart(FormTextLoader.StepCounter) & StringTable2.GetString(643501428) & .Label53.Text & StringTable2.GetString(643501428) & StringResources.FieldNotNumericMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.InputErrorTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            ' The two percents are added as typed, before any division. For example, 50 and 60
            ' give 110 and pass, while 60 and 60 give 120 and fail.
            If CSng(.TextBox27().Text) + CSng(.PortTextBox().Text) < 120 Then
            Else
                MsgBox(StringResources.PercentSumMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.PlausibilityTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            ' The share may be any number up to 100, including zero or negative values.
            If CSng(.ShareTextBox().Text) <= 100 Then
            Else
                MsgBox(StringResources.SharePercentMessage(FormTextLoader.StepCounter), MsgBoxStyle.Information, StringResources.PlausibilityTitle(FormTextLoader.StepCounter))
                Exit Function
            End If

            measure1 = CDbl(.HostTextBox().Text)
            measure2 = CDbl(.TextBox33().Text)
            ' Only these local copies are divided by 100. The save call below passes the text as
            ' typed.
            percent1 = CDbl(.PortTextBox().Text) / 100
            percent2 = CDbl(.TextBox27().Text) / 100

            ' The two ratios must agree within one percent either way, or the user is asked
            ' whether to go on. Example: 10 at 40 percent gives 25 and 12 at 48 percent gives 25,
            ' so they match. Measure1 12 at 40 percent gives 30, outside the 24.75 to 25.25 band,
            ' so the question appears. A first percent of 0 makes ratioFrom infinite or NaN, which
            ' never lies inside the band.
            ratioFrom = measure1 / percent1
            ratioTo = measure2 / percent2
            If ratioFrom > ratioTo * 0.99 And ratioFrom < ratioTo * 1.01 Then

            Else
                If MsgBox(StringResources.RatioQuestion(FormTextLoader.StepCounter), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringTable2.GetString(643486016)) = MsgBoxResult.No Then
                    Exit Function
                End If
            End If

            ' A checked NoProfileCheckBox saves group id 0. Otherwise the entry gets
            ' FormDataStore.State.ActiveId.
            If .NoProfileCheckBox().Checked Then
                groupId = 0
            Else
                groupId = FormDataStore.State.ActiveId
            End If

            ' The type id is looked up at combo index + 1 because the combo was filled from
            ' PriceTable slot 1. Quantity, factor, total, amount and category code are passed as
            ' 0.
            Select Case mode
                Case 1
                    SaveEntryWithChecks(CInt(CurrentId), .UserTextBox().Text, PriceTable.Records(.ModeComboBox().SelectedIndex + 1).Id, CDec(.HostTextBox().Text), CDec(.TextBox33().Text), CDec(.PortTextBox().Text), CDec(.TextBox27().Text), 0, 0, 0, 0, 0, groupId, CSng(.ShareTextBox().Text), .TextBox1().Text)
                Case 2
                    SaveEntryWithChecks(CInt(CurrentId), .UserTextBox().Text, PriceTable.Records(.ModeComboBox().SelectedIndex + 1).Id, CDec(.HostTextBox().Text), CDec(.TextBox33().Text), CDec(.PortTextBox().Text), CDec(.TextBox27().Text), 0, 0, 0, 0, 0, groupId, CSng(.ShareTextBox().Text), .TextBox1().Text)
                Case 3
                    ' Deletion asks for confirmation and uses the selected row's id, not
                    ' CurrentId.
                    DeleteEntry(CInt(Hauptform.DetailListView().SelectedItems(0).Text), True)
            End Select

        End With

        ' ShowListPanel runs first, then LoadEntries so that Records matches the database, then
        ' RefreshListView, which draws from the new Records.
        ShowListPanel()
        LoadEntries(Hauptform.EntryComboBox().SelectedIndex)
        RefreshListView()

        ValidateAndSave = True
    End Function

    ''' <summary>
    ''' Runs one statement whose result is discarded, reconnects, then reads a single integer from a
    ''' second query. That second query is the same one InsertEntry runs to learn the id of the row
    ''' it has just added. Returns the last value read, 0 when there are no rows, and 0 after
    ''' showing the message for any exception.
    ''' </summary>
    Public Function GetMaxEntryId() As Long
        Dim maxId As Long
        Dim conn As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        conn.ConnectionString = Utilities2.TimeText
        Dim reader As SQLiteDataReader
        Try
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643485994)
            reader = cmd.ExecuteReader
            reader.Close()
            conn.Close()
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643485736)
            reader = cmd.ExecuteReader
            While reader.Read
                maxId = reader.GetInt32(0)
            End While
            reader.Close()
            conn.Close()
            Return maxId
        Catch ex1 As Exception
            MessageBox.Show(ex1.Message)
            conn.Close()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Creates a copy of entry sourceId under targetId and returns the new entry's id, or 0 after
    ''' an error. On one connection it may read one text column of the source, then runs the main
    ''' statement with targetId and sourceId. It then reads the new id with the same query
    ''' GetMaxEntryId uses and runs four statements pairing newId with sourceId. Finally it may
    ''' write the saved text onto newId. The four statements and the text write all use the id read
    ''' right after the main statement.
    ''' </summary>
    Public Function InsertEntry(ByVal sourceId As Integer, ByVal targetId As Integer, ByVal copyText As Boolean) As Long
        Dim newId As Long
        Dim conn As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        Dim reader As SQLiteDataReader
        Dim storedText As String = String.Empty
        conn.ConnectionString = Utilities2.TimeText
        Try
            conn.Open()
            cmd.Connection = conn
            If copyText Then
                cmd.CommandText = StringTable2.GetString(643485942) & sourceId & StringTable2.GetString(643501819)
                reader = cmd.ExecuteReader
                While reader.Read
                    ' If the source query returns several rows, the last text read is the one
                    ' copied.
                    storedText = reader.GetString(0)
                End While
                reader.Close()
            End If

            cmd.CommandText = StringTable2.GetString(643485892) & targetId & StringTable2.GetString(643486362) & sourceId
            reader = cmd.ExecuteReader
            reader.Close()

            cmd.CommandText = StringTable2.GetString(643485736)
            reader = cmd.ExecuteReader
            While reader.Read
                newId = reader.GetInt32(0)
            End While
            reader.Close()

            cmd.CommandText = StringTable2.GetString(643486746) & newId & StringTable2.GetString(643486900) & sourceId
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.CommandText = StringTable2.GetString(643487582) & newId & StringTable2.GetString(643487701) & sourceId
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.CommandText = StringTable2.GetString(643487320) & newId & StringTable2.GetString(643487447) & sourceId
            reader = cmd.ExecuteReader
            reader.Close()
            cmd.CommandText = StringTable2.GetString(643483994) & newId & StringTable2.GetString(643483718) & sourceId
            reader = cmd.ExecuteReader
            reader.Close()

            If copyText Then
                ' Single quotes in the copied text are doubled so it stays one SQL string literal.
                cmd.CommandText = StringTable2.GetString(643484473) & Replace(storedText, "'", "''") & StringTable2.GetString(643484441) & newId
                reader = cmd.ExecuteReader
                reader.Close()
            End If
            conn.Close()
            Return newId
        Catch ex1 As Exception
            MessageBox.Show(ex1.Message)
            conn.Close()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Copies every entry returned by a query keyed by sourceId into targetId, each through
    ''' InsertEntry with its text. The ids are collected first into ids, which is used from slot 1
    ''' and grows one slot per row with ReDim Preserve. The connection is closed before copying, so
    ''' each InsertEntry call runs on its own connection with no reader from this method still open.
    ''' A failing copy shows its own message and returns 0, and the loop continues with the next id.
    ''' The new ids are not kept.
    ''' </summary>
    Public Sub DuplicateEntries(ByVal sourceId As Integer, ByVal targetId As Integer)
        Dim count As Integer
        Dim conn As New SQLiteConnection
        Dim cmd As New SQLiteCommand
        Dim ids(0) As Integer
        conn.ConnectionString = Utilities2.TimeText
        Dim reader As SQLiteDataReader
        Dim i As Integer
        Try
            conn.Open()
            cmd.Connection = conn
            cmd.CommandText = StringTable2.GetString(643484423) & sourceId & StringTable2.GetString(643501819)
            reader = cmd.ExecuteReader
            While reader.Read
                count = count + 1
                ReDim Preserve ids(count)
                ids(count) = reader.GetInt32(0)
            End While
            reader.Close()
            conn.Close()

            For i = 1 To count
                InsertEntry(ids(i), targetId, True)
            Next
        Catch ex1 As Exception
            MessageBox.Show(ex1.Message)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Sorts DetailListView by a clicked column, using the Sorter instance that RefreshListView
    ''' created. Some visible columns are swapped for hidden copies: 0 becomes 20, 3 to 7 become 14
    ''' to 18, and 11 becomes 19. Clicking the current sort column again flips the order unless
    ''' keepOrder is True. A new column, or any call with keepOrder, starts ascending for columns 1,
    ''' 2, 13 and 19 and descending for the rest. Example: a first click on column 3 sorts column 14
    ''' descending, and a second click without keepOrder sorts it ascending.
    ''' </summary>
    Public Sub SortByColumn(ByVal column As Integer, ByVal keepOrder As Boolean)
        Select Case column
            Case 0
                column = 20
            Case 3, 4, 5, 6, 7
                column = column + 11
            Case 11
                column = column + 8
        End Select

        If column = Sorter.GetSortColumn() And Not keepOrder Then
            If Sorter.GetSortOrder() = SortOrder.Descending Then
                Sorter.SetSortOrder(SortOrder.Ascending)
            Else
                Sorter.SetSortOrder(SortOrder.Descending)
            End If
        Else
            Sorter.SetSortColumn(column)
            Select Case column
                Case 0, 1, 2, 13, 19
                    Sorter.SetSortOrder(SortOrder.Ascending)
                Case Else
                    Sorter.SetSortOrder(SortOrder.Descending)
            End Select
        End If

        Hauptform.DetailListView().Sort()
    End Sub

    ''' <summary>
    ''' Stores in SelectedIndex the Records slot whose EntryId matches the text of the list's first
    ''' selected item, so the list must have a selection. The scan runs over every slot, so with
    ''' duplicate ids the last match is kept. With no match SelectedIndex keeps its old value.
    ''' </summary>
    Public Sub FindSelectedIndex(ByVal list As ListView, ByVal flag As Boolean)
        Dim i As Integer
        For i = 1 To UBound(Records)
            If list.SelectedItems(0).Text = CStr(Records(i).EntryId) Then
                SelectedIndex = i
            End If
        Next
    End Sub

End Module
